Option Strict Off
Option Explicit On 

Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Reflection
Imports CALNENIX.Shared
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations


Namespace UserDefinedInfo
''' <summary>
''' Collection of confirmation-text rows from table USR_MTG_PRODUCT_CONFIRM_TEXT. Each row is
''' identified by ProductId and StartDate together, as set by the key positions in InitializeSchema.
''' </summary>
<Serializable()> _
Public Class UserDefinedMeetingProductConfirmTextList
	Inherits BusinessObjectCollection
	Implements IUserDefinedMeetingProductConfirmTextList

	#Region " Constructors "
		
	''' <summary>
	''' Constructor 
	''' </summary>
	''' <remarks></remarks>
	Public Sub New()
		MyBase.New()
	End Sub
	
	''' <summary>
	''' Constructor - creates list with Org
	''' </summary>
	''' <param name="OrgId"></param>
	''' <param name="OrgUnitId"></param>
	''' <remarks></remarks>
	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub

	''' <summary>
	''' Constructor - creates a List with a name
	''' </summary>
	''' <param name="Name"></param>
	''' <param name="ParentObject"></param>
	''' <remarks></remarks>
	Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub
	
	''' <summary>
	''' Constructor - must be defined for serialization
	''' </summary>
	''' <param name="info"></param>
	''' <param name="context"></param>
	''' <remarks></remarks>
	Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
	End Sub
	
	#End Region
	
	#Region " Base Type Overrides "
		
	''' <summary>
	''' Initializes class
	''' </summary>
	''' <remarks></remarks>
	Protected Overrides Sub InitializeClass()
		
		' Init parent class
		If Name.Length = 0 Then
			' The default name is applied only when no name was passed in, so a name given through
			' the named constructor is kept.
			Name = "UserDefinedMeetingProductConfirmTextList"
		End If
		
		CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
		
		' Set List/Item Type
		_ListInterface = GetType(IUserDefinedMeetingProductConfirmTextList)
		' The concrete list and item types are looked up from their interfaces at run time instead
		' of being named here.
		_ListType = CALNENIX.Global.App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedMeetingProductConfirmText)
		_ItemType = CALNENIX.Global.App.GetAPITypeForInterface(_ItemInterface)
		
	End Sub
	
	''' <summary>
	''' Initializes collection schema
	''' </summary>
	''' <remarks></remarks>
	Protected Overrides Sub InitializeSchema()
		
		' Init Schema object
		Dim schema As ISchema = New Schema
		' The schema is named after the list interface's full name, not after the table.
		schema.Name = Me._ListInterface.FullName
		schema.ItemCaption = "Mtg Product Confirmation Text"
		schema.TableName = "USR_MTG_PRODUCT_CONFIRM_TEXT"
		schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
		
		' Long PropertyInfo template
		Dim aLongPropertyInfo As LongValuePropertyInfo
		
		' Date PropertyInfo template
		Dim aDatePropertyInfo As DateValuePropertyInfo
		
		' String PropertyInfo template
		Dim aStringPropertyInfo As StringValuePropertyInfo

		' User defined property settings
		
		' ProductId
		aLongPropertyInfo = New LongValuePropertyInfo
		With aLongPropertyInfo
			.Name = "ProductId"
			.ColumnName = "PRODUCT_ID"
			.Type = GetType(Long)
			.PropertyType = PropertyTypeEnum.UserDefinedProperty
			.Caption = "Product Id"
			.Description = "Product Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' KeyPosition 1 and 2 make ProductId then StartDate the composite key. Every other
			' column has 0 and is not part of the key. Fill(ProductId, StartDate) filters on
			' exactly these two.
			.KeyPosition = 1
			.AccessModifier = AccessModifiers.Friend
			.DefaultValue = 0
			.MinValue = 0
			' The allowed range is 0 to 999,999,999,999, which is twelve digits and fits in a
			' Long. ConcurrencyId uses the same range.
			.MaxValue = 999999999999
		End With
		schema.Add(aLongPropertyInfo)
		
		' StartDate
		aDatePropertyInfo = New DateValuePropertyInfo
		With aDatePropertyInfo
			.Name = "StartDate"
			.ColumnName = "START_DATE"
			.Type = GetType(Date)
			.PropertyType = PropertyTypeEnum.UserDefinedProperty
			.Caption = "Start Date"
			.Description = "Start Date"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 2
			.AccessModifier = AccessModifiers.Friend
		End With
		schema.Add(aDatePropertyInfo)
		
		' EndDate
		aDatePropertyInfo = New DateValuePropertyInfo
		With aDatePropertyInfo
			.Name = "EndDate"
			.ColumnName = "END_DATE"
			.Type = GetType(Date)
			.PropertyType = PropertyTypeEnum.UserDefinedProperty
			.Caption = "End Date"
			.Description = "End Date"
			.IsValueType = True
			' EndDate is optional, so a row can exist with only a start date.
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Friend
		End With
		schema.Add(aDatePropertyInfo)
		
		' ConfirmText
		aStringPropertyInfo = New StringValuePropertyInfo
		With aStringPropertyInfo
			.Name = "ConfirmText"
			.ColumnName = "CONFIRM_TEXT"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.UserDefinedProperty
			.Caption = "Confirm Text"
			.Description = "Confirm Text"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Friend
		End With
		schema.Add(aStringPropertyInfo)
		
    ' Common Code generated property settings
    
    ' AddedBy
    aStringPropertyInfo = New StringValuePropertyInfo
    With aStringPropertyInfo
    	.Name = "AddedBy"
    	.ColumnName = "ADDOPER"
    	.Type = GetType(String)
    	.PropertyType = PropertyTypeEnum.UserDefinedProperty
    	.Caption = "Added By"
    	.Description = "Added By"
    	.IsValueType = True
    	.IsRequired = True
    	.Unicode = False
    	.KeyPosition = 0
    	.AccessModifier = AccessModifiers.Friend
    	' Operator names are limited to 20 characters. ChangedBy uses the same limit.
    	.MaxLength = 20
    End With
    schema.Add(aStringPropertyInfo)
    
    ' AddedOn
    aDatePropertyInfo = New DateValuePropertyInfo
    With aDatePropertyInfo
    	.Name = "AddedOn"
    	.ColumnName = "ADDDATE"
    	.Type = GetType(Date)
    	.PropertyType = PropertyTypeEnum.UserDefinedProperty
    	.Caption = "Added On"
    	.Description = "Added On"
    	.IsValueType = True
    	.IsRequired = True
    	.Unicode = False
    	.KeyPosition = 0
    	.AccessModifier = AccessModifiers.Friend
    	' Now is read once, when this schema is built, so CreateNew sets AddedOn to the time
    	' each row is created.
    	.DefaultValue = Now
    End With
    schema.Add(aDatePropertyInfo)
    
    ' ChangedBy
    aStringPropertyInfo = New StringValuePropertyInfo
    With aStringPropertyInfo
    	.Name = "ChangedBy"
    	.ColumnName = "MODOPER"
    	.Type = GetType(String)
    	.PropertyType = PropertyTypeEnum.UserDefinedProperty
    	.Caption = "Modified By"
    	.Description = "Modified By"
    	.IsValueType = True
    	.IsRequired = False
    	.Unicode = False
    	.KeyPosition = 0
    	.AccessModifier = AccessModifiers.Friend
    	.MaxLength = 20
    End With
    schema.Add(aStringPropertyInfo)
    
    ' ChangedOn
    aDatePropertyInfo = New DateValuePropertyInfo
    With aDatePropertyInfo
    	.Name = "ChangedOn"
    	.ColumnName = "MODDATE"
    	.Type = GetType(Date)
    	.PropertyType = PropertyTypeEnum.UserDefinedProperty
    	.Caption = "Modified On"
    	.Description = "Modified On"
    	.IsValueType = True
    	.IsRequired = False
    	.Unicode = False
    	.KeyPosition = 0
    	.AccessModifier = AccessModifiers.Friend
    End With
    schema.Add(aDatePropertyInfo)
    
    ' ConcurrencyId
    aLongPropertyInfo = New LongValuePropertyInfo
    With aLongPropertyInfo
    	.Name = "ConcurrencyId"
    	.ColumnName = "CONCURRENCY_ID"
    	.Type = GetType(Long)
    	.PropertyType = PropertyTypeEnum.UserDefinedProperty
    	.Caption = "Concurrency Id"
    	.Description = "Concurrency Id"
    	.IsValueType = True
    	.IsRequired = True
    	.Unicode = False
    	.KeyPosition = 0
    	.AccessModifier = AccessModifiers.Friend
    	.DefaultValue = 0
    	.MinValue = 0
    	.MaxValue = 999999999999
    End With
    schema.Add(aLongPropertyInfo)

		' Add the schema
		Schemas.Add(schema)
		
	End Sub
	
	#End Region
	
	#Region " Custom Properties/Methods "

	''' <summary>
	''' Overloaded Property to access items by type without casting
	''' </summary>
	''' <param name="nIndex"></param>
	''' <value></value>
	''' <returns></returns>
	Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMeetingProductConfirmText Implements IUserDefinedMeetingProductConfirmTextList.Item
		Get
			'	Return the item object
			If nIndex >= 0 And nIndex < Items.Count Then
				' Both bounds are checked. With 3 items, index 3 or -1 returns Nothing instead of
				' throwing, so callers must test for Nothing.
				Return CType(MyBase.Item(nIndex), IUserDefinedMeetingProductConfirmText)
			Else
				Return Nothing
			End If
		End Get
	End Property

	''' <summary>
	''' Returns the property descriptors of the item type
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
		Dim descriptorsMethod As MethodInfo
		Dim apiType As Type = CALNENIX.Global.App.GetAPITypeForInterface(GetType(IUserDefinedMeetingProductConfirmText))
		' FlattenHierarchy lets a public shared PropertyDescriptors declared on a base type of the
		' item be found.
		descriptorsMethod = apiType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
		If descriptorsMethod Is Nothing Then
			' If the item type has no such method, its properties are described by TypeDescriptor
			' instead.
			Return TypeDescriptor.GetProperties(apiType)
		Else
			' The method is shared and takes no arguments, so it is invoked with no target and no
			' parameters.
			Return CType(descriptorsMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
		End If
	End Function

#Region "Fill Overloads"
	
	''' <summary>
	''' Fill collection method with ProductId,StartDate 
	''' </summary>
	''' <param name="ProductId"></param>
	''' <param name="StartDate"></param>
	''' <remarks></remarks>
	Public Overridable Overloads Sub Fill( _
	ByVal ProductId As Long, _
	ByVal StartDate As Date) Implements IUserDefinedMeetingProductConfirmTextList.Fill
		' Clearing first stops earlier criteria from being combined with this key.
		Filter.Reset()
		Filter.Add("ProductId", CStr(ProductId))
		' CStr formats the date in the current culture and leaves out the time part when it is
		' midnight.
		Filter.Add("StartDate", CStr(StartDate))
		Fill()
	End Sub
	
#End Region
	
	
	#End Region
	
	#Region " Interface Implementations "
	
	''' <summary>
	''' Adds an item object to the list
	''' </summary>
	''' <param name="Item">Item</param>
	''' <remarks></remarks>
	Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMeetingProductConfirmText) As Integer Implements IUserDefinedMeetingProductConfirmTextList.Add
		MyBase.Add(Item)
		' The result is taken as the new item's index. AddNew relies on it to read the item back.
		Return Me.Count - 1
	End Function

	''' <summary>
	''' Creates a new item object and adds it to the list
	''' </summary>
	''' <remarks></remarks>
	Public Overridable Overloads Function AddNew() As IUserDefinedMeetingProductConfirmText Implements IUserDefinedMeetingProductConfirmTextList.AddNew
		' The item is created, appended, then fetched back through the typed indexer so it is
		' returned as the interface.
		Return Me.Item(Add(CreateNew()))
	End Function

	''' <summary>
	''' CreateNew method for child rows.
	''' </summary>
	''' <remarks></remarks>
	Public Overloads Function CreateNew() As IUserDefinedMeetingProductConfirmText Implements IUserDefinedMeetingProductConfirmTextList.CreateNew
		Dim newItem As IUserDefinedMeetingProductConfirmText = CType(BaseCreateNew(), IUserDefinedMeetingProductConfirmText)
		newItem.AddedOn = Now
		Return newItem
	End Function

	''' <summary>
	''' Removes an Item Object from the list
	''' </summary>
	''' <param name="Item">Item</param>
	''' <remarks></remarks>
	Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMeetingProductConfirmText) Implements IUserDefinedMeetingProductConfirmTextList.Remove
		MyBase.Remove(Item)
	End Sub
	
	#End Region

End Class
End Namespace
