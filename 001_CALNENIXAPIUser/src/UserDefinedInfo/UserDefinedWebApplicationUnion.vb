' Maps rows of the USR_WEB_APP_UNION table to business objects: a typed collection and an item,
' keyed by customer id, union name and local number. The collection describes the table in
' InitializeSchema: column names, key positions, lengths and ranges. It also resolves its concrete
' list and item types from their interfaces at run time. Fill narrows loading to one key through
' the shared Filter, and AddNew chains CreateNew, Add and the indexer to return a stamped,
' attached item. The item class keeps no fields of its own; each property goes through the base
' Getter and Setter by a name that must match a schema entry.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

#Region " CLASS:  UserDefinedWebApplicationUnions  "

	''' <summary>
	''' The typed members below wrap the untyped base collection members with casts to and from
	''' IUserDefinedWebApplicationUnion and IBusinessObject.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedWebApplicationUnions
		Inherits BusinessObjectCollection
		Implements IUserDefinedWebApplicationUnions

		'
		' Constructors
		'
		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' Each constructor only forwards to the base; setup happens in the InitializeClass and
		''' InitializeSchema overrides.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		''' <summary>
		''' Deserialization constructor, needed so that instances marked Serializable can be rebuilt
		''' from SerializationInfo.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		'
		' Install This Class's Information Into the Class Schema (in-memory DataSet)
		'
		Protected Overrides Sub InitializeClass()
			' Only an empty name gets the default, so a name already set by a constructor is kept.
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedWebApplicationUnions"
			Me.CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
			Me._ListInterface = GetType(IUserDefinedWebApplicationUnions)
			' The concrete list and item types come from [Global].App by interface rather than
			' being named here, so the type returned for each interface decides what gets built.
			Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
			Me._ItemInterface = GetType(IUserDefinedWebApplicationUnion)
			Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
		End Sub
		'
		' Strongly Typed Indexer To Return Strongly Typed Business Object
		'
		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationUnion Implements IUserDefinedWebApplicationUnions.Item
			Get
				' An out-of-range index such as -1 or Count returns Nothing instead of throwing,
				' so callers must check for Nothing.
				If (nIndex >= 0 And nIndex < Me.Items.Count) Then
					Return CType(MyBase.Item(nIndex), IUserDefinedWebApplicationUnion)
				Else
					Return Nothing
				End If
			End Get
		End Property
		'
		' Find and Populate Collection with Objects That Meet Filter Criteria 
		'
		Public Overridable Overloads Sub Fill(ByVal CustomerId As Long, ByVal UnionName As String, ByVal LocalNumber As String) Implements IUserDefinedWebApplicationUnions.Fill
			' Reset clears criteria from any earlier Fill on this collection, so only the three
			' key values below apply.
			Me.Filter.Reset()
			' Filter values are strings, so the numeric id is converted, for example 42 becomes
			' "42".
			Me.Filter.Add("CustomerId", CStr(CustomerId))
			Me.Filter.Add("UnionName", UnionName)
			Me.Filter.Add("LocalNumber", LocalNumber)
			' Calls the base Fill, which loads using the Filter just set.
			Me.Fill()
		End Sub
		'
		' Add To Collection
		'
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedWebApplicationUnion) As Integer Implements IUserDefinedWebApplicationUnions.Add
			MyBase.Add(CType(Item, IBusinessObject))
			' Returns the last index, Count minus one, taken as the new item's position; after
			' adding to an empty collection this is 0.
			Return Me.Count - 1
		End Function
		'
		' Add new to Collection 
		'
		Public Overridable Overloads Function AddNew() As IUserDefinedWebApplicationUnion Implements IUserDefinedWebApplicationUnions.AddNew
			' CreateNew builds and stamps the item, Add attaches it and returns its index, and the
			' indexer hands back the attached item.
			Return Me.Item(Me.Add(Me.CreateNew))
		End Function
		'
		' Strongly Typed CreateNew()
		'
		Public Overloads Function CreateNew() As IUserDefinedWebApplicationUnion Implements IUserDefinedWebApplicationUnions.CreateNew
			Dim NewItem As IUserDefinedWebApplicationUnion = CType(MyBase.BaseCreateNew, IUserDefinedWebApplicationUnion)
			' Each new item gets the current time here, not the schema default.
			NewItem.AddedOn = System.DateTime.Now
			Return NewItem
		End Function
		'
		' Remove From Collection
		'
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedWebApplicationUnion) Implements IUserDefinedWebApplicationUnions.Remove
			' The cast selects the base Remove overload that takes IBusinessObject.
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub
		'
		' Builds custom Schema definition for BO
		'
		Protected Overrides Sub InitializeSchema()
			' The schema name comes from _ListInterface, so InitializeClass must already have set
			' that field when this runs.
			Dim Schema As ISchema = New Schema
			Schema.Name = Me._ListInterface.FullName
			Schema.ItemCaption = "Web Member Application Union"
			Schema.TableName = "USR_WEB_APP_UNION"
			' The schema describes a table rather than another kind of database object.
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Dim PropInfoCustomerId As New LongValuePropertyInfo
			With PropInfoCustomerId
				.Name = "CustomerId"
				.ColumnName = "CUSTOMER_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Customer Id"
				.Description = "Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' CustomerId, UnionName and LocalNumber hold key positions 1, 2 and 3 and form the
				' composite key in that order; every other column has 0. These are the same three
				' values Fill filters on.
				.KeyPosition = 1	' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
				.DefaultValue = 0
				.MinValue = 0
				' Allowed range runs from 0 up to 999,999,999,999; the default of 0 sits at the
				' lower bound.
				.MaxValue = 999999999999
			End With
			Schema.Add(PropInfoCustomerId)
	
			Dim PropInfoUnionName As New StringValuePropertyInfo
			With PropInfoUnionName
				.Name = "UnionName"
				.ColumnName = "UNION_NAME"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Union Name"
				.Description = "Union Name"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2	' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
				' Non-Unicode text of up to 8000 characters.
				.MaxLength = 8000
			End With
			Schema.Add(PropInfoUnionName)
	
			Dim PropInfoLocalNumber As New StringValuePropertyInfo
			With PropInfoLocalNumber
				.Name = "LocalNumber"
				.ColumnName = "LOCAL_NUMBER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Local Number"
				.Description = "Local Number"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3	' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
				.MaxLength = 8000
			End With
			Schema.Add(PropInfoLocalNumber)
	
			Dim PropInfoAddedBy As New StringValuePropertyInfo
			With PropInfoAddedBy
				.Name = "AddedBy"
				' Property and column names differ here; ColumnName links AddedBy to ADDOPER.
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				' Required with no default set in the schema, so a new item needs AddedBy assigned
				' before it counts as complete.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0	' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
				.MaxLength = 20
			End With
			Schema.Add(PropInfoAddedBy)
	
			Dim PropInfoAddedOn As New DateValuePropertyInfo
			With PropInfoAddedOn
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0	' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
				' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn
				' each time a record is created.
				.DefaultValue = System.DateTime.Now
			End With
			Schema.Add(PropInfoAddedOn)
	
			Dim PropInfoChangedBy As New StringValuePropertyInfo
			With PropInfoChangedBy
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				' ChangedBy and ChangedOn are optional, unlike the AddedBy and AddedOn pair.
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0	' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
				.MaxLength = 20
			End With
			Schema.Add(PropInfoChangedBy)
	
			Dim PropInfoChangedOn As New DateValuePropertyInfo
			With PropInfoChangedOn
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0	' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
			End With
			Schema.Add(PropInfoChangedOn)
	
			Dim PropInfoConcurrencyId As New LongValuePropertyInfo
			With PropInfoConcurrencyId
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				' Required, defaulting to 0, with the same range as CustomerId.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0	' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			Schema.Add(PropInfoConcurrencyId)

			Dim PropertyInfoCity As New StringValuePropertyInfo
			With PropertyInfoCity
				.Name = "City"
				.ColumnName = "CITY"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "City"
				.Description = "City"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				' City and State are optional, non-key text columns.
				.KeyPosition = 0	 ' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
				.MaxLength = 8000
			End With
			Schema.Add(PropertyInfoCity)

			Dim PropertyInfoState As New StringValuePropertyInfo
			With PropertyInfoState
				.Name = "State"
				.ColumnName = "STATE"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "State"
				.Description = "State"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0	' IK ! Matches column(s) with the same name and KeyPosition <> 0.
				.AccessModifier = AccessModifiers.Protected
				.MaxLength = 8000
			End With
			Schema.Add(PropertyInfoState)

			' None of the property definitions above apply until the schema is registered here.
			Me.Schemas.Add(Schema)
		End Sub
		'
		' Static method intended to retrieve property descriptors (where supportted)
		'
		Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			' The item type is resolved the same way as in InitializeClass.
			Dim T As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedWebApplicationUnion))
			' FlattenHierarchy lets the lookup find a public static PropertyDescriptors method
			' declared on a base class of the item type.
			Dim PropertyDescriptorsMethod As System.Reflection.MethodInfo = _
							T.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or _
							System.Reflection.BindingFlags.Public Or _
							System.Reflection.BindingFlags.FlattenHierarchy)
			If PropertyDescriptorsMethod Is Nothing Then
				' With no such method, descriptors are read from the type itself through
				' TypeDescriptor.
				Return System.ComponentModel.TypeDescriptor.GetProperties(T)
			Else
				' The method is static and takes no arguments, so both the target and the argument
				' list are Nothing.
				Return CType(PropertyDescriptorsMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function
	End Class

#End Region

#Region " CLASS:  UserDefinedWebApplicationUnion  "

	''' <summary>
	''' Holds one row's values; storage lives in the base class and is reached by property name.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedWebApplicationUnion
		Inherits BusinessObject
		Implements IUserDefinedWebApplicationUnion

		'
		' Constructors
		'
		Public Sub New()
			MyBase.New()
		End Sub
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			' Passing Nothing for the row creates an item tied to a container but with no existing
			' DataRow.
			MyBase.New(Container, Nothing)
		End Sub
		''' <summary>
		''' Wraps an existing DataRow, the form used when the container loads data.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' The string passed to Getter and Setter must equal the schema Name for the column, here
		''' "CustomerId" for CUSTOMER_ID; any other spelling no longer matches a schema entry.
		''' </summary>
		Public Overridable Property CustomerId() As Long Implements IUserDefinedWebApplicationUnion.CustomerId
			Get
				Return CType(Me.Getter("CustomerId"), Long)
			End Get
			Set(ByVal Value As Long)
				Me.Setter("CustomerId", Value)
			End Set
		End Property
		Public Overridable Property UnionName() As String Implements IUserDefinedWebApplicationUnion.UnionName
			Get
				Return CType(Me.Getter("UnionName"), String)
			End Get
			Set(ByVal Value As String)
				Me.Setter("UnionName", Value)
			End Set
		End Property
		Public Overridable Property LocalNumber() As String Implements IUserDefinedWebApplicationUnion.LocalNumber
			Get
				Return CType(Me.Getter("LocalNumber"), String)
			End Get
			Set(ByVal Value As String)
				Me.Setter("LocalNumber", Value)
			End Set
		End Property
		Public Overridable Property AddedBy() As String Implements IUserDefinedWebApplicationUnion.AddedBy
			Get
				Return CType(Me.Getter("AddedBy"), String)
			End Get
			Set(ByVal Value As String)
				Me.Setter("AddedBy", Value)
			End Set
		End Property
		''' <summary>
		''' CreateNew in the collection assigns this property for every new item.
		''' </summary>
		Public Overridable Property AddedOn() As Date Implements IUserDefinedWebApplicationUnion.AddedOn
			Get
				Return CType(Me.Getter("AddedOn"), Date)
			End Get
			Set(ByVal Value As Date)
				Me.Setter("AddedOn", Value)
			End Set
		End Property
		Public Overridable Property ChangedBy() As String Implements IUserDefinedWebApplicationUnion.ChangedBy
			Get
				Return CType(Me.Getter("ChangedBy"), String)
			End Get
			Set(ByVal Value As String)
				Me.Setter("ChangedBy", Value)
			End Set
		End Property
		Public Overridable Property ChangedOn() As Date Implements IUserDefinedWebApplicationUnion.ChangedOn
			Get
				Return CType(Me.Getter("ChangedOn"), Date)
			End Get
			Set(ByVal Value As Date)
				Me.Setter("ChangedOn", Value)
			End Set
		End Property
		''' <summary>
		''' Stored in CONCURRENCY_ID and required in the schema, with a default of 0.
		''' </summary>
		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedWebApplicationUnion.ConcurrencyId
			Get
				Return CType(Me.Getter("ConcurrencyId"), Long)
			End Get
			Set(ByVal Value As Long)
				Me.Setter("ConcurrencyId", Value)
			End Set
		End Property
		''' <summary>
		''' City and State are the only optional text columns without an audit role.
		''' </summary>
		Public Overridable Property City() As String Implements IUserDefinedWebApplicationUnion.City
			Get
				Return CType(Me.Getter("City"), String)
			End Get
			Set(ByVal Value As String)
				Me.Setter("City", Value)
			End Set
		End Property
		Public Overridable Property State() As String Implements IUserDefinedWebApplicationUnion.State
			Get
				Return CType(Me.Getter("State"), String)
			End Get
			Set(ByVal Value As String)
				Me.Setter("State", Value)
			End Set
		End Property
	End Class

#End Region

End Namespace
