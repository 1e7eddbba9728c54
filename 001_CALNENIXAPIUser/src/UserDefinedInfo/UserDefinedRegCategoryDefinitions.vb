' Holds a list of registration category definitions and supplies the metadata that ties them to
' the USR_REG_CATEGORY_DEFINITION table. InitializeClass names the collection and resolves the
' concrete list and item types from their interfaces. InitializeSchema registers one schema
' describing each column, its limits, the three-part key, and a child list of criteria linked by
' that key. Fill narrows loading to one key by setting the filter before calling the base Fill.
' AddNew chains CreateNew, Add and Item to create, insert and return a new record stamped with its
' creation time.
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.[Global]

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedRegCategoryDefinitions
		Inherits BusinessObjectCollection
		Implements IUserDefinedRegCategoryDefinitions

#Region "Public and Protected Methods"
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' A Name given here survives InitializeClass, which only supplies the default name when
		''' Name is empty.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		Public Sub New( _
			 ByVal info As System.Runtime.Serialization.SerializationInfo, _
			 ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#Region "Methods"

		''' <summary>
		''' Types are resolved through App.GetAPITypeForInterface rather than fixed. The concrete
		''' classes used for the list and its items are therefore whatever that lookup maps each
		''' interface to.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedRegCategoryDefinitions"
			Me.CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
			Me._ListInterface = GetType(IUserDefinedRegCategoryDefinitions)
			Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
			Me._ItemInterface = GetType(IUserDefinedRegCategoryDefinition)
			Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
		End Sub

		''' <summary>
		''' Guards the index instead of throwing: with three items, indexes 0 to 2 return an item,
		''' while -1 or 3 return Nothing. And evaluates both comparisons, which has no effect here
		''' since neither has side effects.
		''' </summary>
		Default Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedRegCategoryDefinition Implements IUserDefinedRegCategoryDefinitions.Item
			Get
				If nIndex >= 0 And nIndex < Me.Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedRegCategoryDefinition)
				Else
					Return Nothing
				End If
			End Get
		End Property
#End Region

#Region "Action Methods"
		''' <summary>
		''' The filter is reset before the three key columns (KeyPosition 1 to 3 in the schema) are
		''' added. The parameterless base Fill then loads with that filter.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal RegistrationCategory As String) Implements IUserDefinedRegCategoryDefinitions.Fill
			Filter.Reset()
			Filter.Add("OrganizationId", OrganizationId)
			Filter.Add("OrganizationUnitId", OrganizationUnitId)
			Filter.Add("RegistrationCategory", RegistrationCategory)
			Fill()
		End Sub

		''' <summary>
		''' Returns Count - 1 after the base Add, which is the new item's index when it is appended
		''' at the end; with two items already present, the added one gets index 2.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedRegCategoryDefinition) As Integer Implements IUserDefinedRegCategoryDefinitions.Add
			MyBase.Add(CType(Item, IBusinessObject))

			Return (Me.Count - 1)
		End Function

		''' <summary>
		''' CreateNew builds the object, Add inserts it and yields its index, and Item fetches it
		''' back through the index-guarded property, so a bad index gives Nothing rather than an
		''' exception.
		''' </summary>
		Public Overridable Function AddNew() As IUserDefinedRegCategoryDefinition Implements IUserDefinedRegCategoryDefinitions.AddNew
			Return Item(Add(CreateNew()))
		End Function

		''' <summary>
		''' AddedOn is assigned here explicitly instead of being left to the schema default. The
		''' object is not yet in the collection at this point, which is why AddNew still calls Add.
		''' </summary>
		Public Overloads Function CreateNew() As IUserDefinedRegCategoryDefinition Implements IUserDefinedRegCategoryDefinitions.CreateNew
			Dim objItem As IUserDefinedRegCategoryDefinition = CType(Me.BaseCreateNew(), IUserDefinedRegCategoryDefinition)
			objItem.AddedOn = Date.Now
			Return objItem
		End Function

		''' <summary>
		''' The cast to IBusinessObject routes the call to the base collection's Remove.
		''' </summary>
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedRegCategoryDefinition) Implements IUserDefinedRegCategoryDefinitions.Remove
			MyBase.Remove(CType(Item, IBusinessObject))

		End Sub
#End Region

#End Region

#Region "Schema Initialization"
		''' <summary>
		''' Builds a single schema for the list interface. Each property info sets Name to the
		''' string used by the item's Getter and Setter, and ColumnName to the table column.
		''' KeyPosition 1, 2 and 3 order the composite key, and 0 marks a non-key column.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim objAddedByProp As StringValuePropertyInfo
			Dim objAddedOnProp As DateValuePropertyInfo
			Dim objCategoryDescriptionProp As StringValuePropertyInfo, objChangedByProp As StringValuePropertyInfo
			Dim objChangedOnProp As DateValuePropertyInfo
			Dim objConcurrencyIdProp As LongValuePropertyInfo
			Dim objOrganizationIdProp As StringValuePropertyInfo, objOrganizationUnitIdProp As StringValuePropertyInfo
			Dim objySchema As ISchema

