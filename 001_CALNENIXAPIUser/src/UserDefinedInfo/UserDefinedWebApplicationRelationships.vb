' Defines the typed collection for web application relationship records and the schema that maps
' them to the USR_WEB_APP_RELATIONSHIP table. InitializeClass records the list and item interfaces
' and resolves their concrete types through App. InitializeSchema reads _ListInterface, so it
' depends on InitializeClass having run first. Items are created through CreateNew, which stamps
' AddedOn, and the collection is loaded by filtering on RelationshipCode. The shared
' PropertyDescriptors lets callers get item property metadata without holding an instance.
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core
Imports System.Runtime.Serialization

Namespace UserDefinedInfo

<Serializable()> _
Public Class UserDefinedWebApplicationRelationships
	Inherits BusinessObjectCollection
	Implements IUserDefinedWebApplicationRelationships

#Region "Constructors"
	Public Sub New()
		MyBase.new()
	End Sub

	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub

	Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub

	Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub

#End Region

	Protected Overrides Sub InitializeClass()
		' A name already supplied through the (Name, ParentObject) constructor is kept; only an
		' empty name gets the default.
		If Name.Length = 0 Then
			Name = "UserDefinedWebApplicationRelationships"
		End If
		CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
		_ListInterface = GetType(IUserDefinedWebApplicationRelationships)
		' The concrete list and item types are looked up at run time from the interfaces, not
		' fixed here.
		_ListType = App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedWebApplicationRelationship)
		_ItemType = App.GetAPITypeForInterface(_ItemInterface)
	End Sub

	Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationRelationship Implements IUserDefinedWebApplicationRelationships.Item
		Get
			' An out-of-range index returns Nothing instead of throwing. For example, with 3
			' items, indexes 3 and -1 both give Nothing.
			If nIndex >= 0 And nIndex < Items.Count Then
				Return CType(MyBase.Item(nIndex), IUserDefinedWebApplicationRelationship)
			Else
				Return Nothing
			End If
		End Get
	End Property

	Public Overridable Overloads Sub Fill(ByVal RelationshipCode As System.String) Implements IUserDefinedWebApplicationRelationships.Fill
		' Resetting first discards any earlier filter criteria, so only the given code limits the
		' base Fill that follows.
		Me.Filter.Reset()
		Me.Filter.Add("RelationshipCode", RelationshipCode)
		Me.Fill()
	End Sub
	Public Overridable Function Add(ByVal Item As IUserDefinedWebApplicationRelationship) As Integer Implements IUserDefinedWebApplicationRelationships.Add
		MyBase.Add(Item)
		' The returned index assumes the base Add appends at the end. With 2 items already
		' present, the new item is at index 2.
		Return Me.Count - 1
	End Function


	Public Overridable Function AddNew() As IUserDefinedWebApplicationRelationship Implements IUserDefinedWebApplicationRelationships.AddNew
		' Creates the item, appends it, then reads it back by the index that Add returned.
		Return Me(Me.Add(CreateNew()))
	End Function

	Public Shadows Function CreateNew() As IUserDefinedWebApplicationRelationship Implements IUserDefinedWebApplicationRelationships.CreateNew
		Dim oItem As IUserDefinedWebApplicationRelationship = CType(MyBase.BaseCreateNew(), IUserDefinedWebApplicationRelationship)
		' The schema default for AddedOn is captured once, when InitializeSchema runs. Stamping
		' the time here gives each new item its own creation time.
		oItem.AddedOn = System.DateTime.Now
		Return oItem
	End Function

	Public Overridable Sub Remove(ByVal Item As IUserDefinedWebApplicationRelationship) Implements IUserDefinedWebApplicationRelationships.Remove
		MyBase.Remove(Item)
	End Sub

	Protected Overrides Sub InitializeSchema()
		Dim oSchema As ISchema = New Schema
		oSchema.Name = _ListInterface.FullName
		oSchema.ItemCaption = "Web App Relationship"
		oSchema.TableName = "USR_WEB_APP_RELATIONSHIP"
		oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table


		Dim oProp As StringValuePropertyInfo = New StringValuePropertyInfo
		With oProp
			.Name = "RelationshipCode"
			.ColumnName = "RELATIONSHIP_CODE"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.Data
			.Caption = "Relationship Code"
			.Description = "Relationship Code"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' KeyPosition 1 makes RelationshipCode the only key part. All other properties use 0.
			.KeyPosition = 1
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 24
		End With
		oSchema.Add(oProp)

		oProp = New StringValuePropertyInfo
		With oProp
			.Name = "Description"
			.ColumnName = "DESCR"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.Data
			.Caption = "Descr"
			.Description = "Descr"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 50
		End With
		oSchema.Add(oProp)

		Dim oBoolProp As BooleanValuePropertyInfo = New BooleanValuePropertyInfo
		With oBoolProp
			.Name = "Required"
			.ColumnName = "REQUIRED"
			.Type = GetType(System.Boolean)
			.PropertyType = PropertyTypeEnum.Data
			.Caption = "Required"
			.Description = "Required"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			' Sets False as the default Required value for records that do not set it.
			.DefaultValue = False
		End With
		oSchema.Add(oBoolProp)

		Dim oIntProp As IntegerValuePropertyInfo = New IntegerValuePropertyInfo
		With oIntProp
			.Name = "SortOrder"
			.ColumnName = "SORT_ORDER"
			.Type = GetType(System.Int32)
			.PropertyType = PropertyTypeEnum.Data
			.Caption = "Sort Order"
			.Description = "Sort Order"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			' SortOrder accepts values from -999999999 through 999999999.
			.MinValue = -999999999
			.MaxValue = 999999999
		End With
		oSchema.Add(oIntProp)

		oProp = New StringValuePropertyInfo
		With oProp
			.Name = "AddedBy"
			.ColumnName = "ADDOPER"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.Data
			.Caption = "Added By"
			.Description = "Added By"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 20
		End With
		oSchema.Add(oProp)

		Dim oDateProp As DateValuePropertyInfo = New DateValuePropertyInfo
		With oDateProp
			.Name = "AddedOn"
			.ColumnName = "ADDDATE"
			.Type = GetType(System.DateTime)
			.PropertyType = PropertyTypeEnum.Data
			.Caption = "Added On"
			.Description = "Added On"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			' DateTime.Now is evaluated when this line runs, so this default is the time the
			' schema was built, not the time a row is created.
			.DefaultValue = System.DateTime.Now
		End With
		oSchema.Add(oDateProp)

		oProp = New StringValuePropertyInfo
		With oProp
			.Name = "ChangedBy"
			.ColumnName = "MODOPER"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.Data
			.Caption = "Modified By"
			.Description = "Modified By"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			.MaxLength = 20
		End With
		oSchema.Add(oProp)

		oDateProp = New DateValuePropertyInfo
		With oDateProp
			.Name = "ChangedOn"
			.ColumnName = "MODDATE"
			.Type = GetType(System.DateTime)
			.PropertyType = PropertyTypeEnum.Data
			.Caption = "Modified On"
			.Description = "Modified On"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
		End With
		oSchema.Add(oDateProp)

		Dim oLongProp As LongValuePropertyInfo = New LongValuePropertyInfo
		With oLongProp
			.Name = "ConcurrencyId"
			.ColumnName = "CONCURRENCY_ID"
			.Type = GetType(System.Int64)
			.PropertyType = PropertyTypeEnum.Data
			.Caption = "Concurrency Id"
			.Description = "Concurrency Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Private
			' New rows start with a ConcurrencyId of 0. The range 0 through 999999999999 needs a
			' Long, which an Int32 cannot hold.
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999999999999
		End With
		oSchema.Add(oLongProp)

		' The schema only takes effect once it is registered in Schemas.
		Schemas.Add(oSchema)
	End Sub

	Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
		Dim oType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedWebApplicationRelationship))
		' FlattenHierarchy also finds a public shared PropertyDescriptors method inherited by the
		' concrete item type.
		Dim oMethod As System.Reflection.MethodInfo = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
		If oMethod Is Nothing Then
			' If the item type has no such method, falls back to the standard component-model
			' properties of that type.
			Return System.ComponentModel.TypeDescriptor.GetProperties(oType)
		Else
			' Invokes the shared method with no target and no arguments.
			Return CType(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
		End If
	End Function

End Class ' UserDefinedWebApplicationRelationships
End Namespace
