Option Strict Off
Option Explicit On

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Metadata
Imports System.ComponentModel

Namespace UserDefinedInfo

#Region "Business Object List"

	''' <summary>
	''' Collection of rows from the USR_Get_LMS_Related_Orders_VW view; Fill(OrderNumber,
	''' OrderLineNumber) loads the rows for one order line.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedGetLmsRelatedOrdersViewList
		Inherits BusinessObjectCollection
		Implements IUserDefinedGetLmsRelatedOrdersViewList
		
		Public Sub New()
			
			MyBase.New()
			
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			
			MyBase.New(OrgId, OrgUnitId)
			
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject as IBusinessObject)
			
			MyBase.New(Name, ParentObject)
			
		End Sub
		
		''' <summary>
		''' Passes serialized state to the base constructor of the same shape when the list is
		''' deserialized.
		''' </summary>
		Public Sub New(ByVal info as System.Runtime.Serialization.SerializationInfo, ByVal context as System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
		
		''' <summary>
		''' Sets the name, the namespace, and the list and item types that the base collection works
		''' with.
		''' </summary>
		Protected Overrides Sub InitializeClass() 
			
			' initialize the following properties from the class definition

			If Name.Length = 0 Then Name = "UserDefinedGetLmsRelatedOrdersViewList"
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.USR
			_ListInterface = GetType(IUserDefinedGetLmsRelatedOrdersViewList)
			' The concrete type comes from whatever App maps to the interface. _ListInterface must
			' be set before this lookup, and _ItemInterface before the item lookup below.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedGetLmsRelatedOrdersView)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
			
		End Sub
		
		Public Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedGetLmsRelatedOrdersView _
				Implements IUserDefinedGetLmsRelatedOrdersViewList.Item
			Get
				' An index outside 0 to Count - 1 returns Nothing instead of throwing. With three
				' items, both 3 and -1 return Nothing.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedGetLmsRelatedOrdersView)
				Else
					Return Nothing
				End If
			End Get
		End Property
		
		Public Overridable Overloads Sub Fill(ByVal OrderNumber As String, ByVal OrderLineNumber As Decimal) _
			    Implements IUserDefinedGetLmsRelatedOrdersViewList.Fill
			' Earlier criteria are cleared first so that they are not combined with this order and
			' line.
			Filter.Reset()
			Filter.Add("OrderNumber", OrderNumber)
			' CStr formats with the current culture. A whole line number such as 3 gives "3"
			' everywhere, but 1.5 gives "1,5" where the comma is the decimal separator.
			Filter.Add("OrderLineNumber", CStr(OrderLineNumber))
			Fill()
		End Sub
		
		Public Overridable Overloads Function Add(ByVal Item as IUserDefinedGetLmsRelatedOrdersView) As Integer _
			    Implements IUserDefinedGetLmsRelatedOrdersViewList.Add
			
			MyBase.Add(Item)
			' The new item's index is taken as the last position, so adding to a list of two items
			' returns 2.
			Return Me.Count - 1
			
		End Function
		
		Public Overridable Function AddNew() As IUserDefinedGetLmsRelatedOrdersView _
			    Implements IUserDefinedGetLmsRelatedOrdersViewList.AddNew
			
			' Creates an item, appends it, and returns the item read back at the index that Add
			' returned.
			Return Me(Me.Add(CreateNew()))
			
		End Function
		
		Public Function CreateNew() As IUserDefinedGetLmsRelatedOrdersView _
			    Implements IUserDefinedGetLmsRelatedOrdersViewList.CreateNew
			
			' The new item is not in the list until it is passed to Add.
			Return CType(MyBase.BaseCreateNew(), IUserDefinedGetLmsRelatedOrdersView)
			
		End Function
		
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedGetLmsRelatedOrdersView) _
			    Implements IUserDefinedGetLmsRelatedOrdersViewList.Remove
			MyBase.Remove(Item)
			
		End Sub
		
		''' <summary>
		''' Column metadata for the view: property names, column names, types, captions, key
		''' positions and limits.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			
			' define the current schema version
			Dim oSchema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
			' The schema is named after the list interface, not after the concrete type.
			oSchema.Name = _ListInterface.FullName
			
			' define caption and table name from class definition
			
			oSchema.ItemCaption = "USR_Get_LMS_Related_Orders_VW"
			
			oSchema.TableName = "USR_Get_LMS_Related_Orders_VW"
			' The source is a database view rather than a table.
			oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.View
			
			' create and initialize a property info to hold metadata for the OrderNumber property
			' and add it to the info class schema
			
			Dim oOrderNumberPropertyInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oOrderNumberPropertyInfo
				.Name = "OrderNumber"
				.ColumnName = "ORDER_NO"
				.Type = GetType(System.String)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Order No"
				.Description = "Order No"
				.IsValueType = true
				.IsRequired = true
			  	.Unicode	= False
				' OrderNumber and OrderLineNumber sit at key positions 1 and 2 and form the key
				' that Fill filters on. The other columns use position 0.
				.KeyPosition = 1
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.MaxLength = 10
			End With
			oSchema.Add(oOrderNumberPropertyInfo)
			
			' create and initialize a property info to hold metadata for the OrderLineNumber property
			' and add it to the info class schema
			
			Dim oOrderLineNumberPropertyInfo As New CALNENIX.API.Core.DecimalValuePropertyInfo()
			With oOrderLineNumberPropertyInfo
				.Name = "OrderLineNumber"
				.ColumnName = "ORDER_LINE_NO"
				.Type = GetType(System.Decimal)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Order Line No"
				.Description = "Order Line No"
				.IsValueType = true
				.IsRequired = true
			  	.Unicode	= False
				.KeyPosition = 2
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.DefaultValue = 0
				' The range is eighteen nines on either side of zero, which Decimal can hold.
				.MinValue = -999999999999999999D
				.MaxValue = 999999999999999999D
			End With
			oSchema.Add(oOrderLineNumberPropertyInfo)
			
			' create and initialize a property info to hold metadata for the CycleBeginDate property
			' and add it to the info class schema
			
			Dim oCycleBeginDatePropertyInfo As New CALNENIX.API.Core.DateValuePropertyInfo()
			With oCycleBeginDatePropertyInfo
				.Name = "CycleBeginDate"
				.ColumnName = "CYCLE_BEGIN_DATE"
				.Type = GetType(System.DateTime)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Cycle Begin Date"
				.Description = "Cycle Begin Date"
				.IsValueType = true
				.IsRequired = false
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
			End With
			oSchema.Add(oCycleBeginDatePropertyInfo)
			
			' create and initialize a property info to hold metadata for the CycleEndDate property
			' and add it to the info class schema
			
			Dim oCycleEndDatePropertyInfo As New CALNENIX.API.Core.DateValuePropertyInfo()
			With oCycleEndDatePropertyInfo
				.Name = "CycleEndDate"
				.ColumnName = "CYCLE_END_DATE"
				.Type = GetType(System.DateTime)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Cycle End Date"
				.Description = "Cycle End Date"
				.IsValueType = true
				.IsRequired = false
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
			End With
			oSchema.Add(oCycleEndDatePropertyInfo)
			
			' create and initialize a property info to hold metadata for the GraceDate property
			' and add it to the info class schema
			
			Dim oGraceDatePropertyInfo As New CALNENIX.API.Core.DateValuePropertyInfo()
			With oGraceDatePropertyInfo
				.Name = "GraceDate"
				.ColumnName = "GRACE_DATE"
				.Type = GetType(System.DateTime)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Grace Date"
				.Description = "Grace Date"
				.IsValueType = true
				.IsRequired = false
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
			End With
			oSchema.Add(oGraceDatePropertyInfo)
			
			' create and initialize a property info to hold metadata for the OrderDate property
			' and add it to the info class schema
			
			Dim oOrderDatePropertyInfo As New CALNENIX.API.Core.DateValuePropertyInfo()
			With oOrderDatePropertyInfo
				.Name = "OrderDate"
				.ColumnName = "ORDER_DATE"
				.Type = GetType(System.DateTime)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Order Date"
				.Description = "Order Date"
				.IsValueType = true
				' OrderDate is required, unlike the cycle and grace dates above, which are not.
				.IsRequired = true
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
			End With
			oSchema.Add(oOrderDatePropertyInfo)
			
			' create and initialize a property info to hold metadata for the AttendanceFlag property
			' and add it to the info class schema
			
			Dim oAttendanceFlagPropertyInfo As New CALNENIX.API.Core.BooleanValuePropertyInfo()
			With oAttendanceFlagPropertyInfo
				.Name = "AttendanceFlag"
				.ColumnName = "ATTENDANCE_FLAG"
				.Type = GetType(System.Boolean)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Attendance Flag"
				.Description = "Attendance Flag"
				.IsValueType = true
				.IsRequired = false
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.DefaultValue = false
			End With
			oSchema.Add(oAttendanceFlagPropertyInfo)
			
			' create and initialize a property info to hold metadata for the ProductId property
			' and add it to the info class schema
			
			Dim oProductIdPropertyInfo As New CALNENIX.API.Core.LongValuePropertyInfo()
			With oProductIdPropertyInfo
				.Name = "ProductId"
				.ColumnName = "PRODUCT_ID"
				.Type = GetType(System.Int64)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Product Id"
				.Description = "Product Id"
				.IsValueType = true
				.IsRequired = true
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.DefaultValue = 0
				.MinValue = 0
				' The upper limit of twelve nines, 999999999999, is above Int32's 2147483647, so
				' the column needs Int64.
				.MaxValue = 999999999999
			End With
			oSchema.Add(oProductIdPropertyInfo)
			
			' create and initialize a property info to hold metadata for the ParentProduct property
			' and add it to the info class schema
			
			Dim oParentProductPropertyInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oParentProductPropertyInfo
				.Name = "ParentProduct"
				.ColumnName = "PARENT_PRODUCT"
				.Type = GetType(System.String)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Parent Product"
				.Description = "Parent Product"
				.IsValueType = true
				.IsRequired = true
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.MaxLength = 24
			End With
			oSchema.Add(oParentProductPropertyInfo)
			
			' create and initialize a property info to hold metadata for the ProductCode property
			' and add it to the info class schema
			
			Dim oProductCodePropertyInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oProductCodePropertyInfo
				.Name = "ProductCode"
				.ColumnName = "PRODUCT_CODE"
				.Type = GetType(System.String)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Product Code"
				.Description = "Product Code"
				.IsValueType = true
				.IsRequired = true
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.MaxLength = 24
			End With
			oSchema.Add(oProductCodePropertyInfo)
			
			' create and initialize a property info to hold metadata for the ShipMasterCustomerId property
			' and add it to the info class schema
			
			Dim oShipMasterCustomerIdPropertyInfo As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oShipMasterCustomerIdPropertyInfo
				.Name = "ShipMasterCustomerId"
				.ColumnName = "SHIP_MASTER_CUSTOMER_ID"
				.Type = GetType(System.String)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Ship Master Customer Id"
				.Description = "Ship Master Customer Id"
				.IsValueType = true
				.IsRequired = true
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.MaxLength = 12
			End With
			oSchema.Add(oShipMasterCustomerIdPropertyInfo)
			
			' create and initialize a property info to hold metadata for the ShipSubcustomerId property
			' and add it to the info class schema
			
			Dim oShipSubcustomerIdPropertyInfo As New CALNENIX.API.Core.IntegerValuePropertyInfo()
			With oShipSubcustomerIdPropertyInfo
				.Name = "ShipSubcustomerId"
				.ColumnName = "SHIP_SUB_CUSTOMER_ID"
				.Type = GetType(System.Int32)
				.PropertyType = PropertyTypeEnum.ValueProperty
				.Caption = "Ship Sub Customer Id"
				.Description = "Ship Sub Customer Id"
				.IsValueType = true
				.IsRequired = true
			  	.Unicode	= False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.DefaultValue = 0
				.MinValue = 0
				' Values run from 0 to 999, at most three digits.
				.MaxValue = 999
			End With
			oSchema.Add(oShipSubcustomerIdPropertyInfo)
			
			' save schema version 
			
			Schemas.Add(oSchema)
			
		End Sub
		
		''' <summary>
		''' Returns the descriptors of the item type mapped to IUserDefinedGetLmsRelatedOrdersView.
		''' A public static PropertyDescriptors method on that type, including an inherited one,
		''' takes precedence.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			
			Dim oObjectType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedGetLmsRelatedOrdersView))
			' GetMethod throws AmbiguousMatchException if more than one public static method with
			' this name is found.
			Dim oMethodInfo As Reflection.MethodInfo = oObjectType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
			If oMethodInfo Is Nothing Then
	            ' When there is no such method, this falls back to the descriptors that
	            ' TypeDescriptor reports for the type.
	            Return TypeDescriptor.GetProperties(oObjectType)
	         Else
	        	' The method is invoked with no target and no arguments, so it must be static and
	        	' parameterless.
	        	Return CType(oMethodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
	        End If
			
		End Function
		
		
	End Class

#End Region

End Namespace
