' Keeps a typed collection of customer-update employee-removal rows and the schema that maps them
' to table USR_CUS_UPDATE_EMP_REMOVE. InitializeClass records the list and item interfaces and
' resolves their concrete types through App.GetAPITypeForInterface. InitializeSchema then builds
' one schema from those settings; it reads _ListInterface.FullName, so InitializeClass must
' already have run. Fill loads rows by the four-part key through the base Filter. AddNew chains
' CreateNew, Add and the typed Item indexer. The shared PropertyDescriptors function hands
' descriptor lookup to the resolved item type.
Imports System.Reflection
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedCustomerUpdateEmpRemoves
    Inherits BusinessObjectCollection
    Implements IUserDefinedCustomerUpdateEmpRemoves

    ''' <summary>
    ''' Each constructor only forwards its arguments to the matching base constructor. The
    ''' class-specific setup is done in the overridden InitializeClass and InitializeSchema.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' The .NET runtime's serialization looks for this (info, context) signature when it rebuilds
    ''' an instance of a serializable type. It passes both arguments straight to the base.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeClass()
        ' A name that is already set is kept. The class name is used only when Name is empty.
        If Name.Length = 0 Then Name = "UserDefinedCustomerUpdateEmpRemoves"
        CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
        _ListInterface = GetType(IUserDefinedCustomerUpdateEmpRemoves)
        ' The list type is not fixed here. It is whatever concrete type App maps to the list
        ' interface, so a different mapping changes the type this collection reports.
        _ListType = App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedCustomerUpdateEmpRemove)
        ' The item type is resolved the same way from the single-row interface, which
        ' PropertyDescriptors also resolves on its own.
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    ''' <summary>
    ''' Shadows the base indexer so callers get the typed row interface. An index out of range gives
    ''' Nothing instead of an exception: with three rows, Item(3) and Item(-1) both return Nothing,
    ''' and Item(2) returns the last row.
    ''' </summary>
    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerUpdateEmpRemove Implements IUserDefinedCustomerUpdateEmpRemoves.Item
        Get
            If nIndex >= 0 And nIndex < Items.Count Then
                Return DirectCast(MyBase.Item(nIndex), IUserDefinedCustomerUpdateEmpRemove)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Loads rows that match one full key. Filter.Reset first clears any earlier criteria, so a
    ''' previous fill's values do not combine with these. Each numeric part goes through CStr, so a
    ''' SubcustomerId of 0 becomes "0" and a ChangeId of 12345 becomes "12345". The filter names
    ''' match the schema property names, and they follow the key order. The parameterless Fill runs
    ''' only after all four criteria are in place.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Int32, ByVal ChangeId As Int64, ByVal EmpRemoveId As Int64) Implements IUserDefinedCustomerUpdateEmpRemoves.Fill
        Filter.Reset()
        Filter.Add("MasterCustomerId", MasterCustomerId)
        Filter.Add("SubcustomerId", CStr(SubcustomerId))
        Filter.Add("ChangeId", CStr(ChangeId))
        Filter.Add("EmpRemoveId", CStr(EmpRemoveId))
        Fill()
    End Sub

    ''' <summary>
    ''' Casts the row to IBusinessObject for the base Add. It then returns Count - 1, the last index
    ''' after the add: with two rows already present, the new row's index is 2.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedCustomerUpdateEmpRemove) As Integer Implements IUserDefinedCustomerUpdateEmpRemoves.Add
        MyBase.Add(DirectCast(Item, IBusinessObject))
        Return Count - 1
    End Function

    Public Overridable Function AddNew() As IUserDefinedCustomerUpdateEmpRemove Implements IUserDefinedCustomerUpdateEmpRemoves.AddNew
        ' CreateNew builds a row with AddedOn stamped, and Add appends it and returns its index.
        ' The typed indexer then returns that same row, so the caller gets a row that is already
        ' in the collection.
        Return Item(Add(CreateNew))
    End Function

    ''' <summary>
    ''' Shadows the base CreateNew to return the typed interface. The row it returns is not added to
    ''' the collection; call Add afterwards, or use AddNew to do both.
    ''' </summary>
    Public Shadows Function CreateNew() As IUserDefinedCustomerUpdateEmpRemove Implements IUserDefinedCustomerUpdateEmpRemoves.CreateNew
        Dim oItem As IUserDefinedCustomerUpdateEmpRemove = DirectCast(MyBase.BaseCreateNew(), IUserDefinedCustomerUpdateEmpRemove)
        oItem.AddedOn = Date.Now
        Return oItem
    End Function

    ''' <summary>
    ''' Casts to IBusinessObject so the base Remove receives the type it works with.
    ''' </summary>
    Public Overridable Sub Remove(ByVal Item As IUserDefinedCustomerUpdateEmpRemove) Implements IUserDefinedCustomerUpdateEmpRemoves.Remove
        MyBase.Remove(DirectCast(Item, IBusinessObject))
    End Sub

    ''' <summary>
    ''' Builds the single schema for this list. Its name is _ListInterface.FullName, which
    ''' InitializeClass sets, so that call must come first or the name lookup fails. Each property
    ''' info maps an item property to a column with its type, whether it is required, its limits and
    ''' its key position.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim oSchema As ISchema = New Schema
        oSchema.Name = _ListInterface.FullName
        oSchema.ItemCaption = "Customer Update Employee Removal"
        oSchema.TableName = "USR_CUS_UPDATE_EMP_REMOVE"
        ' The schema is bound to a table, not a view or other database object.
        oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        Dim oProp As StringValuePropertyInfo
        oProp = New StringValuePropertyInfo
        With oProp
            .Name = "MasterCustomerId"
            .ColumnName = "MASTER_CUSTOMER_ID"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Master Customer Id"
            .Description = "Master Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' KeyPosition 1 to 4 gives the composite key in order: MasterCustomerId,
            ' SubcustomerId, ChangeId and EmpRemoveId. Every other property uses 0, meaning it is
            ' not part of the key. Fill sets its filter criteria in the same order.
            .KeyPosition = 1
            .AccessModifier = Enumerations.AccessModifiers.Private
            ' Master customer ids are limited to 12 characters, the same limit used for
            ' IndMasterCustomerId.
            .MaxLength = 12
        End With
        oSchema.Add(oProp)

        Dim oIntProp As IntegerValuePropertyInfo
        oIntProp = New IntegerValuePropertyInfo
        With oIntProp
            .Name = "SubcustomerId"
            .ColumnName = "SUB_CUSTOMER_ID"
            .Type = GetType(System.Int32)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Sub Customer Id"
            .Description = "Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 2
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = 0I
            .MinValue = 0
            ' Sub customer ids run from 0 to 999 and default to 0, the same range used for
            ' IndSubcustomerId.
            .MaxValue = 999
        End With
        oSchema.Add(oIntProp)

        Dim oLongProp As LongValuePropertyInfo
        oLongProp = New LongValuePropertyInfo
        With oLongProp
            .Name = "ChangeId"
            .ColumnName = "CHANGE_ID"
            .Type = GetType(System.Int64)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Change Id"
            .Description = "Change Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 3
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = 0I
            .MinValue = 0
            ' The upper bound has twelve digits, far beyond Int32, so this property is typed
            ' Int64. EmpRemoveId and ConcurrencyId use the same range.
            .MaxValue = 999999999999
        End With
        oSchema.Add(oLongProp)

        oLongProp = New LongValuePropertyInfo
        With oLongProp
            .Name = "EmpRemoveId"
            .ColumnName = "EMP_REMOVE_ID"
            .Type = GetType(System.Int64)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Emp Remove Id"
            .Description = "Emp Remove Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 4
            .AccessModifier = Enumerations.AccessModifiers.Private
            ' Of the four key parts, only EmpRemoveId is flagged as auto-numbered. Fill still
            ' takes it as an explicit filter value.
            .IsAutoNumbered = True
            .DefaultValue = 0I
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        oSchema.Add(oLongProp)

        oProp = New StringValuePropertyInfo
        With oProp
            .Name = "LabelName"
            .ColumnName = "LABEL_NAME"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Label Name"
            .Description = "Label Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            ' LABEL_NAME allows up to 8000 characters and is optional. IND_LABEL_NAME and
            ' RETAIN_OTHER share the same limit.
            .MaxLength = 8000
        End With
        oSchema.Add(oProp)

        oProp = New StringValuePropertyInfo
        With oProp
            .Name = "IndMasterCustomerId"
            .ColumnName = "IND_MASTER_CUSTOMER_ID"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Individual Master Customer Id"
            .Description = "Individual Master Customer Id"
            .IsValueType = True
            ' The individual's master customer id is required, while the individual's sub customer
            ' id below is optional and defaults to 0.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .MaxLength = 12
        End With
        oSchema.Add(oProp)

        oIntProp = New IntegerValuePropertyInfo
        With oIntProp
            .Name = "IndSubcustomerId"
            .ColumnName = "IND_SUB_CUSTOMER_ID"
            .Type = GetType(System.Int32)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Individual Sub Customer Id"
            .Description = "Individual Sub Customer Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = 0I
            .MinValue = 0
            .MaxValue = 999
        End With
        oSchema.Add(oIntProp)

        oProp = New StringValuePropertyInfo
        With oProp
            .Name = "IndLabelName"
            .ColumnName = "IND_LABEL_NAME"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Individual Label Name"
            .Description = "Individual Label Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .MaxLength = 8000
        End With
        oSchema.Add(oProp)

        Dim oDateProp As DateValuePropertyInfo
        oDateProp = New DateValuePropertyInfo
        With oDateProp
            .Name = "EffectiveDate"
            .ColumnName = "EFFECTIVE_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Effective Date"
            .Description = "Effective Date"
            .IsValueType = True
            ' EffectiveDate is required but, unlike AddedOn, is given no default value, so a
            ' caller has to supply it.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
        End With
        oSchema.Add(oDateProp)

        ' The six flags from here through WeeklyEmailFlag are all optional booleans that default
        ' to False.
        Dim oBoolProp As BooleanValuePropertyInfo
        oBoolProp = New BooleanValuePropertyInfo
        With oBoolProp
            .Name = "KeepEmploymentFlag"
            .ColumnName = "KEEP_EMPLOYMENT_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Keep Employment"
            .Description = "Keep Employment"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = False
        End With
        oSchema.Add(oBoolProp)

        oBoolProp = New BooleanValuePropertyInfo
        With oBoolProp
            .Name = "RemoveAllFlag"
            .ColumnName = "REMOVE_ALL_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Remove All Relationships"
            .Description = "Remove All Relationships"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = False
        End With
        oSchema.Add(oBoolProp)

        oBoolProp = New BooleanValuePropertyInfo
        With oBoolProp
            .Name = "ServicesFlag"
            .ColumnName = "SERVICES_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Keep Access to Services"
            .Description = "Keep Access to Services"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = False
        End With
        oSchema.Add(oBoolProp)

        oBoolProp = New BooleanValuePropertyInfo
        With oBoolProp
            .Name = "SurveyFlag"
            .ColumnName = "SURVEY_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Keep Survey Access"
            .Description = "Keep Survey Access"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = False
        End With
        oSchema.Add(oBoolProp)

        oBoolProp = New BooleanValuePropertyInfo
        With oBoolProp
            .Name = "WebFlag"
            .ColumnName = "WEB_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Keep Web Access"
            .Description = "Keep Web Access"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = False
        End With
        oSchema.Add(oBoolProp)

        oBoolProp = New BooleanValuePropertyInfo
        With oBoolProp
            .Name = "WeeklyEmailFlag"
            .ColumnName = "WEEKLY_EMAIL_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Keep Weekly Emails"
            .Description = "Keep Weekly Emails"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = False
        End With
        oSchema.Add(oBoolProp)

        oProp = New StringValuePropertyInfo
        With oProp
            .Name = "RetainOther"
            .ColumnName = "RETAIN_OTHER"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Other Relationships to Retain"
            .Description = "Other Relationships to Retain"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .MaxLength = 8000
        End With
        oSchema.Add(oProp)

        oProp = New StringValuePropertyInfo
        With oProp
            .Name = "Notes"
            .ColumnName = "NOTES"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Notes"
            .Description = "Notes"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            ' Notes is limited to 255 characters, much shorter than the other free-text columns.
            .MaxLength = 255
        End With
        oSchema.Add(oProp)

        ' The audit properties map to ADDOPER, ADDDATE, MODOPER and MODDATE. The Added pair is
        ' required and the Changed pair is optional. Both operator fields allow 20 characters.
        Dim oAuditProp As StringValuePropertyInfo
        oAuditProp = New StringValuePropertyInfo
        With oAuditProp
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .MaxLength = 20
        End With
        oSchema.Add(oAuditProp)

        Dim oAuditDate As DateValuePropertyInfo
        oAuditDate = New DateValuePropertyInfo
        With oAuditDate
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            ' Date.Now is read once, when this schema is built, not when each row is created, so
            ' CreateNew sets AddedOn to the time each row is created.
            .DefaultValue = Date.Now
        End With
        oSchema.Add(oAuditDate)

        oAuditProp = New StringValuePropertyInfo
        With oAuditProp
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(System.String)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .MaxLength = 20
        End With
        oSchema.Add(oAuditProp)

        oAuditDate = New DateValuePropertyInfo
        With oAuditDate
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(System.DateTime)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
        End With
        ' ChangedOn, like EffectiveDate, has no default value.
        oSchema.Add(oAuditDate)

        Dim oConcurrencyProp As LongValuePropertyInfo
        oConcurrencyProp = New LongValuePropertyInfo
        With oConcurrencyProp
            ' ConcurrencyId is required, defaults to 0 and is not part of the key (KeyPosition 0).
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(System.Int64)
            .PropertyType = PropertyTypeEnum.DataProperty
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.Private
            .DefaultValue = 0I
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        oSchema.Add(oConcurrencyProp)

        ' The schema is registered only after every property has been added. Properties added
        ' after this line would not be part of what was registered.
        Schemas.Add(oSchema)
    End Sub

    ''' <summary>
    ''' Shared, so it works without an instance. It resolves the concrete item type the same way
    ''' InitializeClass does, then gets descriptors from that type.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim oItemType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCustomerUpdateEmpRemove))
        ' Looks for a public static PropertyDescriptors method on the item type. FlattenHierarchy
        ' lets a static method declared on a base class of that type be found too.
        Dim oMethod As MethodInfo = oItemType.GetMethod("PropertyDescriptors", BindingFlags.Public Or BindingFlags.Static Or BindingFlags.FlattenHierarchy)
        If oMethod Is Nothing Then
            ' If the item type has no such method, the descriptors come from the component model's
            ' standard reflection over the item type.
            Return System.ComponentModel.TypeDescriptor.GetProperties(oItemType)
        Else
            ' The target is Nothing because the method is static, and no arguments are passed. The
            ' result is cast to the descriptor collection type.
            Return CType(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

End Class
End Namespace
