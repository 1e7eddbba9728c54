' Supplies the typed collection for staff project role rows. InitializeClass resolves the concrete
' list and item types, and InitializeSchema registers one schema that maps each item property name
' to a column, with its key position and limits. The typed members wrap the base collection: Fill
' replaces the filter with both key parts before loading, AddNew creates an item stamped with the
' current time and appends it, and the indexer returns Nothing outside the valid range.
' PropertyDescriptors lets data binding ask the resolved item type for its properties.
Imports System.Collections.Generic
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Interfaces

Namespace UserDefinedInfo
	''' <summary>
	''' Collection of rows from USR_MELSALIN_STAFF_PROJECT_ROLE, one per user and role code. The
	''' composite key is UserId then RoleCode.
	''' </summary>
	<Serializable> _
	Public Class UserDefinedMelsalinStaffProjectRoles
		Inherits BusinessObjectCollection
		Implements IUserDefinedMelsalinStaffProjectRoles
#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
#End Region

		''' <summary>
		''' Sets the name only when it is still empty, so a name given to the Name and ParentObject
		''' constructor is kept.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If Name.Length = 0 Then Name = "UserDefinedMelsalinStaffProjectRoles"
			CALNENIXNamespace = Enumerations.NamespaceEnum.USR
			_ListInterface = GetType(IUserDefinedMelsalinStaffProjectRoles)
			' List and item types come from the interface-to-type lookup, so the classes actually
			' built at run time can differ from the ones in this file.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedMelsalinStaffProjectRole)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public ReadOnly Property Item(ByVal nIndex As Int32) As IUserDefinedMelsalinStaffProjectRole Implements IUserDefinedMelsalinStaffProjectRoles.Item
			Get
				' An index outside 0 to Count - 1 gives Nothing rather than an exception. For
				' example, with three items, index 3 or -1 returns Nothing. Both comparisons are
				' always evaluated because the code uses And.
				If (nIndex >= 0) And (nIndex < Items.Count) Then
					Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinStaffProjectRole)
				Else
					Return Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Sub Fill(ByVal UserId As String, ByVal RoleCode As String) Implements IUserDefinedMelsalinStaffProjectRoles.Fill
			' Clears any earlier criteria so that only this user and role code narrow the load.
			Filter.Reset()
			Filter.Add("UserId", UserId)
			Filter.Add("RoleCode", RoleCode)
			' The base Fill runs with the two key filters just set, which selects at most the one
			' row with that composite key.
			Fill()
		End Sub

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinStaffProjectRole) As Integer Implements IUserDefinedMelsalinStaffProjectRoles.Add
			MyBase.Add(CType(Item, IBusinessObject))
			' The index returned is the last position, Count - 1. AddNew passes it straight back
			' to the indexer to fetch the item it just added.
			Return Me.Count - 1
		End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinStaffProjectRole Implements IUserDefinedMelsalinStaffProjectRoles.AddNew
			' Creates the item, appends it, and then returns it through the typed indexer.
			Return Me(Me.Add(CreateNew))
		End Function

		Public Function CreateNew() As IUserDefinedMelsalinStaffProjectRole Implements IUserDefinedMelsalinStaffProjectRoles.CreateNew
			' CreateNew does not add the item to this collection. Call AddNew, or pass the result
			' to Add, to include it.
			Dim newItem As IUserDefinedMelsalinStaffProjectRole = CType(MyBase.BaseCreateNew(), IUserDefinedMelsalinStaffProjectRole)
			' Each new item gets the clock time at the moment it is created, whatever default the
			' schema holds.
			newItem.AddedOn = DateTime.Now
			Return newItem
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinStaffProjectRole) Implements IUserDefinedMelsalinStaffProjectRoles.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim addedByInfo As StringValuePropertyInfo
			Dim addedOnInfo As DateValuePropertyInfo
			Dim assignedFlagInfo As BooleanValuePropertyInfo
			Dim changedByInfo As StringValuePropertyInfo
			Dim changedOnInfo As DateValuePropertyInfo
			Dim concurrencyIdInfo As LongValuePropertyInfo
			Dim schema As ISchema = New Schema
			' The schema is named after the list interface's full name, not the collection's Name.
			schema.Name = _ListInterface.FullName
			schema.ItemCaption = "Staff Project Role"
			schema.TableName = "USR_MELSALIN_STAFF_PROJECT_ROLE"
			schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
			'''''''''''''''''''''''''''''''''''
			' Define Property Infos
			'''''''''''''''''''''''''''''''''''
			Dim roleCodeInfo As StringValuePropertyInfo
			Dim userIdInfo As StringValuePropertyInfo = New StringValuePropertyInfo
			With userIdInfo
				.Name = "UserId"
				.ColumnName = "USER_ID"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Persistent
				.Caption = "User Id"
				.Description = "User Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' KeyPosition orders the composite key: UserId is 1 and RoleCode is 2, while 0
				' marks a column as outside the key.
				.KeyPosition = 1
				.AccessModifier = Enumerations.AccessModifiers.Public
				' UserId may hold up to 20 characters. RoleCode allows 24.
				.MaxLength = 20
			End With
			CType(schema, IPropertyInfoList).Add(userIdInfo)

			roleCodeInfo = New StringValuePropertyInfo
			With roleCodeInfo
				.Name = "RoleCode"
				.ColumnName = "ROLE_CODE"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Persistent
				.Caption = "Role Code"
				.Description = "Role Code"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = Enumerations.AccessModifiers.Public
				.MaxLength = 24
			End With
			CType(schema, IPropertyInfoList).Add(roleCodeInfo)

			assignedFlagInfo = New BooleanValuePropertyInfo
			With assignedFlagInfo
				.Name = "AssignedFlag"
				.ColumnName = "ASSIGNED_FLAG"
				.Type = GetType(Boolean)
				.PropertyType = Enumerations.PropertyTypeEnum.Persistent
				.Caption = "Assigned Flag"
				.Description = "Assigned Flag"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Public
				' A new row starts unassigned unless this flag is set.
				.DefaultValue = False
			End With
			CType(schema, IPropertyInfoList).Add(assignedFlagInfo)

			addedByInfo = New StringValuePropertyInfo
			With addedByInfo
				.Name = "AddedBy"
				' The audit properties map to columns whose names differ from the property names:
				' ADDOPER, ADDDATE, MODOPER and MODDATE.
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Persistent
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Public
				.MaxLength = 20
			End With
			CType(schema, IPropertyInfoList).Add(addedByInfo)

			addedOnInfo = New DateValuePropertyInfo
			With addedOnInfo
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(DateTime)
				.PropertyType = Enumerations.PropertyTypeEnum.Persistent
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Public
				' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn
				' to the time each row is created.
				.DefaultValue = DateTime.Now
			End With
			CType(schema, IPropertyInfoList).Add(addedOnInfo)

			changedByInfo = New StringValuePropertyInfo
			With changedByInfo
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.Persistent
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Public
				.MaxLength = 20
			End With
			CType(schema, IPropertyInfoList).Add(changedByInfo)

			changedOnInfo = New DateValuePropertyInfo
			With changedOnInfo
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(DateTime)
				.PropertyType = Enumerations.PropertyTypeEnum.Persistent
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Public
			End With
			CType(schema, IPropertyInfoList).Add(changedOnInfo)

			concurrencyIdInfo = New LongValuePropertyInfo
			With concurrencyIdInfo
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = Enumerations.PropertyTypeEnum.Persistent
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Public
				' Starts at 0 and is allowed from 0 up to 999999999999, twelve nines.
				.DefaultValue = 0
				.MinValue = 0L
				.MaxValue = 999999999999L
			End With
			CType(schema, IPropertyInfoList).Add(concurrencyIdInfo)

			'''''''''''''''''''''''''''''''''''
			' Add Schema to Schema Collection
			'''''''''''''''''''''''''''''''''''
			Schemas.Add(schema)
		End Sub

		''' <summary>
		''' Used where only the interface is known. It returns the property descriptors for whatever
		''' item type the application resolves for the item interface.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim UserDefinedMelsalinStaffProjectRoleType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinStaffProjectRole))
			' FlattenHierarchy lets the search also find a public static PropertyDescriptors
			' method that is inherited from a base class.
			Dim propertyDescriptorsMethod As System.Reflection.MethodInfo = UserDefinedMelsalinStaffProjectRoleType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
			If propertyDescriptorsMethod IsNot Nothing Then
				' The method is static, so it is invoked with no target and no arguments.
				Return CType(propertyDescriptorsMethod.Invoke(Nothing, Nothing), ComponentModel.PropertyDescriptorCollection)
			Else
				' If the item type has no such method, standard reflection of its public
				' properties is used instead.
				Return System.ComponentModel.TypeDescriptor.GetProperties(UserDefinedMelsalinStaffProjectRoleType)
			End If
		End Function
	End Class

End Namespace
