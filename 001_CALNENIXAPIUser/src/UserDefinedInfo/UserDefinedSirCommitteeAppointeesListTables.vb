' Keeps a typed list of IUserDefinedSirCommitteeAppointeesListTable items for the
' USR_SIR_COMMITTEE_APPOINTEES_LIST_TABLE table on top of BusinessObjectCollection.
' InitializeClass records the list and item interfaces and resolves their concrete types through
' [Global].App.GetAPITypeForInterface. InitializeSchema then builds a table schema named after the
' list interface, so it depends on those fields being set. The typed members wrap the base members
' and cast to the item interface.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

	<Serializable()>
	Public Class UserDefinedSirCommitteeAppointeesListTables
		Inherits BusinessObjectCollection
		Implements IUserDefinedSirCommitteeAppointeesListTables

#Region "Constructors"

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String,
			   ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		Public Sub New(ByVal info As SerializationInfo,
			   ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region "Code"

#Region "Class Methods"

		Protected Overrides Sub InitializeClass()
			' Only an empty Name is replaced, so a name that is already set survives.
			If Name.Length = 0 Then Name = "UserDefinedSirCommitteeAppointeesListTables"
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UIC
			_ListInterface = GetType(IUserDefinedSirCommitteeAppointeesListTables)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirCommitteeAppointeesListTable)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

#End Region

#Region "Collection Implementation"

		Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCommitteeAppointeesListTable Implements IUserDefinedSirCommitteeAppointeesListTables.Item
			Get
				' Out-of-range indexes, negative or at least Items.Count, return Nothing; with two
				' items, index 2 gives Nothing.
				If nIndex >= 0 And nIndex < Me.Items.Count Then Return CType(MyBase.Item(nIndex), IUserDefinedSirCommitteeAppointeesListTable) Else Return Nothing
			End Get
		End Property

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSirCommitteeAppointeesListTable) As Integer Implements IUserDefinedSirCommitteeAppointeesListTables.Add
			MyBase.Add(Item)
			' Returns Count - 1, which is the added item's position only if the base Add appends
			' it; a list of four items grows to five, giving 4.
			Return Me.Count - 1
		End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedSirCommitteeAppointeesListTable Implements IUserDefinedSirCommitteeAppointeesListTables.AddNew
			' Chains CreateNew, Add and Item, handing back the stored item at the index that Add
			' reports.
			Return Me.Item(Me.Add(CreateNew()))
		End Function

		Public Overloads Function CreateNew() As IUserDefinedSirCommitteeAppointeesListTable Implements IUserDefinedSirCommitteeAppointeesListTables.CreateNew
			' CType throws InvalidCastException if the base creates an object that does not
			' implement the item interface.
			Return CType(MyBase.BaseCreateNew(), IUserDefinedSirCommitteeAppointeesListTable)
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSirCommitteeAppointeesListTable) Implements IUserDefinedSirCommitteeAppointeesListTables.Remove
			MyBase.Remove(Item)
		End Sub

#End Region

#Region "Creating/Retrieving Child Objects"

		Protected Overrides Sub InitializeSchema()
			Dim schema As ISchema = New Schema()
			' Depends on _ListInterface, which InitializeClass sets; the caption and the table
			' name are the same string.
			schema.Name = _ListInterface.FullName
			schema.ItemCaption = "USR_SIR_COMMITTEE_APPOINTEES_LIST_TABLE"
			schema.TableName = "USR_SIR_COMMITTEE_APPOINTEES_LIST_TABLE"
			schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
			Schemas.Add(schema)
		End Sub

#End Region

		Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim info As Reflection.MethodInfo
			Dim t As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirCommitteeAppointeesListTable))

			' Searches the resolved item type for a public static PropertyDescriptors method,
			' inherited ones included.
			info = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public)

			If info Is Nothing Then
				' With no such method on the type, TypeDescriptor reads the type's properties
				' instead.
				Return TypeDescriptor.GetProperties(t)
			Else
				Return CType(info.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function

#End Region

	End Class

End Namespace
