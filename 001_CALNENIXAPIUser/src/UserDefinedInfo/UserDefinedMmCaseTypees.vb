Imports System.Runtime.Serialization

Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	''' <summary>
	''' List of UserDefinedMmCaseTypes business objects.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMmCaseTypees
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedMmCaseTypees

		#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Sets the name and the list and item types. The concrete types come from App by
		''' interface, so whatever type App maps to IUserDefinedMmCaseTypes is what this collection
		''' holds.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' Only supplies the default when no name is set yet, so a name already given is kept.
			If Name.Length = 0 Then Name = "UserDefinedMmCaseTypees"
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
			_ListInterface = GetType(IUserDefinedMmCaseTypees)
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedMmCaseTypes)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		''' <summary>
		''' Creates a User collection.
		''' </summary>
		''' <param name="OrgId"></param>
		''' <param name="OrgUnitId"></param>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' Creates a collection of related objects.
		''' </summary>
		''' <param name="Name"></param>
		''' <param name="ParentObject">The parent object.</param>
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

#Region " Item Property "

		''' <summary>
		''' Retreives the object at the passed index.  If you want to add an object to the collection use Add or AddNew.
		''' </summary>
		''' <param name="nIndex">Index value indicating the relative position in the collection for the item in question.</param>
		''' <returns>The UserDefinedMmCaseTypes object corresponding to the index passed.</returns>
		''' <remarks>Bounds are 0 based and checking is performed.  If you try to access an
		'''   object that does not exist the value returned is nothing (null in C#).</remarks>
		Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmCaseTypes Implements IUserDefinedMmCaseTypees.Item
			Get
				' Out-of-range indexes return Nothing rather than throwing. With three items, both
				' -1 and 3 give Nothing.
				If nIndex >= 0 And nIndex < Me.Items.Count Then
					Return CType(MyBase.Item(nIndex), CALNENIX.API.User.UserDefinedInfo.IUserDefinedMmCaseTypes)
				End If

				Return Nothing
			End Get
		End Property

#End Region

#Region " Fill Method "

		''' <summary>
		''' Loads all records using the supplied information.
		''' </summary>
		''' <param name="ServiceCode">A Service code value.</param>
		''' <param name="CaseType">A Case type value.</param>
		Public Overridable Overloads Sub Fill(ByVal ServiceCode As String, ByVal CaseType As String) Implements IUserDefinedMmCaseTypees.Fill

			' Clearing first keeps criteria from an earlier Fill out of this load. The two filters
			' are the two key columns, ServiceCode and CaseType.
			Filter.Reset()
			Filter.Add("ServiceCode", ServiceCode)
			Filter.Add("CaseType", CaseType)
			Fill()

		End Sub

#End Region

#Region " Add Methods "

		''' <summary>
		''' Adds the passed UserDefinedMmCaseTypes object to the collection.
		''' </summary>
		''' <param name="Item">The UserDefinedMmCaseTypes object to add to the collection.</param>
		''' <returns>The zero based index where object was added.</returns>
		''' <remarks>An error is thrown if the item passed is already in the collection.</remarks>
		Public Overridable Function Add(ByVal Item As IUserDefinedMmCaseTypes) As Integer Implements IUserDefinedMmCaseTypees.Add
			MyBase.Add(Item)
			' Reports the last position, which holds the new item only if the base appends at the
			' end. For a collection of four, the new item's index is 4.
			Return (Me.Count - 1)
		End Function

		''' <summary>
		''' Adds a new UserDefinedMmCaseTypes object to the collection.
		''' </summary>
		''' <returns>A reference to the newly created UserDefinedMmCaseTypes object.</returns>
		Public Overridable Function AddNew() As IUserDefinedMmCaseTypes Implements IUserDefinedMmCaseTypees.AddNew
			' Creates a configured item, adds it, then reads it back through Item by the index Add
			' returned.
			Return Me.Item(Me.Add(CreateNew))
		End Function

#End Region

#Region " CreateNew Methods "

		''' <summary>
		''' Creates a new UserDefinedMmCaseTypes object that is properly configured to be a member of this collection.
		''' </summary>
		''' <returns>An UserDefinedMmCaseTypes object.</returns>
		Public Overloads Function CreateNew() As IUserDefinedMmCaseTypes Implements IUserDefinedMmCaseTypees.CreateNew
			Dim newItem As IUserDefinedMmCaseTypes = CType(MyBase.BaseCreateNew(), IUserDefinedMmCaseTypes)
			newItem.AddedOn = Date.Now
			Return newItem
		End Function

