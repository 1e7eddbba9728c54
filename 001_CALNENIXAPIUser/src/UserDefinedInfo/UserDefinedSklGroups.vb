' Defines the collection of user-defined skill groups. It names itself, binds its interfaces to
' concrete types through App.GetAPITypeForInterface, and builds the schema that maps each
' UserDefinedSklGroup property to a column of USR_SKL_GROUP and to two child collections.
' Fill(GroupId) narrows loading to one group through the shared Filter. AddNew chains CreateNew,
' Add and Item, so a new group is stamped with AddedOn, appended and returned. The schema names
' registered here are the keys UserDefinedSklGroup passes to Getter and Setter, so both files must
' change together.
Option Strict On

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

	<Serializable()> _
	Public Class UserDefinedSklGroups
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedSklGroups

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' Keeps any name already supplied by the Name/ParentObject constructor and falls back to
		''' the class name only when that name is empty. The concrete list and item types are looked
		''' up from the interface mapping rather than fixed to these classes.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedSklGroups"
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.Skill
			_ListInterface = GetType(IUserDefinedSklGroups)
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSklGroup)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklGroup Implements IUserDefinedSklGroups.Item
			Get
				' Out-of-range indexes return Nothing instead of throwing. With three items,
				' indexes 0 to 2 return items, and -1 or 3 return Nothing.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return DirectCast(MyBase.Item(nIndex), IUserDefinedSklGroup)
				Else
					Return Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Sub Fill(ByVal GroupId As Long) Implements IUserDefinedSklGroups.Fill
			' Clearing the filter first stops criteria from an earlier Fill from combining with
			' this one. The id is passed as text, so 42 becomes the filter value "42", and the
			' parameterless base Fill then loads using that filter.
			Filter.Reset()
			Filter.Add("GroupId", CStr(GroupId))
			Fill()
		End Sub

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSklGroup) As Integer Implements IUserDefinedSklGroups.Add
			MyBase.Add(Item)
			' Assumes the base Add appends at the end, so the new item's index is the count minus
			' one; adding to a collection of two items returns 2.
			Return Me.Count - 1
		End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedSklGroup Implements IUserDefinedSklGroups.AddNew
			' The order matters: CreateNew builds and stamps the item, Add appends it and returns
			' its index, and Item reads it back, so the caller gets the instance now held in the
			' collection.
			Return Item(Add(CreateNew))
		End Function

		Public Shadows Function CreateNew() As IUserDefinedSklGroup Implements IUserDefinedSklGroups.CreateNew
			Dim newItem As IUserDefinedSklGroup = DirectCast(MyBase.BaseCreateNew, IUserDefinedSklGroup)
			' Stamps the creation time from the local clock on each new item; AddedOn is the only
			' field set here.
			newItem.AddedOn = DateTime.Now
			Return newItem
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSklGroup) Implements IUserDefinedSklGroups.Remove
			MyBase.Remove(Item)
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim schema As ISchema = New Schema()
			schema.Name = _ListInterface.FullName
			schema.ItemCaption = "Skill Group"
			' Each property below is registered under the same Name that UserDefinedSklGroup uses
			' with Getter and Setter, and ColumnName gives its column in this table.
			schema.TableName = "USR_SKL_GROUP"
			schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Dim propGroupId As LongValuePropertyInfo = New LongValuePropertyInfo()
			With propGroupId
				.Name = "GroupId"
				.ColumnName = "GROUP_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Group Id"
				.Description = "Group Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' GroupId is the only property with a nonzero KeyPosition, which makes it the sole
				' key. It is auto-numbered, limited to 0 through 999999999999, and defaults to 0.
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.ReadOnly
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			schema.Add(propGroupId)

			Dim propGroupName As StringValuePropertyInfo = New StringValuePropertyInfo()
			With propGroupName
				.Name = "GroupName"
				.ColumnName = "GROUP_NAME"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Group Name"
				.Description = "Group Name"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 50
			End With
			schema.Add(propGroupName)

			Dim propAssessment As CodePropertyInfo = New CodePropertyInfo()
			With propAssessment
				.Name = "Assessment"
				.ColumnName = "ASSESSMENT"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				.PropertyType = PropertyTypeEnum.Code
				.Caption = "Assessment"
				.Description = "Assessment"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly

				' These two parameters select which code list Assessment values come from:
				' subsystem USR, type SKILL_ASSESSMENTS.
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "SKILL_ASSESSMENTS", False))

			End With
			schema.Add(propAssessment)

			Dim propAddedBy As StringValuePropertyInfo = New StringValuePropertyInfo()
			With propAddedBy
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 20
			End With
			schema.Add(propAddedBy)

			Dim propAddedOn As DateValuePropertyInfo = New DateValuePropertyInfo()
			With propAddedOn
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(DateTime)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
				' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
				' each new row's own creation time.
				.DefaultValue = DateTime.Now
			End With
			schema.Add(propAddedOn)

			Dim propChangedBy As StringValuePropertyInfo = New StringValuePropertyInfo()
			With propChangedBy
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
				.MaxLength = 20
			End With
			schema.Add(propChangedBy)

			Dim propChangedOn As DateValuePropertyInfo = New DateValuePropertyInfo()
			With propChangedOn
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(DateTime)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
			End With
			schema.Add(propChangedOn)

			Dim propConcurrencyId As LongValuePropertyInfo = New LongValuePropertyInfo()
			With propConcurrencyId
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadOnly
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			schema.Add(propConcurrencyId)

			''Relations
			Dim propAssociation As ListPropertyInfo
			propAssociation = New ListPropertyInfo()
			With propAssociation
				.Name = "UserDefinedSklGroupAssignments"
				.Type = GetType(IUserDefinedSklGroupAssignments)
				.PropertyType = PropertyTypeEnum.CollectionReference
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedSklGroupAssignments)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				' Pairs this group's GroupId with the child collection's GroupId, so assignments
				' belong to the group that shares their id. The relationship is a composition with
				' propagation set to Always.
				.Relationship.Add(New RelationshipPair("GroupId", "GroupId", True, ValuePropogationFlags.Always))
				.Relationship.RelationshipType = RelationshipTypeEnum.Composition
				.AccessModifier = AccessModifiers.ReadOnly
			End With
			schema.Add(propAssociation)

			propAssociation = New ListPropertyInfo()
			With propAssociation
				.Name = "UserDefinedSklGroupSkills"
				.Type = GetType(IUserDefinedSklGroupSkills)
				.PropertyType = PropertyTypeEnum.CollectionReference
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedSklGroupSkills)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				' Uses the same GroupId link and composition as the assignments relation, here for
				' the group's skills.
				.Relationship.Add(New RelationshipPair("GroupId", "GroupId", True, ValuePropogationFlags.Always))
				.Relationship.RelationshipType = RelationshipTypeEnum.Composition
				.AccessModifier = AccessModifiers.ReadOnly
			End With
			schema.Add(propAssociation)

			' Registers the finished schema; every property above is added to it before this call.
			Schemas.Add(schema)
		End Sub


		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			' Resolves the concrete item type, then prefers a public static PropertyDescriptors
			' method on it or on any base class (FlattenHierarchy). When no such method exists, it
			' falls back to the standard TypeDescriptor properties.
			Dim modelType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedSklGroup))
			Dim mi As System.Reflection.MethodInfo = modelType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
			If mi Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(modelType)
			Else
				Return DirectCast(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If

		End Function

	End Class
End Namespace
