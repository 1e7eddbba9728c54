' Defines a persisted collection of project type records and the record class it holds.
' InitializeClass registers the list and item interfaces and resolves their concrete types.
' InitializeSchema then describes each column, the single key, defaults, ranges and three owned
' child lists, and registers that schema with the collection. New records come from CreateNew,
' which stamps AddedOn, and AddNew appends one and reads it back by index. Each record property
' reads and writes through the base Getter and Setter by the schema property name, so a name in
' the schema and in the matching property must agree exactly.
Imports System.ComponentModel

Namespace UserDefinedInfo

	''' <summary>
	''' Collection of project type records, mapped to USR_MELSALIN_PROJECT_TYPE by the schema built in
	''' InitializeSchema.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMelsalinProjectTypes
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinProjectTypes

		''' <summary>
		''' An index outside 0 to Items.Count - 1 returns Nothing instead of throwing; with three
		''' items, both -1 and 3 yield Nothing.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectType Implements UserDefinedInfo.IUserDefinedMelsalinProjectTypes.Item
			Get
				If (nIndex >= 0 And nIndex < Items.Count) Then
					' The stored item is cast to the item interface, so every element added to
					' this collection must implement it.
					Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinProjectType)
				End If
				Return Nothing
			End Get
		End Property

#Region " Constructors "
		''' <summary>
		''' The parameterless constructor defers entirely to the base collection.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Passes the organisation and organisation unit ids straight to the base collection.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' Creates the collection under a named parent business object.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		''' <summary>
		''' Deserialization constructor that the Serializable attribute needs; all state is restored
		''' by the base collection.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
