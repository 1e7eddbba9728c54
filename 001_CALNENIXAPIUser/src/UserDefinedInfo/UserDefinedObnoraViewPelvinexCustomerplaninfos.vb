' Builds and serves the collection that the customer plan view is read into. InitializeClass names
' the collection and resolves the concrete list and item types from their interfaces through the
' application. InitializeSchema describes every column of the view, and Fill narrows the query to
' one customer, sub-customer and plan before handing off to the base Fill. Items are created,
' added and looked up through the typed wrappers here, which cast to and from the base
' IBusinessObject. The schema's property names are the keys the item class passes to Getter, so
' both files must agree.
Namespace UserDefinedInfo
''' <summary>
''' Read-only collection over the USR_OBNORA_VW_PELVINEX_CustomerPlanInfo view. Every column is
''' declared ReadOnly in the schema below, and items expose getters only, so rows are loaded through
''' Fill and never written back.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewPelvinexCustomerplaninfos
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedObnoraViewPelvinexCustomerplaninfos


    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.new(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub


    Protected Overrides Sub InitializeClass()
        ' A name that is already set is kept; the class name is used only when Name is empty.
        If Name.Length = 0 Then
            Name = "UserDefinedObnoraViewPelvinexCustomerplaninfos"
        End If

        CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
        ' _ListInterface must be set before InitializeSchema runs, because the schema takes its
        ' Name from _ListInterface.FullName.
        _ListInterface = GetType(IUserDefinedObnoraViewPelvinexCustomerplaninfos)
        ' Concrete types are looked up from the interfaces rather than hard-coded, so the type the
        ' application maps to each interface is the one that gets created and listed.
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedObnoraViewPelvinexCustomerplaninfo)
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub


    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexCustomerplaninfo Implements IUserDefinedObnoraViewPelvinexCustomerplaninfos.Item
        Get
            ' An out-of-range index returns Nothing instead of throwing. With three items, indexes
            ' 0 to 2 return items, while -1 or 3 return Nothing, so callers must check the result.
            If nIndex >= 0 And nIndex < Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPelvinexCustomerplaninfo)
            Else
                Return Nothing
            End If
        End Get
    End Property

	Public Overridable Overloads Sub Fill(ByVal CustomerMasterCustomerId As String, ByVal CustomerSubcustomerId As Int32, ByVal PlanId As Int64) Implements IUserDefinedObnoraViewPelvinexCustomerplaninfos.Fill
        ' Reset discards criteria from any earlier Fill, so each call filters on only the three
        ' values given here.
        Filter.Reset()
        ' The filter keys are property names, not column names; they are the three properties
        ' given nonzero KeyPosition values in InitializeSchema.
        Filter.Add("CustomerMasterCustomerId", CustomerMasterCustomerId)
        Filter.Add("CustomerSubcustomerId", CustomerSubcustomerId)
        Filter.Add("PlanId", PlanId)
        ' Control passes to the parameterless base Fill once the filter is in place.
        Fill()
    End Sub

    Public Overridable Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerplaninfo) As Integer Implements IUserDefinedObnoraViewPelvinexCustomerplaninfos.Add
        MyBase.Add(CType(Item, CALNENIX.API.Core.IBusinessObject))
        ' The new item's index is returned as Count - 1, which relies on the base Add appending at
        ' the end; for example, adding to a collection of two items returns 2.
        Return Count - 1
    End Function

    Public Overridable Function AddNew() As IUserDefinedObnoraViewPelvinexCustomerplaninfo Implements IUserDefinedObnoraViewPelvinexCustomerplaninfos.AddNew
        ' Creates an item, appends it and reads it back by the index that Add returned; on an
        ' empty collection, Add returns 0 and Item(0) yields the new item.
        Return Item(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Shadows hides the base CreateNew so that callers get the typed interface; the object comes
    ''' from BaseCreateNew and is not added to the collection.
    ''' </summary>
    Public Shadows Function CreateNew() As IUserDefinedObnoraViewPelvinexCustomerplaninfo Implements IUserDefinedObnoraViewPelvinexCustomerplaninfos.CreateNew
        Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewPelvinexCustomerplaninfo)
    End Function

    Public Overridable Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerplaninfo) Implements IUserDefinedObnoraViewPelvinexCustomerplaninfos.Remove
        ' The item is cast to IBusinessObject so that the base collection's Remove handles it.
        MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))
    End Sub

    Protected Overrides Sub InitializeSchema()
        ' In this schema, each PropertyInfo below maps a property Name to a ColumnName, and the
        ' Name values are the keys the item class reads through Getter.
        Dim objCustomerPlanInfosSchema As API.Core.ISchema = New API.Core.Schema()
        objCustomerPlanInfosSchema.Name = _ListInterface.FullName
        objCustomerPlanInfosSchema.ItemCaption = "USR_OBNORA_VW_PELVINEX_CustomerPlanInfo"
        objCustomerPlanInfosSchema.TableName = "USR_OBNORA_VW_PELVINEX_CustomerPlanInfo"
        ' The table name is the view's name, and DatabaseObjectType records that the object is a
        ' view rather than a table.
        objCustomerPlanInfosSchema.DatabaseObjectType = API.Core.DatabaseObjectTypeEnum.View


