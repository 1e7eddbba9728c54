' Exposes the rows of the customer audit info view as a typed, serializable collection of
' read-only records. InitializeClass resolves the list and item types through the application's
' interface-to-type mapping. InitializeSchema then describes the view's columns, and it reads the
' list interface that InitializeClass stored. Callers load rows with Fill, passing a master
' customer id and a sub-customer id, which are the schema's two key columns, and read them back
' through the bounds-checked indexer. Add, AddNew, CreateNew and Remove wrap the base members with
' the item interface type, and PropertyDescriptors lets binding code discover the item's
' properties.
Option Explicit On

Imports CALNENIX.API.Core


Namespace UserDefinedInfo 
''' <summary>
''' Collection over the USR_OBNORA_VW_PELVINEX_CustomerAuditInfo view, one item per audit record. Every
''' column is declared read-only, and rows are loaded for one customer and sub-customer pair through
''' Fill.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewPelvinexCustomerauditinfos
	Inherits CALNENIX.API.Core.BusinessObjectCollection
	Implements IUserDefinedObnoraViewPelvinexCustomerauditinfos
	' ********************************************************************************
	' Collection class for User Defined Info.
	' ********************************************************************************
	' ********************************************************************************
	' CGlobal - Methods common to every collection.
	' ********************************************************************************
	Public Sub New()
		
	End Sub
	
	''' <summary>
	''' Hands the organization and organization unit ids to the base collection unchanged; this
	''' class keeps no copy of either.
	''' </summary>
	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub
	''' <summary>
	''' Passes the name and parent to the base. Because InitializeClass only sets a name when the
	''' current one is empty, a non-empty name given here is kept instead of the class default.
	''' </summary>
	Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub

    ''' <summary>
    ''' Deserialization constructor used with the Serializable attribute. It defers entirely to the
    ''' base, so any state this class adds would have to be restored there or in the base's
    ''' serialized data.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
	' This method must be overriden in each derived class. 
	Protected Overrides Sub InitializeClass()
		' The name is only defaulted when empty, so a caller-supplied name wins. An empty name
		' becomes the class name.
		If Me.Name.Length = 0 Then Me.Name = "UserDefinedObnoraViewPelvinexCustomerauditinfos"
		Me.CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
		' The interface is stored before the type lookup because the lookup takes it as input.
		' InitializeSchema also reads _ListInterface later, so this field must be set before the
		' schema is built.
		_ListInterface = GetType(IUserDefinedObnoraViewPelvinexCustomerauditinfos)
		' The concrete list type comes from the application's mapping for the interface rather
		' than being named here, so the mapping decides which class actually backs the list.
		_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedObnoraViewPelvinexCustomerauditinfo)
		' Same lookup for the item type. CreateNew's cast to the item interface depends on the
		' resolved type implementing it.
		_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
	End Sub
	' ********************************************************************************
	' Reflection support.
	' ********************************************************************************
	Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexCustomerauditinfo Implements IUserDefinedObnoraViewPelvinexCustomerauditinfos.Item
		Get
			' Out-of-range indexes return Nothing instead of throwing. With 3 items, index 3 or -1
			' yields Nothing, so callers must test the result. The non-short-circuit And evaluates
			' both sides, which is harmless here.
			If nIndex >= 0 And nIndex < Me.Items.Count Then
				' The base item is cast to the item interface. CType raises InvalidCastException
				' if a stored item does not implement it.
				Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPelvinexCustomerauditinfo)
			End If
			Return Nothing
		End Get
	End Property


    ''' <summary>
    ''' Loads the audit rows for one master customer and sub-customer pair. These are the same two
    ''' columns the schema marks with key positions 1 and 2.
    ''' </summary>
    Public Overridable Overloads Sub Fill(CustomerMasterCustomerId As String, CustomerSubcustomerId As Integer) Implements IUserDefinedObnoraViewPelvinexCustomerauditinfos.Fill
        ' Clearing the filter first means each call filters on just this pair. Without it,
        ' conditions from an earlier Fill could remain alongside the new ones.
        Filter.Reset()
        Filter.Add("CustomerMasterCustomerId", CustomerMasterCustomerId)
        Filter.Add("CustomerSubcustomerId", CustomerSubcustomerId)

        ' Runs the parameterless Fill inherited from the base collection, which works from the
        ' Filter just built.
        Fill()
    End Sub

	''' <summary>
	''' Reports Count - 1 as the new item's position. That equals the real index when the base Add
	''' appends at the end: adding to a collection of 4 items returns 4.
	''' </summary>
	Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerauditinfo) As Integer Implements IUserDefinedObnoraViewPelvinexCustomerauditinfos.Add
		MyBase.Add(Item)
	    ' This index is what AddNew feeds back into the indexer, so it has to match where the item
	    ' actually landed.
	    Return Me.Count() - 1
	End Function
	Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexCustomerauditinfo Implements IUserDefinedObnoraViewPelvinexCustomerauditinfos.AddNew
        ' Creates an item, appends it, and then reads it back through the typed indexer at the
        ' index Add returned. If that index were out of range, the indexer would return Nothing
        ' rather than the new item.
        Return Me.Item(Me.Add(Me.CreateNew()))
	End Function

	Public Overloads Function CreateNew() As IUserDefinedObnoraViewPelvinexCustomerauditinfo Implements IUserDefinedObnoraViewPelvinexCustomerauditinfos.CreateNew
        ' Wraps the base factory so callers get the item interface. The cast fails with
        ' InvalidCastException if the resolved item type does not implement the interface.
        Return CType(Me.BaseCreateNew(), IUserDefinedObnoraViewPelvinexCustomerauditinfo)
    End Function
	''' <summary>
	''' Typed pass-through to the base Remove, so only items of the item interface type can be
	''' passed.
	''' </summary>
	Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerauditinfo) Implements IUserDefinedObnoraViewPelvinexCustomerauditinfos.Remove
		MyBase.Remove(Item)
	End Sub
