' Exposes rows of a database view of customer activities as read-only business objects: a
' collection class that describes and loads the view, and an item class that reads one row's
' values. The collection's InitializeClass records the list and item interfaces and resolves their
' concrete types through the application. InitializeSchema reads the list interface that
' InitializeClass sets, so it depends on InitializeClass running first. InitializeSchema maps nine
' property names to view columns. Fill(CustomerActivityId) replaces any earlier filter with one
' criterion before loading. Each item property reads its value back through Getter using the same
' names the schema registers.
Option Strict On

Namespace UserDefinedInfo

  ''' <summary>
  ''' Strongly typed collection over the base business-object collection; its members cast between
  ''' the item interface and IBusinessObject so callers never handle the untyped base items.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedObnoraViewCustomerCusactivitiees
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedObnoraViewCustomerCusactivitiees

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor, which lets the serializer rebuild the collection through the
    ''' base class's state.
    ''' </summary>
    Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeClass()
      ' A default name is applied only when none was supplied, so a name given through the (Name,
      ' ParentObject) constructor is kept.
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedObnoraViewCustomerCusactivitiees"
      Me.CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.OBNORA

      Me._ListInterface = GetType(IUserDefinedObnoraViewCustomerCusactivitiees)
      ' The concrete list and item types are resolved at runtime from their interfaces through the
      ' application rather than fixed here.
      Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)

      Me._ItemInterface = GetType(IUserDefinedObnoraViewCustomerCusactivities)
      Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

    ''' <summary>
    ''' Out-of-range indexes return Nothing instead of throwing; with three items, index 3 or -1
    ''' both return Nothing.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCustomerCusactivities Implements IUserDefinedObnoraViewCustomerCusactivitiees.Item
      Get
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewCustomerCusactivities)
        Else
          Return Nothing
        End If
      End Get
    End Property


    ''' <summary>
    ''' Reset runs first so criteria left from an earlier Fill do not combine with the new one. The
    ''' decimal id is passed as text, so 42D becomes "42", which is matched against the
    ''' CustomerActivityId property.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal CustomerActivityId As Decimal) Implements IUserDefinedObnoraViewCustomerCusactivitiees.Fill
      Me.Filter.Reset()
      Me.Filter.Add("CustomerActivityId", CStr(CustomerActivityId))
      Me.Fill()
    End Sub

    ''' <summary>
    ''' The returned index is Count - 1, which assumes the base Add appends the item at the end of
    ''' the list.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCustomerCusactivities) As Integer Implements IUserDefinedObnoraViewCustomerCusactivitiees.Add
      MyBase.Add(CType(Item, CALNENIX.API.Core.IBusinessObject))
      Return Me.Count - 1
    End Function

    ''' <summary>
    ''' Creates an item, appends it, and returns it by reading back at the index Add reported.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedObnoraViewCustomerCusactivities Implements IUserDefinedObnoraViewCustomerCusactivitiees.AddNew
      Return Me.Item(Me.Add(Me.CreateNew))
    End Function

    ''' <summary>
    ''' Shadows the base CreateNew so callers get the typed item interface; the object itself comes
    ''' from BaseCreateNew.
    ''' </summary>
    Public Shadows Function CreateNew() As IUserDefinedObnoraViewCustomerCusactivities Implements IUserDefinedObnoraViewCustomerCusactivitiees.CreateNew
      Return CType(Me.BaseCreateNew(), IUserDefinedObnoraViewCustomerCusactivities)
    End Function

    ''' <summary>
    ''' The cast selects the base Remove overload that takes an IBusinessObject.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCustomerCusactivities) Implements IUserDefinedObnoraViewCustomerCusactivitiees.Remove
      MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))
    End Sub

    ''' <summary>
    ''' Builds the single schema for this collection: one property-info per view column, each
    ''' pairing a property name used by the item's Getter with its database column name.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      Dim m_Schema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
      ' The schema is named after the list interface's full name; _ListInterface must already be
      ' set by InitializeClass, or this line fails.
      m_Schema.Name = Me._ListInterface.FullName

      ' Sets the caption of each item in the collection
      m_Schema.ItemCaption = "USR_OBNORA_VW_CUS_CusActivities"

      ' View name on the database
      m_Schema.TableName = "USR_OBNORA_VW_CUS_CusActivities"
      ' The source is marked as a view, matching the read-only properties on the item class.
      m_Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View

      Dim m_MasterCustomerId As New CALNENIX.API.Core.StringValuePropertyInfo
      With m_MasterCustomerId
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Attribute
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.PublicAPI
        ' Values in this column are limited to 12 characters.
        .MaxLength = 12
      End With
      m_Schema.Add(m_MasterCustomerId)

      Dim m_SubcustomerId As New CALNENIX.API.Core.DecimalValuePropertyInfo
      With m_SubcustomerId
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(System.Decimal)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Attribute
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .DefaultValue = 0
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        ' Both decimal id columns allow values from -999999999999999999 to 999999999999999999,
        ' eighteen nines on each side.
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.PublicAPI
      End With
      m_Schema.Add(m_SubcustomerId)

      Dim m_Customer As New CALNENIX.API.Core.StringValuePropertyInfo
      With m_Customer
        .Name = "Customer"
        .ColumnName = "CUSTOMER"
        .Type = GetType(System.String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Attribute
        .Caption = "Customer"
        .Description = "Customer"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.PublicAPI
        ' The Customer and ActivityDate columns are limited to 8000 characters.
        .MaxLength = 8000
      End With
      m_Schema.Add(m_Customer)

      Dim m_CustomerActivityId As New CALNENIX.API.Core.DecimalValuePropertyInfo
      With m_CustomerActivityId
        .Name = "CustomerActivityId"
        .ColumnName = "CUS_ACTIVITY_ID"
        .Type = GetType(System.Decimal)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Attribute
        .Caption = "Cus Activity Id"
        .Description = "Cus Activity Id"
        .DefaultValue = 0
        .IsValueType = True
        ' CustomerActivityId is the only required property and the only one with a non-zero
        ' KeyPosition; it is also the column Fill filters on.
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 4
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.PublicAPI
      End With
      m_Schema.Add(m_CustomerActivityId)

      Dim m_ActivityText As New CALNENIX.API.Core.StringValuePropertyInfo
      With m_ActivityText
        .Name = "ActivityText"
        .ColumnName = "ACTIVITY_TEXT"
        .Type = GetType(System.String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Attribute
        .Caption = "Activity Text"
        .Description = "Activity Text"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        ' ActivityText is the only string property here with no MaxLength set.
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.PublicAPI
      End With
      m_Schema.Add(m_ActivityText)

      Dim m_Topic As New CALNENIX.API.Core.StringValuePropertyInfo
      With m_Topic
        .Name = "Topic"
        .ColumnName = "TOPIC"
        .Type = GetType(System.String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Attribute
        .Caption = "Topic"
        .Description = "Topic"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.PublicAPI
        .MaxLength = 50
      End With
      m_Schema.Add(m_Topic)

      Dim m_Subject As New CALNENIX.API.Core.StringValuePropertyInfo
      With m_Subject
        .Name = "Subject"
        .ColumnName = "SUBJECT"
        .Type = GetType(System.String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Attribute
        .Caption = "Subject"
        .Description = "Subject"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.PublicAPI
        .MaxLength = 50
      End With
      m_Schema.Add(m_Subject)

      ' The activity date is described and exposed as a string, not a date type, so callers
      ' receive the view's value as text.
      Dim m_ActivityDate As New CALNENIX.API.Core.StringValuePropertyInfo
      With m_ActivityDate
        .Name = "ActivityDate"
        .ColumnName = "ACTIVITY_DATE"
        .Type = GetType(System.String)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Attribute
        .Caption = "Activity Date"
        .Description = "Activity Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.PublicAPI
        .MaxLength = 8000
      End With
      m_Schema.Add(m_ActivityDate)

      ' The resolved flag has a default of False.
      Dim m_ResolvedFlag As New CALNENIX.API.Core.BooleanValuePropertyInfo
      With m_ResolvedFlag
        .Name = "ResolvedFlag"
        .ColumnName = "RESOLVED_FLAG"
        .Type = GetType(System.Boolean)
        .PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Attribute
        .Caption = "Resolved Flag"
        .Description = "Resolved Flag"
        .DefaultValue = False
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.PublicAPI
      End With
      m_Schema.Add(m_ResolvedFlag)

      ' The finished schema takes effect only once it is added to Schemas; properties built above
      ' are not used until this call.
      Schemas.Add(m_Schema)

    End Sub

    ''' <summary>Returns the collection of PropertyDescriptors of the item type that can be used to bind to list type controls.</summary>
    ''' <remarks>This method is necessary to insure that binding to grid controls (which don't instantiate a type instance) honors the data type of each column.</remarks>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

      ' Resolves the concrete item type from its interface, the same way InitializeClass resolves
      ' _ItemType.
      Dim m_ObjectType As Type = [Global].App.GetAPITypeForInterface(GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewCustomerCusactivities))
      ' Looks for a public static PropertyDescriptors method on the item type, including one
      ' inherited from a base class because of FlattenHierarchy.
      Dim mi As System.Reflection.MethodInfo = m_ObjectType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
      If mi Is Nothing Then
        ' When the item type has no such method, the standard TypeDescriptor properties of the
        ' item type are returned instead.
        Return System.ComponentModel.TypeDescriptor.GetProperties(m_ObjectType)
      Else
        ' Invoked with no target because the method found is static.
        Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If

    End Function

  End Class

  ''' <summary>
  ''' One row of the view; it only reads values, and each property maps to the schema entry with the
  ''' same name.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedObnoraViewCustomerCusactivities
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedObnoraViewCustomerCusactivities

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Builds an item bound to its owning collection and one DataRow of loaded data.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Builds an item from a schema directly rather than from a container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Deserialization constructor, which rebuilds the item through the base class's state.
    ''' </summary>
    Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    Public Overridable ReadOnly Property MasterCustomerId() As System.String Implements IUserDefinedObnoraViewCustomerCusactivities.MasterCustomerId
      Get
        ' The string passed to Getter must match the Name given in InitializeSchema exactly, or
        ' the lookup does not find the column.
        Return CType(Me.Getter("MasterCustomerId"), System.String)
      End Get
    End Property

    Public Overridable ReadOnly Property SubcustomerId() As System.Decimal Implements IUserDefinedObnoraViewCustomerCusactivities.SubcustomerId
      Get
        ' If Getter returns Nothing, CType to Decimal yields 0, the same value as the schema's
        ' default.
        Return CType(Me.Getter("SubcustomerId"), System.Decimal)
      End Get
    End Property

    Public Overridable ReadOnly Property Customer() As System.String Implements IUserDefinedObnoraViewCustomerCusactivities.Customer
      Get
        Return CType(Me.Getter("Customer"), System.String)
      End Get
    End Property

    Public Overridable ReadOnly Property CustomerActivityId() As System.Decimal Implements IUserDefinedObnoraViewCustomerCusactivities.CustomerActivityId
      Get
        ' This is the required key column of the view and the value Fill filters on.
        Return CType(Me.Getter("CustomerActivityId"), System.Decimal)
      End Get
    End Property

    Public Overridable ReadOnly Property ActivityText() As System.String Implements IUserDefinedObnoraViewCustomerCusactivities.ActivityText
      Get
        Return CType(Me.Getter("ActivityText"), System.String)
      End Get
    End Property

    Public Overridable ReadOnly Property Topic() As System.String Implements IUserDefinedObnoraViewCustomerCusactivities.Topic
      Get
        Return CType(Me.Getter("Topic"), System.String)
      End Get
    End Property

    Public Overridable ReadOnly Property Subject() As System.String Implements IUserDefinedObnoraViewCustomerCusactivities.Subject
      Get
        Return CType(Me.Getter("Subject"), System.String)
      End Get
    End Property

    Public Overridable ReadOnly Property ActivityDate() As System.String Implements IUserDefinedObnoraViewCustomerCusactivities.ActivityDate
      Get
        ' Returned as text, as described in the schema, rather than as a date.
        Return CType(Me.Getter("ActivityDate"), System.String)
      End Get
    End Property

    Public Overridable ReadOnly Property ResolvedFlag() As System.Boolean Implements IUserDefinedObnoraViewCustomerCusactivities.ResolvedFlag
      Get
        ' If Getter returns Nothing, CType to Boolean yields False, matching the schema default.
        Return CType(Me.Getter("ResolvedFlag"), System.Boolean)
      End Get
    End Property

  End Class

End Namespace