Dim CustomerMasterCustomerId As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With CustomerMasterCustomerId
.Name = "CustomerMasterCustomerId"
.ColumnName = "CUSTOMER_MASTER_CUSTOMER_ID"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Customer Master Customer Id"
.Description = "Customer Master Customer Id"
.IsValueType = True
' The first four properties in the schema are the only ones marked required; all the others allow
' a missing value.
.IsRequired = True
.Unicode = False
' The key positions are 1 here, 2 for CustomerSubcustomerId and 4 for PlanId; every other column
' has 0.
.KeyPosition = 1
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
' MaxLength 12 is shared with ContactMasterCustomerId, the other customer id column.
.MaxLength = 12
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(CustomerMasterCustomerId)


Dim CustomerSubcustomerId As API.Core.IntegerValuePropertyInfo = New API.Core.IntegerValuePropertyInfo
With CustomerSubcustomerId
.Name = "CustomerSubcustomerId"
.ColumnName = "CUSTOMER_SUB_CUSTOMER_ID"
.Type = GetType(System.Int32)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Customer Sub Customer Id"
.Description = "Customer Sub Customer Id"
.IsValueType = True
.IsRequired = True
.Unicode = False
.KeyPosition = 2
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.DefaultValue = 0
.MinValue = 0
' Sub-customer ids are bounded from 0 to 999 and carry a DefaultValue of 0.
.MaxValue = 999
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(CustomerSubcustomerId)


Dim CustomerName As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With CustomerName
.Name = "CustomerName"
.ColumnName = "CUSTOMER_NAME"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Customer Name"
.Description = "Customer Name"
.IsValueType = True
.IsRequired = True
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.MaxLength = 8000
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(CustomerName)


Dim PlanId As API.Core.LongValuePropertyInfo = New API.Core.LongValuePropertyInfo
With PlanId
.Name = "PlanId"
.ColumnName = "PLAN_ID"
.Type = GetType(System.Int64)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Plan Id"
.Description = "Plan Id"
.IsValueType = True
.IsRequired = True
.Unicode = False
.KeyPosition = 4
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.DefaultValue = 0
.MinValue = 0L
.MaxValue = 999999999999L
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(PlanId)


Dim ContactMasterCustomerId As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With ContactMasterCustomerId
.Name = "ContactMasterCustomerId"
.ColumnName = "CONTACT_MASTER_CUSTOMER_ID"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Contact Master Customer Id"
.Description = "Contact Master Customer Id"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.MaxLength = 12
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(ContactMasterCustomerId)


Dim ContactName As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With ContactName
.Name = "ContactName"
.ColumnName = "CONTACT_NAME"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Contact Name"
.Description = "Contact Name"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.MaxLength = 8000
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(ContactName)


Dim ContactFormattedAddress As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With ContactFormattedAddress
.Name = "ContactFormattedAddress"
.ColumnName = "CONTACT_FORMATTED_ADDRESS"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Contact Formatted Address"
.Description = "Contact Formatted Address"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.MaxLength = 8000
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(ContactFormattedAddress)