#End Region

		''' <summary>
		''' A name that is already set is kept, and only an empty one is replaced by the class name.
		''' _ListInterface is assigned before the concrete list type is resolved from it, and
		''' InitializeSchema reads _ListInterface.FullName, so it must be set here first.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If (Me.Name.Length = 0) Then
				Me.Name = "UserDefinedMelsalinProjectTypes"
			End If
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.CalnenixUser
			_ListInterface = GetType(IUserDefinedMelsalinProjectTypes)
			' The concrete list and item types come from the application's interface-to-type
			' lookup and are not fixed to the classes in this file.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedMelsalinProjectType)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		''' <summary>
		''' Reset clears any earlier criteria, so the load uses only this id. The id is passed as
		''' text, so Fill(42) adds ProjectTypeId = "42" before calling the parameterless base Fill.
		''' ProjectTypeId is the schema's only key column.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal ProjectTypeId As Int64) Implements UserDefinedInfo.IUserDefinedMelsalinProjectTypes.Fill
			Filter.Reset()
			Filter.Add("ProjectTypeId", CStr(ProjectTypeId))
			Fill()
		End Sub

		''' <summary>
		''' The cast throws InvalidCastException if the item does not also implement
		''' IBusinessObject. The index returned is Count - 1, the last position, and AddNew uses it
		''' to read the item back. With two items already present, it returns 2.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectType) As Integer Implements UserDefinedInfo.IUserDefinedMelsalinProjectTypes.Add
			MyBase.Add(CType(Item, Core.IBusinessObject))
			Return Count - 1
		End Function

		''' <summary>
		''' The new item goes through CreateNew, so it has AddedOn set before it is appended.
		''' </summary>
		Public Overridable Function AddNew() As IUserDefinedMelsalinProjectType Implements UserDefinedInfo.IUserDefinedMelsalinProjectTypes.AddNew
			Dim lNewIndex As Integer
			lNewIndex = Add(CreateNew())
			Return Me(lNewIndex)
		End Function

		''' <summary>
		''' The item is built but not added to this collection; a caller that wants it listed must
		''' pass it to Add, as AddNew does. AddedOn is set to the current local time, which replaces
		''' the schema default.
		''' </summary>
		Public Function CreateNew() As UserDefinedInfo.IUserDefinedMelsalinProjectType Implements UserDefinedInfo.IUserDefinedMelsalinProjectTypes.CreateNew
			Dim oItem As UserDefinedInfo.IUserDefinedMelsalinProjectType = CType(BaseCreateNew(), IUserDefinedMelsalinProjectType)
			oItem.AddedOn = System.DateTime.Now
			Return oItem
		End Function

		''' <summary>
		''' Like Add, this casts to IBusinessObject and throws on an object that does not implement
		''' it.
		''' </summary>
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinProjectType) Implements UserDefinedInfo.IUserDefinedMelsalinProjectTypes.Remove
			MyBase.Remove(CType(Item, Core.IBusinessObject))
		End Sub

		''' <summary>
		''' Builds one schema named after the list interface and maps it to a table. The schema is
		''' added to Schemas only at the end, after every property has been described.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim oSchema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema

			oSchema.Name = Me._ListInterface.FullName
			oSchema.ItemCaption = "Project Type"
			oSchema.TableName = "USR_MELSALIN_PROJECT_TYPE"
			oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

			' Properties enter the schema in the order of the oSchema.Add calls, not in the order
			' of these variable names, so StbAccount (p9) comes before StbAccountDescription (p8).
			Dim p As CALNENIX.API.Core.LongValuePropertyInfo
			Dim p0 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim p1 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim p2 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim p4 As CALNENIX.API.Core.DateValuePropertyInfo
			Dim p5 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim p6 As CALNENIX.API.Core.DateValuePropertyInfo
			Dim p7 As CALNENIX.API.Core.LongValuePropertyInfo
			Dim p8 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim p9 As CALNENIX.API.Core.StringValuePropertyInfo
			Dim p10 As CALNENIX.API.Core.BooleanValuePropertyInfo
			Dim pUserDefinedMelsalinProjectTypeProducts As CALNENIX.API.Core.ListPropertyInfo
			Dim pUserDefinedMelsalinProjectTypeRoles As CALNENIX.API.Core.ListPropertyInfo
			Dim pUserDefinedMelsalinProjectTypeServices As CALNENIX.API.Core.ListPropertyInfo

			' ProjectTypeId is the only property with a nonzero KeyPosition, which makes it the
			' sole key. It is auto-numbered, starts at 0 until a number is assigned, and may range
			' from 0 to 999999999999.
			p = New CALNENIX.API.Core.LongValuePropertyInfo
			With p
				.Name = "ProjectTypeId"
				.ColumnName = "PROJECT_TYPE_ID"
				.Type = GetType(Int64)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Project Type Id"
				.Description = "Project Type Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(p)

			' The type code is required and limited to 24 non-Unicode characters.
			p0 = New CALNENIX.API.Core.StringValuePropertyInfo
			With p0
				.Name = "ProjectTypeCode"
				.ColumnName = "PROJECT_TYPE_CODE"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Type Code"
				.Description = "Type Code"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				.MaxLength = 24
			End With
			oSchema.Add(p0)

			' The description is required and limited to 255 characters.
			p1 = New CALNENIX.API.Core.StringValuePropertyInfo
			With p1
				.Name = "ProjectTypeDescription"
				.ColumnName = "PROJECT_TYPE_DESCRIPTION"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Type Description"
				.Description = "Type Description"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				.MaxLength = 255
			End With
			oSchema.Add(p1)

			' AddedBy is required, but CreateNew does not set it, so it must be given a value some
			' other way.
			p2 = New CALNENIX.API.Core.StringValuePropertyInfo
			With p2
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				.MaxLength = 20
			End With
			oSchema.Add(p2)

			p4 = New CALNENIX.API.Core.DateValuePropertyInfo
			With p4
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				' DateTime.Now is read once, when the schema is built, so CreateNew sets AddedOn
				' to the time each record is created.
				.DefaultValue = System.DateTime.Now
			End With
			oSchema.Add(p4)

			' ChangedBy and ChangedOn are optional and have no default, so a new record leaves
			' both unset.
			p5 = New CALNENIX.API.Core.StringValuePropertyInfo
			With p5
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				.MaxLength = 20
			End With
			oSchema.Add(p5)

			p6 = New CALNENIX.API.Core.DateValuePropertyInfo
			With p6
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
			End With
			oSchema.Add(p6)

			' ConcurrencyId is required, starts at 0 and shares the key's range of 0 to
			' 999999999999.
			p7 = New CALNENIX.API.Core.LongValuePropertyInfo
			With p7
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Int64)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(p7)

			' The account and its description are both optional, with limits of 32 and 50
			' characters.
			p9 = New CALNENIX.API.Core.StringValuePropertyInfo
			With p9
				.Name = "StbAccount"
				.ColumnName = "STB_ACCOUNT"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Staff Billing Account"
				.Description = "Staff Billing Account"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				.MaxLength = 32
			End With
			oSchema.Add(p9)

			p8 = New CALNENIX.API.Core.StringValuePropertyInfo
			With p8
				.Name = "StbAccountDescription"
				.ColumnName = "STB_ACCOUNT_DESCR"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Staff Billing Account Descr"
				.Description = "Staff Billing Account Descr"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				.MaxLength = 50
			End With
			oSchema.Add(p8)

			' The office department flag is optional and defaults to False.
			p10 = New CALNENIX.API.Core.BooleanValuePropertyInfo
			With p10
				.Name = "StbOfficeDeptFlag"
				.ColumnName = "STB_OFFICE_DEPT_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.LocalProperty
				.Caption = "Staff Billing Office Dept Flag"
				.Description = "Staff Billing Office Dept Flag"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
				.DefaultValue = False
			End With
			oSchema.Add(p10)

			' A child list has no ColumnName because it is not stored in this table. Its
			' OwnerChild relationship pairs this record's ProjectTypeId with the child's
			' ProjectTypeId, and the value is propagated from parent to child. MinOccurs and
			' MaxOccurs are both 0.
			pUserDefinedMelsalinProjectTypeProducts = New CALNENIX.API.Core.ListPropertyInfo
			With pUserDefinedMelsalinProjectTypeProducts
				.Name = "UserDefinedMelsalinProjectTypeProducts"
				.Type = GetType(UserDefinedInfo.IUserDefinedMelsalinProjectTypeProducts)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ChildList
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(UserDefinedInfo.IUserDefinedMelsalinProjectTypeProducts)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("ProjectTypeId", "ProjectTypeId", True, CALNENIX.Enumerations.ValuePropogationFlags.ParentToChild))
				.Relationship.RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OwnerChild
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
			End With
			oSchema.Add(pUserDefinedMelsalinProjectTypeProducts)

			' The roles list uses the same owner-child pairing on ProjectTypeId as the products
			' list.
			pUserDefinedMelsalinProjectTypeRoles = New CALNENIX.API.Core.ListPropertyInfo
			With pUserDefinedMelsalinProjectTypeRoles
				.Name = "UserDefinedMelsalinProjectTypeRoles"
				.Type = GetType(UserDefinedInfo.IUserDefinedMelsalinProjectTypeRoles)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ChildList
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(UserDefinedInfo.IUserDefinedMelsalinProjectTypeRoles)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("ProjectTypeId", "ProjectTypeId", True, CALNENIX.Enumerations.ValuePropogationFlags.ParentToChild))
				.Relationship.RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OwnerChild
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
			End With
			oSchema.Add(pUserDefinedMelsalinProjectTypeRoles)

			' The services list uses the same owner-child pairing on ProjectTypeId as the other
			' two child lists.
			pUserDefinedMelsalinProjectTypeServices = New CALNENIX.API.Core.ListPropertyInfo
			With pUserDefinedMelsalinProjectTypeServices
				.Name = "UserDefinedMelsalinProjectTypeServices"
				.Type = GetType(UserDefinedInfo.IUserDefinedMelsalinProjectTypeServices)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ChildList
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(UserDefinedInfo.IUserDefinedMelsalinProjectTypeServices)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("ProjectTypeId", "ProjectTypeId", True, CALNENIX.Enumerations.ValuePropogationFlags.ParentToChild))
				.Relationship.RelationshipType = CALNENIX.Enumerations.RelationshipTypeEnum.OwnerChild
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.AmPrivate
			End With
			oSchema.Add(pUserDefinedMelsalinProjectTypeServices)

			' The schema is registered only here, so a collection never holds a partly built
			' schema from this method.
			Schemas.Add(oSchema)
		End Sub

		''' <summary>
		''' Resolves the concrete item type and looks for a public static PropertyDescriptors method
		''' on it, inherited ones included. If one exists, it is invoked with no arguments and its
		''' result is cast to a PropertyDescriptorCollection. If none exists, the descriptors come
		''' from TypeDescriptor.GetProperties on that type.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim pObjectType As Type = [Global].App.GetAPITypeForInterface(GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinProjectType))
			Dim mi As System.Reflection.MethodInfo

			mi = (pObjectType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy))
			If mi Is Nothing Then
				Return TypeDescriptor.GetProperties(pObjectType)
			Else
				Return CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function
	End Class

	''' <summary>
	''' Record type whose scalar properties all store values in the base object by schema property
	''' name. Its three child lists are read-only and are reached through the same Getter.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMelsalinProjectType
		Inherits CALNENIX.API.Core.BusinessObject
		Implements CALNENIX.API.User.UserDefinedInfo.IUserDefinedMelsalinProjectType

		''' <summary>
		''' The key is auto-numbered in the schema, yet this setter still lets callers write it
		''' through Setter.
		''' </summary>
		Public Overridable Property ProjectTypeId() As Int64 Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.ProjectTypeId
			Get
				Return Getter("ProjectTypeId")
			End Get
			Set(ByVal Value As Int64)
				Setter("ProjectTypeId", Value)
			End Set
		End Property

		Public Overridable Property ProjectTypeCode() As String Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.ProjectTypeCode
			Get
				Return Getter("ProjectTypeCode")
			End Get
			Set(ByVal Value As String)
				Setter("ProjectTypeCode", Value)
			End Set
		End Property

		Public Overridable Property ProjectTypeDescription() As String Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.ProjectTypeDescription
			Get
				Return Getter("ProjectTypeDescription")
			End Get
			Set(ByVal Value As String)
				Setter("ProjectTypeDescription", Value)
			End Set
		End Property

		Public Overridable Property AddedBy() As String Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.AddedBy
			Get
				Return Getter("AddedBy")
			End Get
			Set(ByVal Value As String)
				Setter("AddedBy", Value)
			End Set
		End Property

		''' <summary>
		''' CreateNew sets this property when a record is made through the collection.
		''' </summary>
		Public Overridable Property AddedOn() As DateTime Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.AddedOn
			Get
				Return Getter("AddedOn")
			End Get
			Set(ByVal Value As DateTime)
				Setter("AddedOn", Value)
			End Set
		End Property

		Public Overridable Property ChangedBy() As String Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.ChangedBy
			Get
				Return Getter("ChangedBy")
			End Get
			Set(ByVal Value As String)
				Setter("ChangedBy", Value)
			End Set
		End Property

		Public Overridable Property ChangedOn() As DateTime Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.ChangedOn
			Get
				Return Getter("ChangedOn")
			End Get
			Set(ByVal Value As DateTime)
				Setter("ChangedOn", Value)
			End Set
		End Property

		''' <summary>
		''' ConcurrencyId is stored like any other column here; nothing in this class changes it.
		''' </summary>
		Public Overridable Property ConcurrencyId() As Int64 Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.ConcurrencyId
			Get
				Return Getter("ConcurrencyId")
			End Get
			Set(ByVal Value As Int64)
				Setter("ConcurrencyId", Value)
			End Set
		End Property

		Public Overridable Property StbAccount() As String Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.StbAccount
			Get
				Return Getter("StbAccount")
			End Get
			Set(ByVal Value As String)
				Setter("StbAccount", Value)
			End Set
		End Property

		Public Overridable Property StbAccountDescription() As String Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.StbAccountDescription
			Get
				Return Getter("StbAccountDescription")
			End Get
			Set(ByVal Value As String)
				Setter("StbAccountDescription", Value)
			End Set
		End Property

		Public Overridable Property StbOfficeDeptFlag() As Boolean Implements UserDefinedInfo.IUserDefinedMelsalinProjectType.StbOfficeDeptFlag
			Get
				Return Getter("StbOfficeDeptFlag")
			End Get
			Set(ByVal Value As Boolean)
				Setter("StbOfficeDeptFlag", Value)
			End Set
		End Property

		''' <summary>
		''' Bindable(True) marks the list for data binding. These three properties have no
		''' Implements clause, so code that holds only the item interface cannot reach them and must
		''' use this class.
		''' </summary>
		<Bindable(True)> _
		Public Overridable ReadOnly Property UserDefinedMelsalinProjectTypeProducts() As UserDefinedInfo.IUserDefinedMelsalinProjectTypeProducts
			Get
				' The object from Getter is cast to the child collection interface, which matches
				' the Type given in the schema.
				Return CType(Getter("UserDefinedMelsalinProjectTypeProducts"), UserDefinedInfo.IUserDefinedMelsalinProjectTypeProducts)
			End Get
		End Property

		<Bindable(True)> _
		Public Overridable ReadOnly Property UserDefinedMelsalinProjectTypeRoles() As UserDefinedInfo.IUserDefinedMelsalinProjectTypeRoles
			Get
				Return CType(Getter("UserDefinedMelsalinProjectTypeRoles"), UserDefinedInfo.IUserDefinedMelsalinProjectTypeRoles)
			End Get
		End Property

		<Bindable(True)> _
		Public Overridable ReadOnly Property UserDefinedMelsalinProjectTypeServices() As UserDefinedInfo.IUserDefinedMelsalinProjectTypeServices
			Get
				Return CType(Getter("UserDefinedMelsalinProjectTypeServices"), UserDefinedInfo.IUserDefinedMelsalinProjectTypeServices)
			End Get
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Creates an item owned by a container, with no DataRow behind it.
		''' </summary>
		Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
			MyBase.New(Container, CType(Nothing, DataRow))
		End Sub

		''' <summary>
		''' Creates an item owned by a container and backed by the given DataRow.
		''' </summary>
		Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		''' <summary>
		''' Creates an item from a schema alone, without a container.
		''' </summary>
		Public Sub New(ByVal Schema As Core.ISchema)
			MyBase.New(Schema)
		End Sub

		''' <summary>
		''' Deserialization constructor; the base business object restores all state.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class

End Namespace
