' Defines a typed collection and a matching item object for skill rows in the USR_SKL_SKILL table,
' whose composite key is TrackId followed by SkillId. The collection declares the whole column
' mapping once in InitializeSchema, and each item property reads and writes through the inherited
' Getter and Setter, keyed by the same property names. Fill(TrackId, SkillId) rewrites the shared
' Filter before delegating to the base Fill. AddNew chains CreateNew, Add and the indexer, so a
' new item is stamped, appended and handed back as the interface type. The concrete types are
' never named directly: both classes go through App.GetAPITypeForInterface to pick the registered
' type for an interface.
Imports System.ComponentModel
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' Typed collection of IUserDefinedSklSkill items. All four constructors pass straight to
''' BusinessObjectCollection, and the type-specific setup happens in the InitializeClass and
''' InitializeSchema overrides.
''' </summary>
<Serializable>
Public Class UserDefinedSklSkills
	Inherits BusinessObjectCollection
	Implements IUserDefinedSklSkills

	Public Sub New()
		MyBase.New()
	End Sub
	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub
	Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub
	''' <summary>
	''' Deserialization constructor, so a serialized collection can be rebuilt from info and context
	''' by the base class.
	''' </summary>
	Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.new(info, context)
	End Sub
	''' <summary>
	''' Sets the default name only when Name is still empty, so a name passed to the
	''' Name/ParentObject constructor is kept. The list and item types are looked up from their
	''' interfaces, so whichever class is registered for IUserDefinedSklSkill is the one this
	''' collection handles.
	''' </summary>
	Protected Overrides Sub InitializeClass()
		If Me.Name.Length = 0 Then Me.Name = "UserDefinedSklSkills"
		CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
		_ListInterface = GetType(IUserDefinedSklSkills)
		_ListType = App.GetAPITypeForInterface(_ListInterface)

		_ItemInterface = GetType(IUserDefinedSklSkill)
		_ItemType = App.GetAPITypeForInterface(_ItemInterface)
	End Sub
	Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklSkill _
					   Implements IUserDefinedSklSkills.Item
		Get
			' Out-of-range indexes return Nothing instead of throwing. With three items, indexes 0
			' to 2 return items, while -1 or 3 return Nothing.
			If nIndex >= 0 And nIndex < Me.Items.Count Then
				Return DirectCast(MyBase.Item(nIndex), IUserDefinedSklSkill)
			Else
				Return (Nothing)
			End If
		End Get
	End Property

	Public Overridable Overloads Sub Fill(ByVal TrackId As Long, _
										  ByVal SkillId As Long) _
					   Implements IUserDefinedSklSkills.Fill

		' Reset comes first so that criteria from an earlier Fill do not pile up. Each key is then
		' added as a string, so TrackId 42 and SkillId 7 become "42" and "7", and the
		' parameterless Fill runs the query with that filter.
		Filter.Reset()
		Filter.Add("TrackId", CStr(TrackId))
		Filter.Add("SkillId", CStr(SkillId))
		Fill()
	End Sub
	''' <summary>
	''' Returns Count - 1 after the base Add, which is the index of the last item. AddNew relies on
	''' this value to read the new item back.
	''' </summary>
	Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSklSkill) As Integer _
					   Implements IUserDefinedSklSkills.Add
		MyBase.Add(Item)
		Return Count - 1
	End Function
	Public Overridable _
		Overloads Function AddNew() _
		As IUserDefinedSklSkill _
		Implements IUserDefinedSklSkills.AddNew

		' CreateNew builds and stamps the item, Add returns its index, and the default Item
		' property casts it back to IUserDefinedSklSkill.
		Return Me(Add(CreateNew()))
	End Function
	''' <summary>
	''' Shadows the base CreateNew to return the typed interface. AddedOn is set to the current time
	''' here because the schema's AddedOn default is a single value captured when the schema was
	''' built.
	''' </summary>
	Public Shadows Function CreateNew() As IUserDefinedSklSkill _
					Implements IUserDefinedSklSkills.CreateNew

		Dim NewItem As IUserDefinedSklSkill = DirectCast(MyBase.BaseCreateNew(), IUserDefinedSklSkill)
		NewItem.AddedOn = DateTime.Now
		Return NewItem
	End Function


	Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSklSkill) _
					   Implements IUserDefinedSklSkills.Remove
		' The cast to IBusinessObject selects the base Remove overload instead of calling this
		' method again.
		MyBase.Remove(CType(Item, IBusinessObject))
	End Sub
	''' <summary>
	''' Builds the single schema for this list, mapping each property Name to a ColumnName in
	''' USR_SKL_SKILL. The Getter and Setter calls in UserDefinedSklSkill use these Name strings, so
	''' renaming one here without changing the matching property breaks that property.
	''' </summary>
	Protected Overrides Sub InitializeSchema()
		Dim Schema As ISchema = New Schema()
		Schema.Name = _ListInterface.FullName
		Schema.ItemCaption = "Skill"
		Schema.TableName = "USR_SKL_SKILL"
		Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

		With Schema.PropertyInfoList
			Dim TrackId As IPropertyInfo = New LongValuePropertyInfo()
			With DirectCast(TrackId, LongValuePropertyInfo)
				.Name = "TrackId"
				.ColumnName = "TRACK_ID"
				.Type = System.Type.GetType("System.Int64")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Track Id"
				.Description = "Track Id"
				.IsValueType = True
				.IsRequired =True
				.Unicode = False
				' KeyPosition 1 makes TrackId the first part of the composite key, and SkillId at
				' position 2 is the second. Fields with KeyPosition 0 are not key columns.
				.KeyPosition = 1
				.AccessModifier = Enumerations.AccessModifiers.Database
				.DefaultValue = 0
				.MinValue = 0
				' Range 0 to 999999999999, with a default of 0. SkillId and ConcurrencyId use the
				' same bounds.
				.MaxValue = 999999999999
			End With
			.Add(TrackId)
			Dim SkillId As IPropertyInfo = New LongValuePropertyInfo()
			With DirectCast(SkillId, LongValuePropertyInfo)
				.Name = "SkillId"
				.ColumnName = "SKILL_ID"
				.Type = System.Type.GetType("System.Int64")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Skill Id"
				.Description = "Skill Id"
				.IsValueType = True
				.IsRequired =True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = Enumerations.AccessModifiers.Database
				' Only SkillId is marked auto-numbered, so TrackId is the key part that callers
				' must supply themselves.
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			.Add(SkillId)
			Dim Category As IPropertyInfo = New CodePropertyInfo()
			With DirectCast(Category, CodePropertyInfo)
				.Name = "Category"
				.ColumnName = "CATEGORY"
				' Category uses AppSubCode, unlike Assessment, which uses AppCode.
				.Type = GetType(AppSubCode)
				.PropertyType = Enumerations.PropertyTypeEnum.CodeReference
				.Caption = "Category"
				.Description = "Category"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
				' The Subsystem and Type parameters match those on Assessment, and the Category
				' property adds a third parameter, Code ASSESSMENT. That parameter is the only one
				' of the three created with true.
				.Parameters.Add(New CodeParameter("Subsystem", "USR", false))
				.Parameters.Add(New CodeParameter("Type", "SKILL_ASSESSMENTS", false))
				.Parameters.Add(new CodeParameter("Code", "ASSESSMENT", true))
			End With
			.Add(Category)
			Dim SkillName As IPropertyInfo = New StringValuePropertyInfo()
			With DirectCast(SkillName, StringValuePropertyInfo)
				.Name = "SkillName"
				.ColumnName = "SKILL_NAME"
				.Type = System.Type.GetType("System.String")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Skill Name"
				.Description = "Skill Name"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
				.MaxLength = 255
			End With
			.Add(SkillName)
			Dim Description As IPropertyInfo = New StringValuePropertyInfo()
			With DirectCast(Description, StringValuePropertyInfo)
				.Name = "Description"
				.ColumnName = "DESCRIPTION"
				.Type = System.Type.GetType("System.String")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Description"
				.Description = "Description"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
			End With
			.Add(Description)
			Dim ActiveFlag As IPropertyInfo = New BooleanValuePropertyInfo()
			With DirectCast(ActiveFlag, BooleanValuePropertyInfo)
				.Name = "ActiveFlag"
				.ColumnName = "ACTIVE_FLAG"
				.Type = System.Type.GetType("System.Boolean")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Active Flag"
				.Description = "Active Flag"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
				.DefaultValue = false
			End With
			.Add(ActiveFlag)
			' The audit columns map to ADDOPER, ADDDATE, MODOPER and MODDATE. The Added pair is
			' required, while the Changed pair is optional, and both user-name fields are limited
			' to 20 characters.
			Dim AddedBy As IPropertyInfo = New StringValuePropertyInfo()
			With DirectCast(AddedBy, StringValuePropertyInfo)
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = System.Type.GetType("System.String")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired =True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
				.MaxLength = 20
			End With
			.Add(AddedBy)
			Dim AddedOn As IPropertyInfo = New DateValuePropertyInfo()
			With DirectCast(AddedOn, DateValuePropertyInfo)
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = System.Type.GetType("System.DateTime")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired =True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
				' DateTime.Now is evaluated once, when InitializeSchema runs, so this default
				' holds the schema-build time and not the row-creation time. CreateNew overwrites
				' it for new items.
				.DefaultValue = DateTime.Now
			End With
			.Add(AddedOn)
			Dim ChangedBy As IPropertyInfo = New StringValuePropertyInfo()
			With DirectCast(ChangedBy, StringValuePropertyInfo)
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = System.Type.GetType("System.String")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
				.MaxLength = 20
			End With
			.Add(ChangedBy)
			Dim ChangedOn As IPropertyInfo = New DateValuePropertyInfo()
			With DirectCast(ChangedOn, DateValuePropertyInfo)
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = System.Type.GetType("System.DateTime")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
			End With
			.Add(ChangedOn)
			Dim ConcurrencyId As IPropertyInfo = New LongValuePropertyInfo()
			With DirectCast(ConcurrencyId, LongValuePropertyInfo)
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = System.Type.GetType("System.Int64")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				' ConcurrencyId is required and defaults to 0.
				.IsRequired =True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			.Add(ConcurrencyId)
			Dim Assessment As IPropertyInfo = New CodePropertyInfo()
			With DirectCast(Assessment, CodePropertyInfo)
				.Name = "Assessment"
				.ColumnName = "ASSESSMENT"
				.Type = GetType(AppCode)
				.PropertyType = Enumerations.PropertyTypeEnum.CodeReference
				.Caption = "Assessment"
				.Description = "Assessment"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
				.Parameters.Add(New CodeParameter("Subsystem", "USR", false))
				.Parameters.Add(New CodeParameter("Type", "SKILL_ASSESSMENTS", false))
			End With
			.Add(Assessment)
			Dim TrackCode As IPropertyInfo = New StringValuePropertyInfo()
			With DirectCast(TrackCode, StringValuePropertyInfo)
				.Name = "TrackCode"
				.ColumnName = "TRACK_CODE"
				.Type = System.Type.GetType("System.String")
				.PropertyType = Enumerations.PropertyTypeEnum.Value
				.Caption = "Track Code"
				.Description = "Track Code"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Database
				' TrackCode allows up to 8000 characters, compared with 255 for SkillName and no
				' limit set for Description.
				.MaxLength = 8000
			End With
			.Add(TrackCode)
			' Child list property with no ColumnName. It is tied to IUserDefinedSklSkillLinks by
			' matching TrackId and SkillId to the same-named properties, and the ToCollection flag
			' directs those key values from this item to the child collection.
			Dim UserDefinedSklSkillLinks As IPropertyInfo = New ListPropertyInfo()
			With DirectCast(UserDefinedSklSkillLinks, ListPropertyInfo)
				.Name = "UserDefinedSklSkillLinks"
				.Type = GetType(IUserDefinedSklSkillLinks)
				.PropertyType = Enumerations.PropertyTypeEnum.List
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedSklSkillLinks)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				.Relationship.Add(New RelationshipPair("TrackId", "TrackId", True, Enumerations.ValuePropogationFlags.ToCollection))
				.Relationship.Add(New RelationshipPair("SkillId", "SkillId", True, Enumerations.ValuePropogationFlags.ToCollection))
				.Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Single
				.AccessModifier = Enumerations.AccessModifiers.Database
			End With
			.Add(UserDefinedSklSkillLinks)
		End With
		' The schema takes effect only once it is added to Schemas.
		Schemas.Add(Schema)
	End Sub

	''' <summary>
	''' Gives the item type's property descriptors without an instance. It resolves the registered
	''' concrete item type and searches for a public static PropertyDescriptors method, including
	''' inherited statics because of FlattenHierarchy. If one exists it is invoked with no instance
	''' and no arguments; otherwise TypeDescriptor.GetProperties on the type is used.
	''' </summary>
	Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
		Dim M As System.Reflection.MethodInfo
		Dim T As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedSklSkill))
		M = T.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
		If M Is Nothing Then
			Return TypeDescriptor.GetProperties(T)
		Else
			Return CType(M.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
		End If
	End Function

End Class


''' <summary>
''' Single skill row. Each property stores its value through the inherited Getter and Setter under a
''' schema property name, not in a field of this class.
''' </summary>
<Serializable()>
Public Class UserDefinedSklSkill
	Inherits BusinessObject
	Implements IUserDefinedSklSkill

	'Required constructors:
	Public Sub New()
		MyBase.New()
	End Sub
	Public Sub New(Container As IBusinessObjectCollection)
		' A container without a DataRow passes Nothing as the row.
		MyBase.New(Container, Nothing)
	End Sub
	''' <summary>
	''' Builds the item from an existing DataRow belonging to the given container.
	''' </summary>
	Public Sub New(Container As IBusinessObjectCollection, Row As DataRow)
		MyBase.New(Container, Row)
	End Sub
	Public Sub New(Schema As ISchema)
		MyBase.new(Schema)
	End Sub
	Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.new(info, context)
	End Sub

