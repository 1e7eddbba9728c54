#Region " IMPORTS "

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.ComponentModel

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.Shared

#End Region

Namespace UserDefinedInfo

	''' <summary>
	''' Typed collection of rows from USR_MM_MATTER_CASE_TYPES. Each item is an
	''' IUserDefinedMmMatterCaseTypes, and its columns are set up in InitializeSchema below.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMmMatterCaseTypees
		Inherits BusinessObjectCollection
		Implements IUserDefinedMmMatterCaseTypees

#Region " CONSTRUCTORS "

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region 'CONSTRUCTORS

#Region "INITIALIZE CLASS"

		''' <summary>
		''' Initialize the class with its unique DataInterface and DataObject definitions
		''' </summary>
		''' <remarks></remarks>
		Protected Overrides Sub InitializeClass()

			' The name is set only when empty, so a name given through the (Name, ParentObject)
			' constructor is kept.
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedMmMatterCaseTypees"
			Me.CALNENIXNamespace = NamespaceEnum.UserDefined_Info
			_ListInterface = GetType(IUserDefinedMmMatterCaseTypees)
			' The list and item types are resolved from their interfaces at runtime through
			' [Global].App rather than fixed here.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(UserDefinedInfo.IUserDefinedMmMatterCaseTypes)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

#End Region 'INITIALIZE CLASS

#Region " PROPERTIES "

		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMmMatterCaseTypes Implements IUserDefinedMmMatterCaseTypees.Item
			Get
				' A negative or past-end index returns Nothing instead of throwing, so callers
				' must check the result.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedMmMatterCaseTypes)
				End If
				Return Nothing
			End Get
		End Property

#End Region 'PROPERTIES

#Region " METHODS "

		''' <summary>
		''' Fill the objects from the database based on the filters
		''' </summary>
		''' <remarks></remarks>
		Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal MatterId As Long, ByVal CaseType As String) Implements IUserDefinedMmMatterCaseTypees.Fill

			' Clears filters left from an earlier Fill so they do not combine with these four.
			Filter.Reset()
			Filter.Add("MasterCustomerId", MasterCustomerId)
			' Filter values are strings, so numeric ids go through CStr. For example, MatterId 42
			' becomes "42".
			Filter.Add("SubcustomerId", CStr(SubcustomerId))
			Filter.Add("MatterId", CStr(MatterId))
			Filter.Add("CaseType", CaseType)
			Me.Fill()

		End Sub

		''' <summary>
		''' Creates a new object in the collection and returns its index value
		''' </summary>
		''' <param name="Item"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMmMatterCaseTypes) As Integer Implements IUserDefinedMmMatterCaseTypees.Add

			MyBase.Add(Item)
			' The index is taken as the last position, which holds only while MyBase.Add appends
			' to the end. For example, adding to a list of 3 returns 3.
			Return Me.Count - 1

		End Function

		''' <summary>
		''' Creates a new object in the collection and returns its instance
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Overridable Function AddNew() As IUserDefinedMmMatterCaseTypes Implements IUserDefinedMmMatterCaseTypees.AddNew

			' Creates the item, adds it, then reads it back by the index Add returned.
			AddNew = Item(Add(CreateNew))
		End Function

		''' <summary>
		''' Create a new instance of the object in memory
		''' </summary>
		''' <returns>An instance of the object with default values and a populated included child collection</returns>
		''' <remarks>Does not add the object to the collection</remarks>
		Public Overloads Function CreateNew() As IUserDefinedMmMatterCaseTypes Implements IUserDefinedMmMatterCaseTypees.CreateNew

			Dim NewItem As IUserDefinedMmMatterCaseTypes = DirectCast(MyBase.BaseCreateNew, UserDefinedInfo.IUserDefinedMmMatterCaseTypes)
			NewItem.AddedOn = Now
			Return NewItem
		End Function

		''' <summary>
		''' Remove a particular instance of the object from this collection
		''' </summary>
		''' <param name="Item"></param>
		''' <remarks></remarks>
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMmMatterCaseTypes) Implements IUserDefinedMmMatterCaseTypees.Remove

			MyBase.Remove(Item)
		End Sub

#End Region 'METHODS

#Region " SCHEMA "

		''' <summary>
		''' Initialize the schema for this object list (which is held in the parent object).
		''' </summary>
		''' <remarks>
		''' The real information is stored in the object.
		''' All references are to the data model,so changes to the constraint names etc need only change here, not through out the code
		''' </remarks>
		Protected Overrides Sub InitializeSchema()

			' The column order, key positions and limits set here drive how rows are read and
			' checked. The property names must match the strings the record class passes to Getter
			' and Setter.
			Dim sch As ISchema = New Schema
			sch.Name = _ListInterface.FullName
			sch.ItemCaption = "Member Matter Case Types"
			sch.TableName = "USR_MM_MATTER_CASE_TYPES"
			sch.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Dim piMasterCustomerId As New StringValuePropertyInfo
			With piMasterCustomerId
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"

				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.NormalValue

				.Caption = "Master Customer Id"
				.Description = "Master Customer Id"

				.IsValueType = True
				.IsRequired = True

				.Unicode = False
				' Key positions 1 to 4 give the key order: customer, sub-customer, matter, then
				' case type. These are the same four fields Fill filters on. The audit columns use
				' 0.
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 12

			End With
			sch.Add(piMasterCustomerId)
			Dim piSubcustomerId As New IntegerValuePropertyInfo
			With piSubcustomerId
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"

				.Type = GetType(Integer)
				.PropertyType = PropertyTypeEnum.NormalValue

				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id"

				.IsValueType = True
				.IsRequired = True

				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = AccessModifiers.Public
				.DefaultValue = 0
				.MinValue = 0
				' The sub-customer id is limited to 0 through 999 and defaults to 0.
				.MaxValue = 999

			End With
			sch.Add(piSubcustomerId)
			Dim piMatterId As New LongValuePropertyInfo
			With piMatterId
				.Name = "MatterId"
				.ColumnName = "MATTER_ID"

				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.NormalValue

				.Caption = "Matter Id"
				.Description = "Matter Id"

				.IsValueType = True
				.IsRequired = True

				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = AccessModifiers.Public
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999

			End With
			sch.Add(piMatterId)
			Dim piCaseType As New CodePropertyInfo
			With piCaseType
				.Name = "CaseType"
				.ColumnName = "CASE_TYPE"

				.Type = GetType(AppCode)
				.PropertyType = PropertyTypeEnum.Code

				.Caption = "Case Type"
				.Description = "Case Type"

				.IsValueType = True
				.IsRequired = True

				.Unicode = False
				.KeyPosition = 4
				.AccessModifier = AccessModifiers.Public
				' These parameters pick the code list, subsystem USR with type MM_CASE_TYPES, that
				' case type values come from.
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "MM_CASE_TYPES", False))

			End With
			sch.Add(piCaseType)
			Dim piAddedBy As New StringValuePropertyInfo
			With piAddedBy
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"

				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.NormalValue

				.Caption = "Added By"
				.Description = "Added By"

				.IsValueType = True
				.IsRequired = True

				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 20

			End With
			sch.Add(piAddedBy)
			Dim piAddedOn As New DateValuePropertyInfo
			With piAddedOn
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"

				.Type = GetType(DateTime)
				.PropertyType = PropertyTypeEnum.NormalValue

				.Caption = "Added On"
				.Description = "Added On"

				.IsValueType = True
				.IsRequired = True

				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				' Now is read once, when this schema is built, so CreateNew sets AddedOn when each
				' record is made.
				.DefaultValue = Now

			End With
			sch.Add(piAddedOn)
			Dim piChangedBy As New StringValuePropertyInfo
			With piChangedBy
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"

				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.NormalValue

				.Caption = "Modified By"
				.Description = "Modified By"

				.IsValueType = True
				' The modified-by and modified-on columns are optional, unlike the added columns,
				' so a new record may leave them unset.
				.IsRequired = False

				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 20

			End With
			sch.Add(piChangedBy)
			Dim piChangedOn As New DateValuePropertyInfo
			With piChangedOn
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"

				.Type = GetType(DateTime)
				.PropertyType = PropertyTypeEnum.NormalValue

				.Caption = "Modified On"
				.Description = "Modified On"

				.IsValueType = True
				.IsRequired = False

				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public

			End With
			sch.Add(piChangedOn)
			Dim piConcurrencyId As New LongValuePropertyInfo
			With piConcurrencyId
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"

				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.NormalValue

				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"

				.IsValueType = True
				.IsRequired = True

				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999

			End With
			sch.Add(piConcurrencyId)
			Schemas.Add(sch)

		End Sub

#End Region 'SCHEMA

#Region " DISCOVERY "

		''' <summary>
		''' Uses the item type's own shared PropertyDescriptors method when it has one. Otherwise it
		''' falls back to TypeDescriptor reflection. FlattenHierarchy lets the lookup find that
		''' method when it is declared on a base type.
		''' </summary>
		Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection

			Dim tp As Type
			Dim mi As System.Reflection.MethodInfo

			tp = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMmMatterCaseTypes))
			mi = tp.GetMethod("PropertyDescriptors", Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)

			If mi Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(tp)
			Else
				Return DirectCast(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function

#End Region 'DISCOVERY

	End Class
End Namespace
