' Defines a collection of meeting missing-product records that hands out its items as
' IUserDefinedMeetingMissingProducts and maps them onto the USR_MTG_MISSING_PRODUCTS table.
' InitializeClass records the list and item interfaces and resolves their concrete types through
' [Global].App, and CreateNew depends on that item type through BaseCreateNew. InitializeSchema
' declares the columns, and each property info's Name is the same string the item class passes to
' Getter and setter. AddNew chains CreateNew, Add and the Item indexer, so a new record is
' stamped, appended and then fetched back by the index Add returns.
Imports System
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedMeetingMissingProductes 
	Inherits BusinessObjectCollection
	Implements IUserDefinedMeetingMissingProductes

#Region "Constructors"

	''' <summary>
	''' This class adds no constructor logic of its own; its setup lives in the InitializeClass and
	''' InitializeSchema overrides.
	''' </summary>
	Public Sub New()
		MyBase.new()
	End Sub

	Public Sub New(ByVal OrgId As String , ByVal OrgUnitId As String)
		MyBase.new(OrgId, OrgUnitId)
	End Sub

	Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
		MyBase.new(Name, ParentObject)
	End Sub

#End Region

#Region "Serialization Constructor"
	''' <summary>
	''' The (info, context) constructor lets the Serializable collection be rebuilt during
	''' deserialization, and it only hands off to the base.
	''' </summary>
	Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub
#End Region

#Region "IClassFactory Methods"
	Protected Overrides Sub InitializeClass()
		' A name that is already set is kept; only an empty name is replaced with the class name.
		If Me.Name.Length = 0 Then Me.Name = "UserDefinedMeetingMissingProductes"
		Me.CALNENIXNamespace = NamespaceEnum.User_UserDefinedInfo
		' Each interface is stored before it is passed to GetAPITypeForInterface, and _ItemType
		' becomes the concrete class behind IUserDefinedMeetingMissingProducts.
		_ListInterface = GetType(IUserDefinedMeetingMissingProductes)
		_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedMeetingMissingProducts)
		_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
	End Sub

#End Region 'IBusinessObjectClassFactory Methods

	Public Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMeetingMissingProducts Implements IUserDefinedMeetingMissingProductes.Item
		Get
			' An out-of-range index returns Nothing rather than throwing. With three items, -1 and
			' 3 both give Nothing, while 0 to 2 return the cast item. And evaluates both
			' comparisons, which does no harm here.
			If nIndex >= 0 And nIndex < Items.Count Then
				Return CType(MyBase.Item(nIndex), IUserDefinedMeetingMissingProducts)
			Else
				Return Nothing
			End If
		End Get
	End Property

	Public Overridable Function Add(ByVal Item As IUserDefinedMeetingMissingProducts) As Integer Implements IUserDefinedMeetingMissingProductes.Add
		MyBase.add(Item)
		' The returned index assumes the base add appends. Adding to a two-item collection makes
		' Count 3, so the method returns 2, and AddNew uses that index to read the item back.
		Return Count - 1 'Always Return insert on end of collection
	End Function

	Public Overridable Function AddNew() As IUserDefinedMeetingMissingProducts Implements IUserDefinedMeetingMissingProductes.AddNew
		' This calls the class's own Add, because VB names ignore case. A subclass override of Add
		' therefore also governs AddNew. The steps run as create and stamp, then append, then look
		' up by index.
		Return Item(add(CreateNew()))
	End Function

	Public Function CreateNew() As IUserDefinedMeetingMissingProducts Implements IUserDefinedMeetingMissingProductes.CreateNew
		Dim objItem As IUserDefinedMeetingMissingProducts = CType(MyBase.BaseCreateNew(), IUserDefinedMeetingMissingProducts)
		' The clock is read on every CreateNew call, so each item gets its own creation time
		' instead of the schema default.
		objItem.AddedOn = DateTime.Now
		Return objItem
	End Function


	Public Overridable Sub Remove(ByVal Item As IUserDefinedMeetingMissingProducts) Implements IUserDefinedMeetingMissingProductes.Remove
		MyBase.remove(Item)
	End Sub