Dim TotalPrice As API.Core.DecimalValuePropertyInfo = New API.Core.DecimalValuePropertyInfo
With TotalPrice
.Name = "TotalPrice"
.ColumnName = "TOTAL_PRICE"
.Type = GetType(System.Decimal)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Total Price"
.Description = "Total Price"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.DefaultValue = 0
' The D suffix makes these Decimal literals; eighteen nines fit exactly in a Decimal, whereas a
' Double would round them to 1E18.
.MinValue = -999999999999999999D
.MaxValue = 999999999999999999D
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(TotalPrice)


Dim StaffName As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With StaffName
.Name = "StaffName"
.ColumnName = "STAFF_NAME"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Staff Name"
.Description = "Staff Name"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
' String limits differ by column: 80 for StaffName, 24 for PlanMonth, 50 for PlanDescription and
' PlanType, and 8000 for the names, the address, PlanYear, PercentComplete and PelvinexFirstYear.
.MaxLength = 80
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(StaffName)


Dim PlanMonth As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With PlanMonth
.Name = "PlanMonth"
.ColumnName = "PLAN_MONTH"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Plan Month"
.Description = "Plan Month"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.MaxLength = 24
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(PlanMonth)


Dim PlanYear As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With PlanYear
.Name = "PlanYear"
.ColumnName = "PLAN_YEAR"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Plan Year"
.Description = "Plan Year"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
' PlanYear, PercentComplete and PelvinexFirstYear are strings, not numbers. Sorting or comparing them
' as text puts "10" before "9", so parse them before doing arithmetic.
.MaxLength = 8000
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(PlanYear)


Dim PlanDescription As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With PlanDescription
.Name = "PlanDescription"
.ColumnName = "PLAN_DESCRIPTION"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Plan Description"
.Description = "Plan Description"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.MaxLength = 50
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(PlanDescription)


Dim PlanType As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With PlanType
.Name = "PlanType"
.ColumnName = "PLAN_TYPE"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Plan Type"
.Description = "Plan Type"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.MaxLength = 50
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(PlanType)


Dim PercentComplete As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With PercentComplete
.Name = "PercentComplete"
.ColumnName = "PERCENT_COMPLETE"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Percent Complete"
.Description = "Percent Complete"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.MaxLength = 8000
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(PercentComplete)


Dim PelvinexFirstYear As API.Core.StringValuePropertyInfo = New API.Core.StringValuePropertyInfo
With PelvinexFirstYear
.Name = "PelvinexFirstYear"
.ColumnName = "PELVINEX_FIRST_YEAR"
.Type = GetType(System.String)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "Pelvinex First Year"
.Description = "Pelvinex First Year"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
.MaxLength = 8000
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(PelvinexFirstYear)


Dim NoEmails As API.Core.BooleanValuePropertyInfo = New API.Core.BooleanValuePropertyInfo
With NoEmails
.Name = "NoEmails"
.ColumnName = "NO_EMAILS"
.Type = GetType(System.Boolean)
.PropertyType = Enumerations.PropertyTypeEnum.Persistent
.Caption = "No Emails"
.Description = "No Emails"
.IsValueType = True
.IsRequired = False
.Unicode = False
.KeyPosition = 0
.AccessModifier = Enumerations.AccessModifiers.ReadOnly
' Only the numeric and boolean columns set a DefaultValue; the string columns declare none.
.DefaultValue = False
End With
objCustomerPlanInfosSchema.PropertyInfos.Add(NoEmails)


    ' Every PropertyInfo above is attached to this single schema object, which is added to Schemas
    ' only after all of them are in place.
    Schemas.Add(objCustomerPlanInfosSchema)
    End Sub

    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        ' Resolves the concrete item type that the application maps to the item interface, the
        ' same lookup InitializeClass uses for _ItemType.
        Dim t As [Type] = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPelvinexCustomerplaninfo))
        ' The search covers public static methods, including inherited ones through
        ' FlattenHierarchy, so a PropertyDescriptors defined on a base of the item type is also
        ' found.
        Dim pi As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
        If pi Is Nothing Then
            ' Without such a method, the descriptors come from TypeDescriptor reflecting over the
            ' item type's properties.
            Return System.ComponentModel.TypeDescriptor.GetProperties(t)
        Else
            ' The method is invoked with Nothing as the instance because it is static, and with no
            ' arguments.
            Return CType(pi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

End Class
End Namespace
