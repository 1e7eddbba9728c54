' Seven pairs of serializable types tie database tables to the CALNENIX object model, each pair
' being a collection derived from BusinessObjectCollection and an item derived from
' BusinessObject. Each collection's InitializeClass records its list and item interfaces and
' resolves their concrete types through [Global].App.GetAPITypeForInterface. Its InitializeSchema
' then registers one table schema named after the list interface's full name. The typed Item, Add,
' AddNew, CreateNew and Remove members wrap the untyped base members with casts, and AddNew chains
' CreateNew, Add and Item in that order. The item classes declare only constructors, and those
' with arguments hand them to BusinessObject.
Option Strict On
Option Explicit On


Imports System
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports CALNENIX.API.Core
Imports CALNENIX.Common
Imports CALNENIX.Shared

Namespace UserDefinedInfo

	''' <summary>
	''' Typed collection for the USR_SIR_DB_Member_Counts_Level1_VW_TBL table; its members cast
	''' between IUserDefinedSirDbMemberCountsLevel1ViewTbl and the IBusinessObject form the base
	''' members take, so callers never handle untyped items.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirDbMemberCountsLevel1ViewTbls
		Inherits BusinessObjectCollection
		Implements IUserDefinedSirDbMemberCountsLevel1ViewTbls

		Sub New()
		End Sub
		''' <summary>
		''' Each constructor with arguments hands them unchanged to the matching
		''' BusinessObjectCollection constructor: organisation and unit ids, a name with a parent
		''' object, or serialization data.
		''' </summary>
		Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		''' <summary>
		''' The runtime calls this when deserializing; restoring the saved state is left to the base
		''' constructor.
		''' </summary>
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' Sets the identity and type mapping used by the rest of the class; InitializeSchema reads
		''' _ListInterface, so this must have run first or _ListInterface.FullName there would fail
		''' on Nothing.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' Only an empty Name is replaced, so a name already set is kept; a Nothing Name would
			' throw here because Length is read directly.
			If Name.Length = 0 Then Name = "UserDefinedSirDbMemberCountsLevel1ViewTbls"
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedSirDbMemberCountsLevel1ViewTbls)
			' The concrete list and item types come from the application's interface-to-type
			' mapping at run time, not from anything named in this file.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirDbMemberCountsLevel1ViewTbl)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		''' <summary>
		''' Out-of-range indexes return Nothing instead of throwing: with 3 items, indexes 0 to 2
		''' return items while -1 or 3 return Nothing, so callers must check the result. Shadows
		''' hides the base indexer by name, so a base-typed reference still reaches the untyped base
		''' Item.
		''' </summary>
		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirDbMemberCountsLevel1ViewTbl Implements IUserDefinedSirDbMemberCountsLevel1ViewTbls.Item
			Get
				If nIndex >= 0 And nIndex < Items.Count Then
					Item = CType(MyBase.Item(nIndex), IUserDefinedSirDbMemberCountsLevel1ViewTbl)
				Else
					Item = Nothing
				End If
			End Get
		End Property

		''' <summary>
		''' The return value is Me.Count - 1 read after the base Add, so when the base Add takes
		''' Count from 2 to 3 the return is 2; AddNew passes this value to Item to read the new
		''' entry back.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirDbMemberCountsLevel1ViewTbl) As Integer Implements IUserDefinedSirDbMemberCountsLevel1ViewTbls.Add
			MyBase.Add(CType(Item, IBusinessObject))
			Return (Me.Count - 1)
		End Function
		''' <summary>
		''' MyClass binds CreateNew, Add and Item to this class's own versions even if a derived
		''' class overrides Add, so the new object is created, appended and read back by index in
		''' that fixed order.
		''' </summary>
		Public Overridable Overloads Function AddNew() As IUserDefinedSirDbMemberCountsLevel1ViewTbl Implements IUserDefinedSirDbMemberCountsLevel1ViewTbls.AddNew
			AddNew = MyClass.Item(MyClass.Add(CType(MyClass.CreateNew(), IUserDefinedSirDbMemberCountsLevel1ViewTbl)))
		End Function
		''' <summary>
		''' This method itself performs no Add, and AddNew follows it with one; if the object from
		''' BaseCreateNew does not implement the item interface, the CType throws
		''' InvalidCastException.
		''' </summary>
		Overloads Function CreateNew() As IUserDefinedSirDbMemberCountsLevel1ViewTbl Implements IUserDefinedSirDbMemberCountsLevel1ViewTbls.CreateNew
			Return CType(MyBase.BaseCreateNew(), IUserDefinedSirDbMemberCountsLevel1ViewTbl)
		End Function
		''' <summary>
		''' Upcasts to IBusinessObject and leaves finding and dropping the item to the base Remove,
		''' including what happens for an item not in the collection.
		''' </summary>
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirDbMemberCountsLevel1ViewTbl) Implements IUserDefinedSirDbMemberCountsLevel1ViewTbls.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

		''' <summary>
		''' Builds the one schema that binds this collection to a database table; ItemCaption and
		''' TableName hold the same string, so renaming the table means changing both.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema = New Schema()

			' Naming the schema by the interface's full name ties it to that type, so the name
			' changes if the interface is renamed or moved to another namespace.
			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "USR_SIR_DB_Member_Counts_Level1_VW_TBL"
			Schema.TableName = "USR_SIR_DB_Member_Counts_Level1_VW_TBL"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Schemas.Add(Schema)
		End Sub
		''' <summary>
		''' Shared, so it needs no collection instance; it describes the properties of the item
		''' type, not of the collection.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirDbMemberCountsLevel1ViewTbl))
			' FlattenHierarchy lets GetMethod also find a public Shared PropertyDescriptors
			' declared on a base of the item type; if more than one public Shared overload of that
			' name exists, GetMethod raises AmbiguousMatchException.
			Dim methodInfo As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
			' With no such method, TypeDescriptor.GetProperties builds the descriptors from the
			' type's public properties and their attributes.
			If methodInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				' Invoke with a Nothing target and Nothing arguments calls the found method as a
				' static with no parameters; a result that is not a PropertyDescriptorCollection
				' makes the CType throw InvalidCastException.
				Return CType(methodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class

	''' <summary>
	''' Row type for the same table; it declares no members of its own, so its data and behaviour
	''' come from BusinessObject, fed by the container, row or schema passed in.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirDbMemberCountsLevel1ViewTbl
		Inherits BusinessObject
		Implements IUserDefinedSirDbMemberCountsLevel1ViewTbl

		Sub New()
		End Sub
		''' <summary>
		''' Passing Nothing for the row gives an item that belongs to a container but has no DataRow
		''' yet.
		''' </summary>
		Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		''' <summary>
		''' Wraps the given DataRow inside the given container.
		''' </summary>
		Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		''' <summary>
		''' Builds the item from a schema alone, with no container argument.
		''' </summary>
		Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		''' <summary>
		''' Deserialization entry point; the saved state is read by the base constructor.
		''' </summary>
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Collection over USR_SIR_DIRECTORY, built the same way as the collection above; only the
	''' default name, interfaces and table string differ.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirDirectories
		Inherits BusinessObjectCollection
		Implements IUserDefinedSirDirectories

		Sub New()
		End Sub
		Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		Protected Overrides Sub InitializeClass()
			If Name.Length = 0 Then Name = "UserDefinedSirDirectories"
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedSirDirectories)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirDirectory)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirDirectory Implements IUserDefinedSirDirectories.Item
			Get
				' Bounds worked through: with 5 directories, Item(4) returns the last one, while
				' Item(5) and Item(-1) both return Nothing.
				If nIndex >= 0 And nIndex < Items.Count Then
					Item = CType(MyBase.Item(nIndex), IUserDefinedSirDirectory)
				Else
					Item = Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirDirectory) As Integer Implements IUserDefinedSirDirectories.Add
			MyBase.Add(CType(Item, IBusinessObject))
			Return (Me.Count - 1)
		End Function
		Public Overridable Overloads Function AddNew() As IUserDefinedSirDirectory Implements IUserDefinedSirDirectories.AddNew
			' Traced on an empty collection: CreateNew makes one directory, once Add makes Count 1
			' it returns 0, and Item(0) returns that directory.
			AddNew = MyClass.Item(MyClass.Add(CType(MyClass.CreateNew(), IUserDefinedSirDirectory)))
		End Function
		Overloads Function CreateNew() As IUserDefinedSirDirectory Implements IUserDefinedSirDirectories.CreateNew
			Return CType(MyBase.BaseCreateNew(), IUserDefinedSirDirectory)
		End Function
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirDirectory) Implements IUserDefinedSirDirectories.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema = New Schema()

			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "USR_SIR_DIRECTORY"
			' A change of table name has to be made in both ItemCaption and TableName, which hold
			' the same string.
			Schema.TableName = "USR_SIR_DIRECTORY"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Schemas.Add(Schema)
		End Sub
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirDirectory))
			Dim methodInfo As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
			If methodInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				Return CType(methodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class

	''' <summary>
	''' Directory row type; like the other item classes, it declares only constructors that forward
	''' to BusinessObject.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirDirectory
		Inherits BusinessObject
		Implements IUserDefinedSirDirectory

		Sub New()
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Collection over USR_SIR_EXECUTIVE_DASHBOARD; InitializeClass must again precede
	''' InitializeSchema, which reads _ListInterface.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirExecutiveDashboards
		Inherits BusinessObjectCollection
		Implements IUserDefinedSirExecutiveDashboards

		Sub New()
		End Sub
		Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		Protected Overrides Sub InitializeClass()
			If Name.Length = 0 Then Name = "UserDefinedSirExecutiveDashboards"
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedSirExecutiveDashboards)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirExecutiveDashboard)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirExecutiveDashboard Implements IUserDefinedSirExecutiveDashboards.Item
			Get
				If nIndex >= 0 And nIndex < Items.Count Then
					Item = CType(MyBase.Item(nIndex), IUserDefinedSirExecutiveDashboard)
				Else
					Item = Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirExecutiveDashboard) As Integer Implements IUserDefinedSirExecutiveDashboards.Add
			MyBase.Add(CType(Item, IBusinessObject))
			Return (Me.Count - 1)
		End Function
		Public Overridable Overloads Function AddNew() As IUserDefinedSirExecutiveDashboard Implements IUserDefinedSirExecutiveDashboards.AddNew
			' Because AddNew calls Add through MyClass, overriding Add in a subclass changes
			' direct Add calls but not the Add inside AddNew.
			AddNew = MyClass.Item(MyClass.Add(CType(MyClass.CreateNew(), IUserDefinedSirExecutiveDashboard)))
		End Function
		Overloads Function CreateNew() As IUserDefinedSirExecutiveDashboard Implements IUserDefinedSirExecutiveDashboards.CreateNew
			' The result of BaseCreateNew must implement IUserDefinedSirExecutiveDashboard, or
			' this cast throws InvalidCastException.
			Return CType(MyBase.BaseCreateNew(), IUserDefinedSirExecutiveDashboard)
		End Function
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirExecutiveDashboard) Implements IUserDefinedSirExecutiveDashboards.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema = New Schema()

			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "USR_SIR_EXECUTIVE_DASHBOARD"
			Schema.TableName = "USR_SIR_EXECUTIVE_DASHBOARD"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Schemas.Add(Schema)
		End Sub
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			' The concrete dashboard type is looked up again on every call; nothing is cached
			' here.
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirExecutiveDashboard))
			Dim methodInfo As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
			If methodInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				Return CType(methodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class

	<Serializable()> _
	Public Class UserDefinedSirExecutiveDashboard
		Inherits BusinessObject
		Implements IUserDefinedSirExecutiveDashboard

		Sub New()
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Collection over USR_SIR_HL_MAPPING; the item type is resolved from IUserDefinedSirHlMapping,
	''' so Item and CreateNew cast to that interface.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirHlMappings
		Inherits BusinessObjectCollection
		Implements IUserDefinedSirHlMappings

		Sub New()
		End Sub
		Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		Protected Overrides Sub InitializeClass()
			If Name.Length = 0 Then Name = "UserDefinedSirHlMappings"
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedSirHlMappings)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirHlMapping)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirHlMapping Implements IUserDefinedSirHlMappings.Item
			Get
				If nIndex >= 0 And nIndex < Items.Count Then
					Item = CType(MyBase.Item(nIndex), IUserDefinedSirHlMapping)
				Else
					Item = Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirHlMapping) As Integer Implements IUserDefinedSirHlMappings.Add
			' The item is passed up as IBusinessObject, and the index is read from Me.Count
			' afterwards, so if Count goes from 9 to 10 the return is 9.
			MyBase.Add(CType(Item, IBusinessObject))
			Return (Me.Count - 1)
		End Function
		Public Overridable Overloads Function AddNew() As IUserDefinedSirHlMapping Implements IUserDefinedSirHlMappings.AddNew
			AddNew = MyClass.Item(MyClass.Add(CType(MyClass.CreateNew(), IUserDefinedSirHlMapping)))
		End Function
		Overloads Function CreateNew() As IUserDefinedSirHlMapping Implements IUserDefinedSirHlMappings.CreateNew
			Return CType(MyBase.BaseCreateNew(), IUserDefinedSirHlMapping)
		End Function
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirHlMapping) Implements IUserDefinedSirHlMappings.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema = New Schema()

			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "USR_SIR_HL_MAPPING"
			Schema.TableName = "USR_SIR_HL_MAPPING"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Schemas.Add(Schema)
		End Sub
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirHlMapping))
			' As in the other collections, a public Shared PropertyDescriptors on the resolved
			' mapping type or on one of its bases wins over TypeDescriptor reflection.
			Dim methodInfo As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
			If methodInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				Return CType(methodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class

	<Serializable()> _
	Public Class UserDefinedSirHlMapping
		Inherits BusinessObject
		Implements IUserDefinedSirHlMapping

		Sub New()
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Collection over USR_SIR_LEVEL2_Mapping, whose mixed case is used as written for both the
	''' caption and the table name.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirLevel2Mappings
		Inherits BusinessObjectCollection
		Implements IUserDefinedSirLevel2Mappings

		Sub New()
		End Sub
		Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		Protected Overrides Sub InitializeClass()
			If Name.Length = 0 Then Name = "UserDefinedSirLevel2Mappings"
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedSirLevel2Mappings)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirLevel2Mapping)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirLevel2Mapping Implements IUserDefinedSirLevel2Mappings.Item
			Get
				' Both bounds are tested; when Items.Count is 0, every index, including 0, returns
				' Nothing.
				If nIndex >= 0 And nIndex < Items.Count Then
					Item = CType(MyBase.Item(nIndex), IUserDefinedSirLevel2Mapping)
				Else
					Item = Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirLevel2Mapping) As Integer Implements IUserDefinedSirLevel2Mappings.Add
			MyBase.Add(CType(Item, IBusinessObject))
			Return (Me.Count - 1)
		End Function
		Public Overridable Overloads Function AddNew() As IUserDefinedSirLevel2Mapping Implements IUserDefinedSirLevel2Mappings.AddNew
			AddNew = MyClass.Item(MyClass.Add(CType(MyClass.CreateNew(), IUserDefinedSirLevel2Mapping)))
		End Function
		Overloads Function CreateNew() As IUserDefinedSirLevel2Mapping Implements IUserDefinedSirLevel2Mappings.CreateNew
			Return CType(MyBase.BaseCreateNew(), IUserDefinedSirLevel2Mapping)
		End Function
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirLevel2Mapping) Implements IUserDefinedSirLevel2Mappings.Remove
			' Removal is delegated unchanged after the cast to IBusinessObject; this class keeps
			' no index or state of its own to update.
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema = New Schema()

			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "USR_SIR_LEVEL2_Mapping"
			Schema.TableName = "USR_SIR_LEVEL2_Mapping"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Schemas.Add(Schema)
		End Sub
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirLevel2Mapping))
			' The lookup is by name only, so the found method must take no parameters for the
			' Invoke below to succeed.
			Dim methodInfo As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
			If methodInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				Return CType(methodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class

	<Serializable()> _
	Public Class UserDefinedSirLevel2Mapping
		Inherits BusinessObject
		Implements IUserDefinedSirLevel2Mapping

		Sub New()
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Collection over USR_SIR_Membership_Term_Decrement, following the same pattern of
	''' interface-driven type lookup and a single table schema.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirMembershipTermDecrements
		Inherits BusinessObjectCollection
		Implements IUserDefinedSirMembershipTermDecrements

		Sub New()
		End Sub
		Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		Protected Overrides Sub InitializeClass()
			' Only an empty Name is replaced with the class name, so any name set before this runs
			' is kept.
			If Name.Length = 0 Then Name = "UserDefinedSirMembershipTermDecrements"
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedSirMembershipTermDecrements)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirMembershipTermDecrement)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirMembershipTermDecrement Implements IUserDefinedSirMembershipTermDecrements.Item
			Get
				If nIndex >= 0 And nIndex < Items.Count Then
					Item = CType(MyBase.Item(nIndex), IUserDefinedSirMembershipTermDecrement)
				Else
					Item = Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirMembershipTermDecrement) As Integer Implements IUserDefinedSirMembershipTermDecrements.Add
			MyBase.Add(CType(Item, IBusinessObject))
			Return (Me.Count - 1)
		End Function
		Public Overridable Overloads Function AddNew() As IUserDefinedSirMembershipTermDecrement Implements IUserDefinedSirMembershipTermDecrements.AddNew
			AddNew = MyClass.Item(MyClass.Add(CType(MyClass.CreateNew(), IUserDefinedSirMembershipTermDecrement)))
		End Function
		Overloads Function CreateNew() As IUserDefinedSirMembershipTermDecrement Implements IUserDefinedSirMembershipTermDecrements.CreateNew
			Return CType(MyBase.BaseCreateNew(), IUserDefinedSirMembershipTermDecrement)
		End Function
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirMembershipTermDecrement) Implements IUserDefinedSirMembershipTermDecrements.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema = New Schema()

			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "USR_SIR_Membership_Term_Decrement"
			Schema.TableName = "USR_SIR_Membership_Term_Decrement"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Schemas.Add(Schema)
		End Sub
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirMembershipTermDecrement))
			Dim methodInfo As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
			If methodInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				' A found method that returns Nothing gives Nothing here, since CType of Nothing
				' to PropertyDescriptorCollection does not throw.
				Return CType(methodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class

	<Serializable()> _
	Public Class UserDefinedSirMembershipTermDecrement
		Inherits BusinessObject
		Implements IUserDefinedSirMembershipTermDecrement

		Sub New()
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

	''' <summary>
	''' Last collection, over USR_SIR_New_Appointment_Update_tbl; it matches the others member for
	''' member.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirNewAppointmentUpdateTbls
		Inherits BusinessObjectCollection
		Implements IUserDefinedSirNewAppointmentUpdateTbls

		Sub New()
		End Sub
		Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		Protected Overrides Sub InitializeClass()
			If Name.Length = 0 Then Name = "UserDefinedSirNewAppointmentUpdateTbls"
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedSirNewAppointmentUpdateTbls)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirNewAppointmentUpdateTbl)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirNewAppointmentUpdateTbl Implements IUserDefinedSirNewAppointmentUpdateTbls.Item
			Get
				If nIndex >= 0 And nIndex < Items.Count Then
					Item = CType(MyBase.Item(nIndex), IUserDefinedSirNewAppointmentUpdateTbl)
				Else
					Item = Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirNewAppointmentUpdateTbl) As Integer Implements IUserDefinedSirNewAppointmentUpdateTbls.Add
			MyBase.Add(CType(Item, IBusinessObject))
			' If the base Add takes Count from 7 to 8, 7 is returned, which is the index AddNew
			' reads back.
			Return (Me.Count - 1)
		End Function
		Public Overridable Overloads Function AddNew() As IUserDefinedSirNewAppointmentUpdateTbl Implements IUserDefinedSirNewAppointmentUpdateTbls.AddNew
			AddNew = MyClass.Item(MyClass.Add(CType(MyClass.CreateNew(), IUserDefinedSirNewAppointmentUpdateTbl)))
		End Function
		Overloads Function CreateNew() As IUserDefinedSirNewAppointmentUpdateTbl Implements IUserDefinedSirNewAppointmentUpdateTbls.CreateNew
			Return CType(MyBase.BaseCreateNew(), IUserDefinedSirNewAppointmentUpdateTbl)
		End Function
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirNewAppointmentUpdateTbl) Implements IUserDefinedSirNewAppointmentUpdateTbls.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema = New Schema()

			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "USR_SIR_New_Appointment_Update_tbl"
			Schema.TableName = "USR_SIR_New_Appointment_Update_tbl"
			' As in every schema here, the table is registered as DatabaseObjectTypeEnum.Table
			' rather than as another object kind.
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Schemas.Add(Schema)
		End Sub
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirNewAppointmentUpdateTbl))
			Dim methodInfo As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
			If methodInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				Return CType(methodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class

	''' <summary>
	''' Row type for this table with constructors only; each one with arguments passes them to
	''' BusinessObject.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirNewAppointmentUpdateTbl
		Inherits BusinessObject
		Implements IUserDefinedSirNewAppointmentUpdateTbl

		Sub New()
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub
		Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub
		Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub
		''' <summary>
		''' The runtime calls this when deserializing, and the base constructor reads the stored
		''' state.
		''' </summary>
		Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class

End Namespace