#Region "Schema Definition"

	Protected Overrides Sub InitializeSchema()

		Dim objSchema As ISchema = New Schema
		' The schema is named after the list interface's full name, so _ListInterface must already
		' be set by InitializeClass.
		objSchema.Name = _ListInterface.FullName()
		objSchema.ItemCaption = "Meeting Missing Products"
		objSchema.TableName = "USR_MTG_MISSING_PRODUCTS"
		'could be either a table or a view but is unlikely that a view would be used to populate a collection
		objSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

		' One variable per property-info kind is reused. Each block assigns a fresh New instance
		' before its With, so infos already added to the schema are not changed by later blocks.
		Dim propIntegerValue As IntegerValuePropertyInfo
		Dim propStringValue As StringValuePropertyInfo
		Dim propLongValue As LongValuePropertyInfo
		Dim propDateValue As DateValuePropertyInfo


		'***	Value Property Info - PgmId
		propIntegerValue = New IntegerValuePropertyInfo
		With propIntegerValue
			.Name = "PgmId"
			.ColumnName = "PGM_ID"
			.Type = GetType(Integer)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Pgm Id"
			.Description = "Pgm Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			' Every column has KeyPosition 0 and is a private data property. The integer IDs
			' accept -999999999 to 999999999, which stays inside the Integer range.
			.MinValue = - 999999999
			.MaxValue = 999999999

		End With
		objSchema.Add(propIntegerValue) 'propPgmId

		'***	Value Property Info - ClassId
		propIntegerValue = New IntegerValuePropertyInfo
		With propIntegerValue
			.Name = "ClassId"
			.ColumnName = "CLASS_ID"
			.Type = GetType(Integer)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Class Id"
			.Description = "Class Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MinValue = - 999999999
			.MaxValue = 999999999

		End With
		objSchema.Add(propIntegerValue) 'propClassId

		'***	Value Property Info - SchedId
		propIntegerValue = New IntegerValuePropertyInfo
		With propIntegerValue
			.Name = "SchedId"
			.ColumnName = "SCHED_ID"
			.Type = GetType(Integer)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Sched Id"
			.Description = "Sched Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MinValue = - 999999999
			.MaxValue = 999999999

		End With
		objSchema.Add(propIntegerValue) 'propSchedId

		'***	Value Property Info - LocMasterCustomerId
		propStringValue = New StringValuePropertyInfo
		With propStringValue
			.Name = "LocMasterCustomerId"
			.ColumnName = "LOC_MASTER_CUSTOMER_ID"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Loc Master Customer Id"
			.Description = "Loc Master Customer Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			' LocMasterCustomerId holds at most 12 characters, ClassName at most 255, and AddedBy
			' and ChangedBy at most 20.
			.MaxLength = 12

		End With
		objSchema.Add(propStringValue) 'propLocMasterCustomerId

		'***	Value Property Info - LocSubcustomerId
		propIntegerValue = New IntegerValuePropertyInfo
		With propIntegerValue
			.Name = "LocSubcustomerId"
			' The column is named LOC_SUB_CUSTOMER_ID while the property is LocSubcustomerId. The
			' item reads and writes through the property Name, not the column.
			.ColumnName = "LOC_SUB_CUSTOMER_ID"
			.Type = GetType(Integer)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Loc Sub Customer Id"
			.Description = "Loc Sub Customer Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			' Unlike the other IDs, this one defaults to 0 and is limited to 0 through 999.
			.DefaultValue = 0
			.minValue = 0
			.maxValue = 999

		End With
		objSchema.Add(propIntegerValue) 'propLocSubcustomerId

		'***	Value Property Info - ClassName
		propStringValue = New StringValuePropertyInfo
		With propStringValue
			.Name = "ClassName"
			.ColumnName = "CLASS_NAME"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Class Name"
			.Description = "Class Name"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 255

		End With
		objSchema.Add(propStringValue) 'propClassName

		'***	Value Property Info - StartDate
		propDateValue = New DateValuePropertyInfo
		With propDateValue
			.Name = "StartDate"
			.ColumnName = "START_DATE"
			.Type = GetType(Date)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Start Date"
			.Description = "Start Date"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private

		End With
		objSchema.Add(propDateValue) 'propStartDate

		'***	Value Property Info - EndDate
		propDateValue = New DateValuePropertyInfo
		With propDateValue
			.Name = "EndDate"
			.ColumnName = "END_DATE"
			.Type = GetType(Date)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "End Date"
			.Description = "End Date"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private

		End With
		objSchema.Add(propDateValue) 'propEndDate

		'***	Value Property Info - AddedBy
		propStringValue = New StringValuePropertyInfo
		With propStringValue
			.Name = "AddedBy"
			.ColumnName = "ADDOPER"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Added By"
			.Description = "Added By"
			.IsValueType = True
			' AddedBy, AddedOn and ConcurrencyId are the only columns marked IsRequired.
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 20

		End With
		objSchema.Add(propStringValue) 'propAddedBy

		'***	Value Property Info - AddedOn
		propDateValue = New DateValuePropertyInfo
		With propDateValue
			.Name = "AddedOn"
			.ColumnName = "ADDDATE"
			.Type = GetType(Date)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Added On"
			.Description = "Added On"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			' DateTime.Now is read once, when this line runs, so CreateNew sets AddedOn to the
			' time each record is created.
			.DefaultValue = DateTime.Now

		End With
		objSchema.Add(propDateValue) 'propAddedOn

		'***	Value Property Info - ChangedBy
		propStringValue = New StringValuePropertyInfo
		With propStringValue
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
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 20

		End With
		objSchema.Add(propStringValue) 'propChangedBy

		'***	Value Property Info - ChangedOn
		propDateValue = New DateValuePropertyInfo
		With propDateValue
			.Name = "ChangedOn"
			.ColumnName = "MODDATE"
			.Type = GetType(Date)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Modified On"
			.Description = "Modified On"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private

		End With
		objSchema.Add(propDateValue) 'propChangedOn

		'***	Value Property Info - ConcurrencyId
		propLongValue = New LongValuePropertyInfo
		With propLongValue
			.Name = "ConcurrencyId"
			.ColumnName = "CONCURRENCY_ID"
			' ConcurrencyId needs Long because its maximum, 999999999999, is beyond Integer's
			' 2147483647. It starts at 0 and cannot go negative.
			.Type = GetType(Long)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Concurrency Id"
			.Description = "Concurrency Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.DefaultValue = 0
			.minValue = 0
			.maxValue = 999999999999

		End With
		objSchema.Add(propLongValue) 'propConcurrencyId


		' The schema is registered only after all thirteen property infos have been added to it.
		Schemas.Add(objSchema)

	End Sub

#End Region 'Schema Definition

#Region "Miscellaneous Interface Members"

	Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
		' Make sure an object of the type we are interested in is registered with the Application Object such that App.GetAPITypeForInterface() works properly
		Dim objType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMeetingMissingProducts))
		' FlattenHierarchy lets the lookup also find a public Shared PropertyDescriptors declared
		' on a base class of the item type.
		Dim mi As System.Reflection.MethodInfo = objType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
		If mi Is Nothing Then
			' If no such method exists, the descriptors come from the item type's properties
			' through TypeDescriptor.
			Return System.ComponentModel.TypeDescriptor.GetProperties(objType)
		Else
			' A Shared method needs no instance, so Invoke gets Nothing for both the target and
			' the arguments.
			Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
		End If
	End Function

#End Region
End Class
End Namespace