#Region "UserDefinedRegCategoryDefinitions"
			objySchema = New Schema()
			objySchema.Name = _ListInterface.FullName
			objySchema.ItemCaption = "Reg Category Definition"
			objySchema.TableName = "USR_REG_CATEGORY_DEFINITION"
			objySchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			' MaxLength bounds each string: 8 for both organization identifiers, 24 for the
			' category, 255 for the description and 20 for each operator name.
			objOrganizationIdProp = New StringValuePropertyInfo()
			Dim objRegistrationCategoryProp As StringValuePropertyInfo
			Dim objSortOrderProp As IntegerValuePropertyInfo
			Dim ojbyChildProp As ListPropertyInfo
			With objOrganizationIdProp
				.Name = "OrganizationId"
				.ColumnName = "ORG_ID"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Org Id"
				.Description = "Org Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 8
			End With
			objySchema.Add(objOrganizationIdProp)

			objOrganizationUnitIdProp = New StringValuePropertyInfo()
			With objOrganizationUnitIdProp
				.Name = "OrganizationUnitId"
				.ColumnName = "ORG_UNIT_ID"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Org Unit Id"
				.Description = "Org Unit Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 8
			End With
			objySchema.Add(objOrganizationUnitIdProp)

			objRegistrationCategoryProp = New StringValuePropertyInfo()
			With objRegistrationCategoryProp
				.Name = "RegistrationCategory"
				.ColumnName = "REGISTRATION_CATEGORY"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Registration Category"
				.Description = "Registration Category"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 24
			End With
			objySchema.Add(objRegistrationCategoryProp)

			objCategoryDescriptionProp = New StringValuePropertyInfo()
			With objCategoryDescriptionProp
				.Name = "CategoryDescription"
				.ColumnName = "CATEGORY_DESCRIPTION"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Category Description"
				.Description = "Category Description"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 255
			End With
			objySchema.Add(objCategoryDescriptionProp)

			' SortOrder is the only integer column and carries a numeric range instead of a
			' MaxLength; a stored value outside 0 to 999 falls outside the range given here.
			objSortOrderProp = New IntegerValuePropertyInfo()
			With objSortOrderProp
				.Name = "SortOrder"
				.ColumnName = "SORT_ORDER"
				.Type = GetType(Integer)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Sort Order"
				.Description = "Sort Order"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999
			End With
			objySchema.Add(objSortOrderProp)

			objAddedByProp = New StringValuePropertyInfo()
			With objAddedByProp
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 20
			End With
			objySchema.Add(objAddedByProp)

			objAddedOnProp = New DateValuePropertyInfo()
			With objAddedOnProp
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				' Date.Now is read once when this schema is built, so CreateNew sets AddedOn to each
				' record's own creation time.
				.DefaultValue = Date.Now
			End With
			objySchema.Add(objAddedOnProp)

			' ChangedBy and ChangedOn are the only value properties marked not required. Every
			' other column, including AddedBy and AddedOn, has IsRequired True.
			objChangedByProp = New StringValuePropertyInfo()
			With objChangedByProp
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 20
			End With
			objySchema.Add(objChangedByProp)

			objChangedOnProp = New DateValuePropertyInfo()
			With objChangedOnProp
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
			End With
			objySchema.Add(objChangedOnProp)

			objConcurrencyIdProp = New LongValuePropertyInfo()
			With objConcurrencyIdProp
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.DefaultValue = 0
				' The bounds are written as Long literals because 999999999999 exceeds the Integer
				' maximum of 2147483647.
				.MinValue = 0L
				.MaxValue = 999999999999L
			End With
			objySchema.Add(objConcurrencyIdProp)

			' The child list has no column. Each RelationshipPair maps a key property here to the
			' same-named property on the criteria items, marked True and
			' ValuePropogationFlags.Always. Together the three pairs repeat the parent's full key.
			ojbyChildProp = New ListPropertyInfo()
			With ojbyChildProp
				.Name = "UserDefinedRegCategoryDefinitionCriterias"
				.Type = GetType(IUserDefinedRegCategoryDefinitionCriterias)
				.PropertyType = PropertyTypeEnum.Collection
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedRegCategoryDefinitionCriterias)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("OrganizationId", "OrganizationId", True, ValuePropogationFlags.Always))
				.Relationship.Add(New RelationshipPair("OrganizationUnitId", "OrganizationUnitId", True, ValuePropogationFlags.Always))
				.Relationship.Add(New RelationshipPair("RegistrationCategory", "RegistrationCategory", True, ValuePropogationFlags.Always))
				.Relationship.RelationshipType = RelationshipTypeEnum.Standard
				.AccessModifier = AccessModifiers.Public
			End With
			objySchema.Add(ojbyChildProp)
			Schemas.Add(objySchema)

#End Region

		End Sub
#End Region

		''' <summary>
		''' Resolves the concrete item type, then looks for a public static PropertyDescriptors
		''' method on it, including inherited ones through FlattenHierarchy. If one is found it is
		''' invoked with no instance and no arguments; otherwise the descriptors come from
		''' TypeDescriptor.GetProperties.
		''' </summary>
		Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim ObjectType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedRegCategoryDefinition))
			Dim PropsMethod As System.Reflection.MethodInfo = ObjectType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or _
								  System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
			' Nothing means the item type offers no such static method, so the standard
			' reflection-based descriptors are used instead.
			If PropsMethod Is Nothing Then
				Return TypeDescriptor.GetProperties(ObjectType)
			Else
				Return CType(PropsMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function

	End Class
End Namespace