#Region "UserDefinedSklSkill"
	Public Overridable Shadows Property TrackId() As Long Implements IUserDefinedSklSkill.TrackId
		Get
			' CType converts the stored object to Long, and a Nothing value from Getter becomes 0.
			' The other Long, Boolean and Date getters convert the same way.
			Return CType((Getter("TrackId")), Long)
		End Get
		
		Set(ByVal Value As Long)
			Setter("TrackId", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property SkillId() As Long Implements IUserDefinedSklSkill.SkillId
		Get
			Return CType((Getter("SkillId")), Long)
		End Get
		
		Set(ByVal Value As Long)
			Setter("SkillId", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property Category() As ICode Implements IUserDefinedSklSkill.Category
		Get
			Return CType((Getter("Category")), ICode)
		End Get
		
		Set(ByVal Value As ICode)
			Setter("Category", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property CategoryString() As String Implements IUserDefinedSklSkill.CategoryString
		Get
			' Returns the Code text of the Category, or String.Empty when no category is set.
			Dim C As ICode = CType((Getter("Category")), ICode)
			If C Is Nothing Then
				Return(String.Empty)
			Else
				Return(C.Code)
			End If
		End Get
		Set(ByVal Value As String)
			' The new value is found through the List of the current Category object, so this
			' setter needs a Category already assigned before a code string can be applied.
			Category = Category.List(Value).ToCodeObject()
		End Set
	End Property
	Public Overridable Shadows Property SkillName() As String Implements IUserDefinedSklSkill.SkillName
		Get
			Return CType((Getter("SkillName")), String)
		End Get
		
		Set(ByVal Value As String)
			Setter("SkillName", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property Description() As String Implements IUserDefinedSklSkill.Description
		Get
			Return CType((Getter("Description")), String)
		End Get
		
		Set(ByVal Value As String)
			Setter("Description", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property ActiveFlag() As Boolean Implements IUserDefinedSklSkill.ActiveFlag
		Get
			Return CType((Getter("ActiveFlag")), Boolean)
		End Get
		
		Set(ByVal Value As Boolean)
			Setter("ActiveFlag", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property AddedBy() As String Implements IUserDefinedSklSkill.AddedBy
		Get
			Return CType((Getter("AddedBy")), String)
		End Get
		
		Set(ByVal Value As String)
			Setter("AddedBy", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property AddedOn() As Date Implements IUserDefinedSklSkill.AddedOn
		Get
			' AddedOn is first set by CreateNew, and assigning it later replaces that stamp.
			Return CType((Getter("AddedOn")), Date)
		End Get
		
		Set(ByVal Value As Date)
			Setter("AddedOn", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property ChangedBy() As String Implements IUserDefinedSklSkill.ChangedBy
		Get
			Return CType((Getter("ChangedBy")), String)
		End Get
		
		Set(ByVal Value As String)
			Setter("ChangedBy", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property ChangedOn() As Date Implements IUserDefinedSklSkill.ChangedOn
		Get
			Return CType((Getter("ChangedOn")), Date)
		End Get
		
		Set(ByVal Value As Date)
			Setter("ChangedOn", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property ConcurrencyId() As Long Implements IUserDefinedSklSkill.ConcurrencyId
		Get
			Return CType((Getter("ConcurrencyId")), Long)
		End Get
		
		Set(ByVal Value As Long)
			' ConcurrencyId is an ordinary read-write value here, and nothing in this class
			' changes it on save.
			Setter("ConcurrencyId", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property Assessment() As ICode Implements IUserDefinedSklSkill.Assessment
		Get
			Return CType((Getter("Assessment")), ICode)
		End Get
		
		Set(ByVal Value As ICode)
			Setter("Assessment", Value)
			
		End Set
	End Property
	Public Overridable Shadows Property AssessmentString() As String Implements IUserDefinedSklSkill.AssessmentString
		Get
			' Returns the Code text of the Assessment, or an empty string when no assessment is
			' set.
			Dim C As ICode = CType((Getter("Assessment")), ICode)
			If C Is Nothing Then
				Return(String.Empty)
			Else
				Return(C.Code)
			End If
		End Get
		Set(ByVal Value As String)
			' As with CategoryString, the lookup goes through the current Assessment's List, so an
			' Assessment must already be set.
			Assessment = Assessment.List(Value).ToCodeObject()
		End Set
	End Property
	Public Overridable Shadows Property TrackCode() As String Implements IUserDefinedSklSkill.TrackCode
		Get
			Return CType((Getter("TrackCode")), String)
		End Get
		
		Set(ByVal Value As String)
			Setter("TrackCode", Value)
			
		End Set
	End Property
''' <summary>
''' Read-only list of links for this skill. Unlike the other properties it has no Implements clause,
''' so it is reached through the class and not through IUserDefinedSklSkill. Bindable(True) marks it
''' for data binding.
''' </summary>
<Bindable(True)>
	Public Overridable Shadows ReadOnly Property UserDefinedSklSkillLinks() As IUserDefinedSklSkillLinks
		Get
			Return CType((Getter("UserDefinedSklSkillLinks")), IUserDefinedSklSkillLinks)
		End Get
		
	End Property
#End Region

End Class
End Namespace