#Region "Meta Data"

    ' Don't remove the codeblock above. This region is used by BCE when refreshing the associated schema.
    ' Overriding this method allows you to add your own metadata for this collection.
	Protected Overrides Sub InitializeSchema()
		' Builds the metadata for the view. The schema's name is the list interface's full name,
		' so this method relies on InitializeClass having set _ListInterface first.
		Dim ps As ISchema = new CALNENIX.API.Core.Schema()
		ps.Name = Me._ListInterface.FullName
		ps.ItemCaption = "USR_OBNORA_VW_PELVINEX_CustomerAuditInfo"
		ps.TableName = "USR_OBNORA_VW_PELVINEX_CustomerAuditInfo"
		' Marking the object as a view, together with the ReadOnly access modifier on every column
		' below, describes data that this collection reads but does not define.
		ps.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View
		' *******************************************************************************************************************************************************************************************************
		' *** BEGIN THE PROPERTIES FOR THIS METADATA SCHEMA
		' *******************************************************************************************************************************************************************************************************
		Dim Property_CustomerMasterCustomerId = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "CustomerMasterCustomerId", .ColumnName="CUSTOMER_MASTER_CUSTOMER_ID", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Customer Master Customer Id", .Description="Customer Master Customer Id", .IsValueType = true, .IsRequired = true, .Unicode = false, .KeyPosition=1, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=12}
		ps.Add(Property_CustomerMasterCustomerId)
		' The sub-customer id is key position 2, so the key is the pair (master id, sub id). Its
		' value is bounded to 0 through 999, with a default of 0.
		Dim Property_CustomerSubcustomerId = new CALNENIX.API.Core.IntegerValuePropertyInfo() With {.Name = "CustomerSubcustomerId", .ColumnName="CUSTOMER_SUB_CUSTOMER_ID", .Type=GetType(Integer), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Customer Sub Customer Id", .Description="Customer Sub Customer Id", .IsValueType = true, .IsRequired = true, .Unicode = false, .KeyPosition=2, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .DefaultValue=0, .MinValue=0, .MaxValue=999}
		ps.Add(Property_CustomerSubcustomerId)
		' Columns with key position 0 are not part of the key. Several text columns, such as this
		' one, declare 8000 as their maximum length.
		Dim Property_CustomerName = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "CustomerName", .ColumnName="CUSTOMER_NAME", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Customer Name", .Description="Customer Name", .IsValueType = true, .IsRequired = true, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=8000}
		ps.Add(Property_CustomerName)
		Dim Property_AuditStaffId = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "AuditStaffId", .ColumnName="AUDIT_STAFF_ID", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Audit Staff Id", .Description="Audit Staff Id", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=20}
		ps.Add(Property_AuditStaffId)
		Dim Property_AuditStaffName = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "AuditStaffName", .ColumnName="AUDIT_STAFF_NAME", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Audit Staff Name", .Description="Audit Staff Name", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=8000}
		ps.Add(Property_AuditStaffName)
		' The audit id is a required long with a range of 0 to 999999999999, a twelve-digit
		' ceiling. It is not a key column, so it does not take part in the Fill filter.
		Dim Property_AuditId = new CALNENIX.API.Core.LongValuePropertyInfo() With {.Name = "AuditId", .ColumnName="AUDIT_ID", .Type=GetType(long), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Audit Id", .Description="Audit Id", .IsValueType = true, .IsRequired = true, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .DefaultValue=0, .MinValue=0L, .MaxValue=999999999999L}
		ps.Add(Property_AuditId)
		' The plan id uses the same twelve-digit long range as the audit id and is also required.
		Dim Property_PlanId = new CALNENIX.API.Core.LongValuePropertyInfo() With {.Name = "PlanId", .ColumnName="PLAN_ID", .Type=GetType(long), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Plan Id", .Description="Plan Id", .IsValueType = true, .IsRequired = true, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .DefaultValue=0, .MinValue=0L, .MaxValue=999999999999L}
		ps.Add(Property_PlanId)
		Dim Property_PlanDescription = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "PlanDescription", .ColumnName="PLAN_DESCRIPTION", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Plan Description", .Description="Plan Description", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=50}
		ps.Add(Property_PlanDescription)
		' The plan month and plan year are declared as strings, not numbers or dates. The month
		' allows up to 24 characters and the year up to 8000.
		Dim Property_PlanMonth = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "PlanMonth", .ColumnName="PLAN_MONTH", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Plan Month", .Description="Plan Month", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=24}
		ps.Add(Property_PlanMonth)
		Dim Property_PlanYear = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "PlanYear", .ColumnName="PLAN_YEAR", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Plan Year", .Description="Plan Year", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=8000}
		ps.Add(Property_PlanYear)
		Dim Property_ContactMasterCustomerId = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "ContactMasterCustomerId", .ColumnName="CONTACT_MASTER_CUSTOMER_ID", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Contact Master Customer Id", .Description="Contact Master Customer Id", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=12}
		ps.Add(Property_ContactMasterCustomerId)
		Dim Property_ContactName = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "ContactName", .ColumnName="CONTACT_NAME", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Contact Name", .Description="Contact Name", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=8000}
		ps.Add(Property_ContactName)
		Dim Property_ContactFormattedAddress = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "ContactFormattedAddress", .ColumnName="CONTACT_FORMATTED_ADDRESS", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Contact Formatted Address", .Description="Contact Formatted Address", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=8000}
		ps.Add(Property_ContactFormattedAddress)
		Dim Property_PlanStaffName = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "PlanStaffName", .ColumnName="PLAN_STAFF_NAME", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Plan Staff Name", .Description="Plan Staff Name", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=80}
		ps.Add(Property_PlanStaffName)
		' The total price is a decimal whose range runs from minus to plus eighteen nines, with a
		' default of 0. It is optional, unlike the ids above.
		Dim Property_TotalPrice = new CALNENIX.API.Core.DecimalValuePropertyInfo() With {.Name = "TotalPrice", .ColumnName="TOTAL_PRICE", .Type=GetType(decimal), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Total Price", .Description="Total Price", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .DefaultValue=0, .MinValue=-999999999999999999D, .MaxValue=999999999999999999D}
		ps.Add(Property_TotalPrice)
		' Date columns declare no range or length; only their type and optional flag are given.
		Dim Property_DateReceived = new CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "DateReceived", .ColumnName="DATE_RECEIVED", .Type=GetType(DateTime), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Date Received", .Description="Date Received", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly}
		ps.Add(Property_DateReceived)
		Dim Property_LocationName = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "LocationName", .ColumnName="LOCATION_NAME", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Location Name", .Description="Location Name", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=50}
		ps.Add(Property_LocationName)
		Dim Property_ComplianceOfficer = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "ComplianceOfficer", .ColumnName="COMPLIANCE_OFFICER", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Compliance Officer", .Description="Compliance Officer", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=8000}
		ps.Add(Property_ComplianceOfficer)
		Dim Property_Result = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "Result", .ColumnName="RESULT", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Result", .Description="Result", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=24}
		ps.Add(Property_Result)
		Dim Property_DateResult = new CALNENIX.API.Core.DateValuePropertyInfo() With {.Name = "DateResult", .ColumnName="DATE_RESULT", .Type=GetType(DateTime), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Date Result", .Description="Date Result", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly}
		ps.Add(Property_DateResult)
		' Last column of the schema. Across all of them, only the two customer ids, the customer
		' name, the audit id and the plan id are required, and every column is non-Unicode.
		Dim Property_AuditingAuth = new CALNENIX.API.Core.StringValuePropertyInfo() With {.Name = "AuditingAuth", .ColumnName="AUDITING_AUTH", .Type=GetType(string), .PropertyType=CALNENIX.Enumerations.PropertyTypeEnum.Normal, .Caption="Auditing Auth", .Description="Auditing Auth", .IsValueType = true, .IsRequired = false, .Unicode = false, .KeyPosition=0, .AccessModifier=CALNENIX.Enumerations.AccessModifiers.ReadOnly, .MaxLength=24}
		ps.Add(Property_AuditingAuth)
		' *******************************************************************************************************************************************************************************************************
		' *** Add the child schema object to this schema.
		' *******************************************************************************************************************************************************************************************************
		Schemas.Add(ps)
	End Sub

#End Region
    ''' <summary>
    ''' Gives binding code the item's property list without needing an instance. It prefers a static
    ''' PropertyDescriptors method on the resolved item type and falls back to the standard type
    ''' descriptor otherwise.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim ty = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPelvinexCustomerauditinfo))
        ' FlattenHierarchy lets the search also find a public static method declared on a base
        ' class of the item type, not just on the type itself.
        Dim GetPropertyDescriptorsMethod = ty.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)

        If GetPropertyDescriptorsMethod Is Nothing Then
            ' With no such method, the component model's reflection-based property list for the
            ' item type is returned.
            Return System.ComponentModel.TypeDescriptor.GetProperties(ty)
        Else
            ' Invoke is called with no target and no arguments, so the found method must be static
            ' and parameterless. Otherwise reflection throws at this call, and the result must be
            ' castable to a PropertyDescriptorCollection.
            Return CType(GetPropertyDescriptorsMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

End Class

End Namespace
