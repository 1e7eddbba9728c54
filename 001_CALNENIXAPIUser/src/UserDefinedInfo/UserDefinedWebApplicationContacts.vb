' Holds a list of web application contacts and declares the table mapping that the item class
' reads its fields through. InitializeClass records the list and item interfaces and resolves the
' concrete types for them. InitializeSchema then names the schema after the list interface and
' maps each property to a column of USR_WEB_APP_CONTACT, with CustomerId and ContactType as the
' two key parts. Fill narrows the base load to one customer and contact type through the shared
' Filter. AddNew chains CreateNew, Add and the indexer to return the item just appended.
Namespace UserDefinedInfo
  <Serializable()>
  Public Class UserDefinedWebApplicationContacts
    Inherits Core.BusinessObjectCollection
    Implements IUserDefinedWebApplicationContacts

#Region " Construction "

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(OrgId As String, OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(Name As String, ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeClass()
      ' Keeps a name that is already set and uses the class name only when the current one is
      ' empty.
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedWebApplicationContacts"
      CALNENIXNamespace = Enumerations.NamespaceEnum.[User_Generated]
      _ListInterface = GetType(IUserDefinedWebApplicationContacts)
      ' The concrete list and item types are looked up from the interfaces at run time, so the
      ' type actually instantiated is whatever the application maps each interface to.
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedWebApplicationContact)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#End Region

#Region " Properties "

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationContact Implements IUserDefinedWebApplicationContacts.Item
      Get
        ' Out-of-range indexes return Nothing instead of throwing: with three items, indexes 0 to
        ' 2 return items, while 3 or -1 return Nothing. And evaluates both comparisons, which is
        ' harmless because neither has side effects.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return DirectCast(MyBase.Item(nIndex), IUserDefinedWebApplicationContact)
        Else
          Return Nothing
        End If
      End Get
    End Property

#End Region

#Region " Methods "

    Public Overridable Overloads Sub Fill(CustomerId As Long, ContactType As String) Implements IUserDefinedWebApplicationContacts.Fill
      ' Reset clears earlier criteria, so only these two remain. They are the schema's KeyPosition
      ' 1 and 2 columns.
      Filter.Reset()
      ' The filter takes text, so a CustomerId of 42 is passed as "42".
      Filter.Add("CustomerId", CStr(CustomerId))
      Filter.Add("ContactType", ContactType)
      ' The parameterless base Fill then loads using the Filter just built.
      Fill()
    End Sub

    Public Overridable Overloads Function Add(Item As IUserDefinedWebApplicationContact) As Integer Implements IUserDefinedWebApplicationContacts.Add
      MyBase.Add(Item)
      ' Count - 1 is the new item's index when the base appends at the end: with two items
      ' present, the add makes Count 3 and 2 is returned.
      Return Count - 1
    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedWebApplicationContact Implements IUserDefinedWebApplicationContacts.AddNew
      ' Creates, appends and reads back through this class's indexer, so the caller gets the item
      ' at the index Add returned, with AddedOn already set.
      Return Item(Add(CreateNew()))
    End Function

    Public Shadows Function CreateNew() As IUserDefinedWebApplicationContact Implements IUserDefinedWebApplicationContacts.CreateNew
      ' Shadows rather than overrides, so a call made through a base-class reference does not
      ' reach this method or its AddedOn assignment. The DirectCast raises InvalidCastException if
      ' the base creates an object that does not implement the item interface.
      Dim newItem As IUserDefinedWebApplicationContact = DirectCast(MyBase.BaseCreateNew(), IUserDefinedWebApplicationContact)
      ' Only AddedOn is filled in here; AddedBy, which the schema marks required, is left for the
      ' caller to set.
      newItem.AddedOn = Now
      Return newItem
    End Function

    Public Overridable Overloads Sub Remove(Item As IUserDefinedWebApplicationContact) Implements IUserDefinedWebApplicationContacts.Remove
      MyBase.Remove(Item)
    End Sub

#End Region

#Region " Schema "

    Protected Overrides Sub InitializeSchema()
      ' Each property info below ties a Name, which must equal the key the item class passes to
      ' Getter and Setter, to a ColumnName in the table. KeyPosition 0 means a column is not part
      ' of the key, while 1 and 2 order the composite key.
      Dim schema As Core.ISchema = New Core.Schema
      ' The schema is named after the list interface's full name, so this depends on
      ' InitializeClass having set _ListInterface first.
      schema.Name = _ListInterface.FullName
      schema.ItemCaption = "Web Member Application Contact"
      schema.TableName = "USR_WEB_APP_CONTACT"
      schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table

      Dim propCustomerId As New Core.LongValuePropertyInfo
      With propCustomerId
        .Name = "CustomerId"
        .ColumnName = "CUSTOMER_ID"
        .Type = GetType(Long)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Customer Id"
        .Description = "Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 1
        .AccessModifier = Enumerations.AccessModifiers.Friend
        .DefaultValue = 0
        .MinValue = 0
        ' The allowed range is 0 to 999999999999, twelve digits and well inside a Long, and the
        ' default of 0 sits at the lower bound.
        .MaxValue = 999999999999
      End With
      schema.Add(propCustomerId)

      Dim propContactType As New Core.StringValuePropertyInfo
      With propContactType
        .Name = "ContactType"
        .ColumnName = "CONTACT_TYPE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Contact Type"
        .Description = "Contact Type"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = Enumerations.AccessModifiers.Friend
        ' The second key part is limited to 24 characters, much shorter than the 8000 allowed for
        ' the free-text columns below.
        .MaxLength = 24
      End With
      schema.Add(propContactType)

      Dim propName As New Core.StringValuePropertyInfo
      With propName
        .Name = "Name"
        .ColumnName = "NAME"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Name"
        .Description = "Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        ' Name, Title, Email and Phone are all optional, non-Unicode and capped at 8000
        ' characters.
        .MaxLength = 8000
      End With
      schema.Add(propName)

      Dim propTitle As New Core.StringValuePropertyInfo
      With propTitle
        .Name = "Title"
        .ColumnName = "TITLE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Title"
        .Description = "Title"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        .MaxLength = 8000
      End With
      schema.Add(propTitle)

      Dim propEmail As New Core.StringValuePropertyInfo
      With propEmail
        .Name = "Email"
        .ColumnName = "EMAIL"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Email"
        .Description = "Email"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        .MaxLength = 8000
      End With
      schema.Add(propEmail)

      Dim propPhone As New Core.StringValuePropertyInfo
      With propPhone
        .Name = "Phone"
        .ColumnName = "PHONE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Phone"
        .Description = "Phone"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        .MaxLength = 8000
      End With
      schema.Add(propPhone)

      Dim propServicesFlag As New Core.BooleanValuePropertyInfo
      With propServicesFlag
        .Name = "ServicesFlag"
        .ColumnName = "SERVICES_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Services Flag"
        .Description = "Services Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        ' Each of the three flags is optional and defaults to False.
        .DefaultValue = False
      End With
      schema.Add(propServicesFlag)

      Dim propWebsiteFlag As New Core.BooleanValuePropertyInfo
      With propWebsiteFlag
        .Name = "WebsiteFlag"
        .ColumnName = "WEBSITE_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Website Flag"
        .Description = "Website Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        .DefaultValue = False
      End With
      schema.Add(propWebsiteFlag)

      Dim propSurveyFlag As New Core.BooleanValuePropertyInfo
      With propSurveyFlag
        .Name = "SurveyFlag"
        .ColumnName = "SURVEY_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Survey Flag"
        .Description = "Survey Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        .DefaultValue = False
      End With
      schema.Add(propSurveyFlag)

      Dim propAddedBy As New Core.StringValuePropertyInfo
      With propAddedBy
        .Name = "AddedBy"
        ' The audit columns are named differently from their properties, ADDOPER for AddedBy and
        ' MODOPER for ChangedBy, so database access must go through the Name-to-ColumnName
        ' mapping.
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        ' AddedBy and ChangedBy both allow 20 characters.
        .MaxLength = 20
      End With
      schema.Add(propAddedBy)

      Dim propAddedOn As New Core.DateValuePropertyInfo
      With propAddedOn
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(DateTime)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        ' Now is read once, when this schema is built, so CreateNew sets AddedOn each time a row is
        ' created.
        .DefaultValue = Now
      End With
      schema.Add(propAddedOn)

      Dim propChangedBy As New Core.StringValuePropertyInfo
      With propChangedBy
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        .MaxLength = 20
      End With
      schema.Add(propChangedBy)

      Dim propChangedOn As New Core.DateValuePropertyInfo
      ' Unlike AddedOn, ChangedOn is optional and has no DefaultValue.
      With propChangedOn
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(DateTime)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
      End With
      schema.Add(propChangedOn)

      Dim propConcurrencyId As New Core.LongValuePropertyInfo
      With propConcurrencyId
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(Long)
        .PropertyType = Enumerations.PropertyTypeEnum.Normal
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Friend
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      schema.Add(propConcurrencyId)

      ' Registers the finished schema with the collection's Schemas.
      Schemas.Add(schema)
    End Sub

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      ' Resolves the concrete item type from the interface the same way InitializeClass does.
      Dim apiType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedWebApplicationContact))
      Dim info As System.Reflection.MethodInfo
      ' FlattenHierarchy lets a public Shared PropertyDescriptors declared on a base class of that
      ' type be found too. Overloads with that name would make GetMethod raise
      ' AmbiguousMatchException.
      info = apiType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
      ' Without such a method, the descriptors come from TypeDescriptor for the concrete type.
      ' With one, it is invoked with no instance and no arguments, so it must be parameterless and
      ' return a PropertyDescriptorCollection, or the call or the DirectCast fails.
      If info Is Nothing Then
        Return System.ComponentModel.TypeDescriptor.GetProperties(apiType)
      Else
        Return DirectCast(info.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function

#End Region

  End Class
End Namespace
