' Provides a typed collection of web-application people rows, built on a generic business-object
' collection and mapped to the USR_WEB_APP_PEOPLE table. InitializeClass sets the list's name and
' namespace and resolves its list and item types from interfaces through App. InitializeSchema
' describes every column and registers the result in the shared Schemas. Fill(CustomerId,
' PeopleId) narrows the base filter to one key pair before loading, and AddNew chains CreateNew,
' Add and Item to append and return one new row. The shared PropertyDescriptors lets callers read
' item properties without an instance.
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' The attribute works with the SerializationInfo constructor below, which hands all state to the
''' base collection when the object is deserialized.
''' </summary>
<Serializable()> _
Public Class UserDefinedWebApplicationPeoples
    Inherits BusinessObjectCollection
    Implements IUserDefinedWebApplicationPeoples


#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Both organisation values are passed to the base constructor unchanged, as strings.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' InitializeClass only replaces an empty Name, so a non-empty name supplied here is kept.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region
#Region "Initialize Class"

    ''' <summary>
    ''' The four type fields set here are read later: InitializeSchema names its schema after
    ''' _ListInterface, and BaseCreateNew builds items in the base class.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedWebApplicationPeoples"
        Me.CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo
        ' List Type / Interface
        Me._ListInterface = GetType(IUserDefinedWebApplicationPeoples)
        ' Concrete types come from App's interface-to-type mapping rather than from this class, so
        ' a different registered implementation is picked up without changing this code.
        Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
        ' Item Type / Interface
        Me._ItemInterface = GetType(IUserDefinedWebApplicationPeople)
        Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
    End Sub

#End Region
#Region "IUserDefinedWebApplicationPeoples Implementation"

    ''' <summary>
    ''' Out-of-range indexes return Nothing instead of throwing; with 3 items, index 3 and index -1
    ''' both give Nothing, while 0 to 2 return the cast item.
    ''' </summary>
    Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationPeople Implements IUserDefinedWebApplicationPeoples.Item
        Get
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedWebApplicationPeople)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reset comes first so that criteria from an earlier Fill are dropped rather than piled up;
    ''' e.g. CustomerId 42 and PeopleId 7 leave exactly the filters "42" and "7" before the load.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal CustomerId As Long, ByVal PeopleId As Long) Implements IUserDefinedWebApplicationPeoples.Fill
        Filter.Reset()
        Filter.Add("CustomerId", CStr(CustomerId))
        Filter.Add("PeopleId", CStr(PeopleId))
        Fill()
    End Sub

    ''' <summary>
    ''' Count - 1 is the new item's index when the base Add appends at the end; with 2 items already
    ''' present the call returns 2.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedWebApplicationPeople) As Integer Implements IUserDefinedWebApplicationPeoples.Add
        MyBase.Add(CType(Item, IBusinessObject))
        Return Me.Count - 1
    End Function

    ''' <summary>
    ''' The index returned by Add is fed straight into Item, so the caller gets back the same object
    ''' that CreateNew built, already in the list.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedWebApplicationPeople Implements IUserDefinedWebApplicationPeoples.AddNew
        Return Me.Item(Me.Add(Me.CreateNew()))
    End Function

    ''' <summary>
    ''' The item is built by the base class and is not added to the list here; a cast failure throws
    ''' InvalidCastException if the built object does not implement
    ''' IUserDefinedWebApplicationPeople.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedWebApplicationPeople Implements IUserDefinedWebApplicationPeoples.CreateNew
        Dim oItem As IUserDefinedWebApplicationPeople = CType(MyBase.BaseCreateNew(), IUserDefinedWebApplicationPeople)
        oItem.AddedOn = DateTime.Now
        Return oItem
    End Function

    ''' <summary>
    ''' The item is passed on as IBusinessObject so the base Remove handles it; this overload adds
    ''' no checks of its own.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedWebApplicationPeople) Implements IUserDefinedWebApplicationPeoples.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub

#End Region
#Region " Schema "

#Region " Initialize Schema "

    ''' <summary>
    ''' Each property below pairs an API name with a database column name; the schema is not usable
    ''' until the final Schemas.Add at the end of this method.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

        Dim oAddedByProp As StringValuePropertyInfo
        Dim oAddedOnProp As DateValuePropertyInfo
        Dim oChangedByProp As StringValuePropertyInfo
        Dim oChangedOnProp As DateValuePropertyInfo
        Dim oConcurrencyIdProp As LongValuePropertyInfo
        Dim oCustomerIdProp As LongValuePropertyInfo
        Dim oEmailProp As StringValuePropertyInfo
        Dim oNameProp As StringValuePropertyInfo

        ' Setup the Schema
        Dim oSchema As ISchema = New Schema
        ' The schema is keyed by the list interface's full name, so it relies on InitializeClass
        ' having set _ListInterface first.
        oSchema.Name = Me._ListInterface.FullName
        oSchema.ItemCaption = "Web App People"
        oSchema.TableName = "USR_WEB_APP_PEOPLE"
        oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        ' CustomerId Property
        oCustomerIdProp = New LongValuePropertyInfo
        Dim oPeopleIdProp As LongValuePropertyInfo
        Dim oPhoneProp As StringValuePropertyInfo
        Dim oRolesConcatProp As StringValuePropertyInfo
        Dim oServicesFlagProp As BooleanValuePropertyInfo
        Dim oSurveyFlagProp As BooleanValuePropertyInfo
        Dim oTitleProp As StringValuePropertyInfo
        Dim oWebsiteFlagProp As BooleanValuePropertyInfo
        With oCustomerIdProp
            .Name = "CustomerId"
            .ColumnName = "CUSTOMER_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Customer Id"
            .Description = "Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' KeyPosition 1 here and 2 on PeopleId make a two-part key, in that order; every other
            ' column uses 0 to mark it as non-key.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.PrivateSet
            .DefaultValue = 0
            .MinValue = 0
            ' The 999999999999 ceiling fits well inside Long, and MinValue 0 rules out negative
            ' ids; ConcurrencyId uses the same range.
            .MaxValue = 999999999999
        End With
        oSchema.Add(oCustomerIdProp)

        ' PeopleId Property
        oPeopleIdProp = New LongValuePropertyInfo
        With oPeopleIdProp
            .Name = "PeopleId"
            .ColumnName = "PEOPLE_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "People Id"
            .Description = "People Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = AccessModifiers.PrivateSet
            ' PeopleId is the only property marked auto-numbered, while CustomerId must be
            ' supplied; Fill still needs both to pick out one row.
            .IsAutoNumbered = True
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        oSchema.Add(oPeopleIdProp)

        ' Name Property
        oNameProp = New StringValuePropertyInfo
        With oNameProp
            .Name = "Name"
            .ColumnName = "NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Name"
            .Description = "Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            ' Name, Title, Email and Phone all allow up to 8000 characters, while RolesConcat
            ' below is limited to 255.
            .MaxLength = 8000
        End With
        oSchema.Add(oNameProp)

        ' Title Property
        oTitleProp = New StringValuePropertyInfo
        With oTitleProp
            .Name = "Title"
            .ColumnName = "TITLE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Title"
            .Description = "Title"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            .MaxLength = 8000
        End With
        oSchema.Add(oTitleProp)

        ' Email Property
        oEmailProp = New StringValuePropertyInfo
        With oEmailProp
            .Name = "Email"
            .ColumnName = "EMAIL"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Email"
            .Description = "Email"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            .MaxLength = 8000
        End With
        oSchema.Add(oEmailProp)

        ' Phone Property
        oPhoneProp = New StringValuePropertyInfo
        With oPhoneProp
            .Name = "Phone"
            .ColumnName = "PHONE"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Phone"
            .Description = "Phone"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            .MaxLength = 8000
        End With
        oSchema.Add(oPhoneProp)

        ' RolesConcat Property
        oRolesConcatProp = New StringValuePropertyInfo
        With oRolesConcatProp
            .Name = "RolesConcat"
            .ColumnName = "ROLES_CONCAT"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Roles Concat"
            .Description = "Roles Concat"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            ' This limit is much smaller than the 8000 on the other text columns, so longer role
            ' strings exceed the schema's length.
            .MaxLength = 255
        End With
        oSchema.Add(oRolesConcatProp)

        ' ServicesFlag Property
        oServicesFlagProp = New BooleanValuePropertyInfo
        With oServicesFlagProp
            .Name = "ServicesFlag"
            .ColumnName = "SERVICES_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Services Flag"
            .Description = "Services Flag"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            ' The three flag properties are optional and default to False when no value is given.
            .DefaultValue = False
        End With
        oSchema.Add(oServicesFlagProp)

        ' WebsiteFlag Property
        oWebsiteFlagProp = New BooleanValuePropertyInfo
        With oWebsiteFlagProp
            .Name = "WebsiteFlag"
            .ColumnName = "WEBSITE_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Website Flag"
            .Description = "Website Flag"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            .DefaultValue = False
        End With
        oSchema.Add(oWebsiteFlagProp)

        ' SurveyFlag Property
        oSurveyFlagProp = New BooleanValuePropertyInfo
        With oSurveyFlagProp
            .Name = "SurveyFlag"
            .ColumnName = "SURVEY_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Survey Flag"
            .Description = "Survey Flag"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            .DefaultValue = False
        End With
        oSchema.Add(oSurveyFlagProp)

        ' AddedBy Property
        oAddedByProp = New StringValuePropertyInfo
        With oAddedByProp
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            ' AddedBy, AddedOn and ConcurrencyId are the required columns besides the two keys;
            ' the ChangedBy and ChangedOn pair are optional.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            ' The 20-character limit is shared with ChangedBy.
            .MaxLength = 20
        End With
        oSchema.Add(oAddedByProp)

        ' AddedOn Property
        oAddedOnProp = New DateValuePropertyInfo
        With oAddedOnProp
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            ' DefaultValue is evaluated once, when InitializeSchema runs, so CreateNew sets AddedOn
            ' to the time each row is created.
            .DefaultValue = DateTime.Now
        End With
        oSchema.Add(oAddedOnProp)

        ' ChangedBy Property
        oChangedByProp = New StringValuePropertyInfo
        With oChangedByProp
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            .MaxLength = 20
        End With
        oSchema.Add(oChangedByProp)

        ' ChangedOn Property
        oChangedOnProp = New DateValuePropertyInfo
        ' ChangedOn has no DefaultValue, unlike AddedOn, so it stays unset until something assigns
        ' it.
        With oChangedOnProp
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
        End With
        oSchema.Add(oChangedOnProp)

        ' ConcurrencyId Property
        oConcurrencyIdProp = New LongValuePropertyInfo
        With oConcurrencyIdProp
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Long)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.PrivateSet
            ' A new row starts with ConcurrencyId 0, inside the 0 to 999999999999 range.
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        oSchema.Add(oConcurrencyIdProp)

        ' Add the new Schema to the global Schemas
        Schemas.Add(oSchema)

    End Sub

#End Region
#Region "GetDescriptors"

    ''' <summary>
    ''' Shared, so descriptors are available without an instance, e.g. for binding a grid before any
    ''' data is loaded.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim oMethodInfo As System.Reflection.MethodInfo
        Dim oType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedWebApplicationPeople))
        ' FlattenHierarchy lets a public static PropertyDescriptors on a base class of the item
        ' type also match.
        oMethodInfo = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        ' Without such a method, the descriptors fall back to the item type's own public
        ' properties as reported by TypeDescriptor.
        If oMethodInfo Is Nothing Then Return System.ComponentModel.TypeDescriptor.GetProperties(oType)
        ' Invoke gets Nothing for both target and arguments because the method is static and
        ' expected to take no parameters; a method that takes parameters makes Invoke throw
        ' TargetParameterCountException.
        Return CType(oMethodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End Function

#End Region

#End Region

End Class
End Namespace