#End Region

#Region " Remove Method "

		''' <summary>
		''' Removes the passed UserDefinedMmCaseTypes object from the collection.
		''' </summary>
		''' <param name="Item">The UserDefinedMmCaseTypes object to be removed from the collection.</param>
		''' <remarks>An error is thrown if the object is not already in the collection.</remarks>
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMmCaseTypes) Implements IUserDefinedMmCaseTypees.Remove
			MyBase.Remove(Item)
		End Sub

#End Region

#Region " InitializeSchema Method "

		''' <summary>
		''' Initializes the schema object for this UserDefinedMmCaseTypees instance.
		''' </summary>
		Protected Overrides Sub InitializeSchema()

			Dim strProperty As CALNENIX.API.Core.StringValuePropertyInfo
			Dim cdeProperty As CALNENIX.API.Core.CodePropertyInfo
			Dim datProperty As CALNENIX.API.Core.DateValuePropertyInfo
			Dim lngProperty As CALNENIX.API.Core.LongValuePropertyInfo

			' The schema is named after the list interface's full name and maps to table
			' USR_MM_CASE_TYPES.
			Dim Schema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "Member Matter Case Types"
			Schema.TableName = "USR_MM_CASE_TYPES"
			Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

			' Define the ServiceCode property.
			strProperty = New CALNENIX.API.Core.StringValuePropertyInfo
			With strProperty
				.Name = "ServiceCode"
				.ColumnName = "SERVICE_CODE"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
				.Caption = "Service Code"
				.Description = "Service Code"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' ServiceCode is the first part of the key. CaseType at position 2 is the second,
				' and 0 marks a column outside the key.
				.KeyPosition = 1
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				' Matches the 1 to 24 character range documented on the item's ServiceCode
				' property.
				.MaxLength = 24
			End With
			Schema.Add(strProperty)

			' Define the CaseType property.
			cdeProperty = New CALNENIX.API.Core.CodePropertyInfo
			With cdeProperty
				.Name = "CaseType"
				.ColumnName = "CASE_TYPE"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DomainType
				.Caption = "Case Type"
				.Description = "Case Type"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				' These parameters pick which code list supplies the valid case types: subsystem
				' USR, type MM_CASE_TYPES.
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "MM_CASE_TYPES", False))
			End With
			Schema.Add(cdeProperty)

			' Define the AddedBy property.
			strProperty = New CALNENIX.API.Core.StringValuePropertyInfo
			With strProperty
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.MaxLength = 20
			End With
			Schema.Add(strProperty)

			' Define the AddedOn property.
			datProperty = New CALNENIX.API.Core.DateValuePropertyInfo
			With datProperty
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				' Date.Now is read once, when this schema is built, and that single instant is the
				' stored default, so CreateNew sets AddedOn to the time each item is created.
				.DefaultValue = Date.Now
			End With
			Schema.Add(datProperty)

			' Define the ChangedBy property.
			strProperty = New CALNENIX.API.Core.StringValuePropertyInfo
			With strProperty
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.MaxLength = 20
			End With
			Schema.Add(strProperty)

			' Define the ChangedOn property.
			datProperty = New CALNENIX.API.Core.DateValuePropertyInfo
			With datProperty
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
			End With
			Schema.Add(datProperty)

			' Define the ConcurrencyId property.
			lngProperty = New CALNENIX.API.Core.LongValuePropertyInfo
			With lngProperty
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
				.DefaultValue = 0
				.MinValue = 0L
				' The upper bound is twelve nines, so the id fits in at most twelve digits.
				.MaxValue = 999999999999L
			End With
			Schema.Add(lngProperty)

			' The schema is registered only after every property has been added to it.
			Me.Schemas.Add(Schema)

		End Sub

#End Region

#Region " PropertyDescriptors Method "

		''' <summary>
		''' Allows for the ability to reflect on the collection and retreive all of the PropertyDescriptor for this Collection.
		''' </summary>
		''' <returns>PropertyDescriptorCollection object.</returns>
		Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

			' Use the item type's own property descriptors when it provides them.
			Dim mi As System.Reflection.MethodInfo
			' Resolves the item type through App, the same way InitializeClass does, so the
			' descriptors describe the type actually created.
			Dim itemType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedMmCaseTypes))
			' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class
			' be found too. It is invoked with no instance and no arguments.
			mi = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
			If mi Is Nothing Then
				' Without such a method, standard TypeDescriptor reflection over the item type is
				' used.
				Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
			Else
				Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If

		End Function

#End Region

	End Class

End Namespace
