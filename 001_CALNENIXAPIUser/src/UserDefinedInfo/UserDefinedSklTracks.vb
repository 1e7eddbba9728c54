' Loads and holds skill-track records and declares the schema that maps their properties to the
' USR_SKL_TRACK table. InitializeClass names the collection and resolves the concrete list and
' item types from their interfaces, and InitializeSchema reads the _ListInterface set there to
' name the schema, so it depends on InitializeClass having run first. Fill narrows loading to one
' TrackId through the shared Filter. Add, AddNew and CreateNew build items through BaseCreateNew
' and append them, and the positions they return are read back through the zero-based Item
' indexer. PropertyDescriptors serves designers and data binding by deferring to the item type.
Imports System.Runtime.Serialization
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedSklTracks
		Inherits BusinessObjectCollection
		Implements IUserDefinedSklTracks

		Public Sub New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' Used when the collection is a named child list of a parent object, such as a
		''' relationship list declared in a schema.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub


		' Constructor used for deserialization
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub


		''' <summary>
		''' Sets the default name only when none was given, so a name passed to the constructor is
		''' kept. The concrete types come from Global.App by interface, which lets a registered type
		''' replace these classes.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' Initialize class
			If [Name].Length = 0 Then
				[Name] = "UserDefinedSklTracks"
			End If
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserBusinessObjects
			_ListInterface = GetType(UserDefinedInfo.IUserDefinedSklTracks)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(UserDefinedInfo.IUserDefinedSklTrack)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		'Default zero-based index
		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklTrack Implements IUserDefinedSklTracks.Item
			Get
				' Out-of-range indexes return Nothing instead of raising an error: with 3 items,
				' index 3 or -1 yields Nothing. Because And evaluates both sides, both comparisons
				' always run.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedSklTrack)
				End If
				Return Nothing
			End Get
		End Property

		Public Overridable Overloads Sub Fill(ByVal TrackId As Long) Implements IUserDefinedSklTracks.Fill
			' Clearing the filter first keeps conditions from an earlier Fill from combining with
			' the new TrackId condition.
			Filter.Reset()
			Filter.Add("TrackId", CStr(TrackId))
			' The parameterless base Fill then loads whatever the filter now selects, which is the
			' one TrackId passed in.
			Fill()

		End Sub


		''' <summary>
		''' Adds a new item to the collection, returns the position
		''' </summary>
		Public Overridable Function Add(ByVal Item As IUserDefinedSklTrack) As Integer Implements IUserDefinedSklTracks.Add
			' The returned position is Count - 1 after the add: with 2 items already present, the
			' new item sits at index 2.
			MyBase.Add(Item)
			Return (Count - 1)
		End Function

		''' <summary>
		''' Adds a new item to the collection, returns the new object
		''' </summary>
		Public Overridable Function AddNew() As IUserDefinedSklTrack Implements IUserDefinedSklTracks.AddNew
			' Chains CreateNew, Add and the indexer, so the object returned is the one just placed
			' at the end of the collection.
			Return Me(Add(CreateNew()))
		End Function

		''' <summary>
		''' Creates a new object without adding it to the collection
		''' </summary>
		Public Function CreateNew() As IUserDefinedSklTrack Implements IUserDefinedSklTracks.CreateNew
			Dim oItem As IUserDefinedSklTrack = CType(BaseCreateNew(), IUserDefinedSklTrack)
			' AddedOn is set here, at creation, so every new record carries the time CreateNew ran
			' whatever default the schema holds.
			oItem.AddedOn = DateTime.Now
			Return oItem
		End Function

		''' <summary>
		''' Removes an item from the collection
		''' </summary>
		Public Overridable Sub Remove(ByVal Item As IUserDefinedSklTrack) Implements IUserDefinedSklTracks.Remove
			MyBase.Remove(Item)
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim oSchema As ISchema
			Dim oAddedBy As StringValuePropertyInfo
			Dim oAddedOn As DateValuePropertyInfo
			Dim oAssessment As CodePropertyInfo
			Dim oChangedBy As StringValuePropertyInfo
			Dim oChangedOn As DateValuePropertyInfo
			Dim oConcurrencyId As LongValuePropertyInfo
			Dim oDisplayOrder As IntegerValuePropertyInfo

			' The schema is named after the list interface's full name and tied to table
			' USR_SKL_TRACK. Each property's Name must match the key its item property passes to
			' Getter and Setter.
			oSchema = New Schema()
			oSchema.Name = _ListInterface.FullName
			oSchema.ItemCaption = "Skill Track"
			oSchema.TableName = "USR_SKL_TRACK"
			oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

			Dim oTrackCode, oTrackDescription As StringValuePropertyInfo
			Dim oTrackId As New LongValuePropertyInfo()
			Dim oUserDefinedSklSkills As ListPropertyInfo

			'Define value properties
			With oTrackId
				.Name = "TrackId"
				.ColumnName = "TRACK_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Track Id"
				.Description = "Track Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.Public
				' TrackId is marked auto-numbered, so new records keep the default 0 until a value
				' is assigned for them.
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(oTrackId)

			oTrackCode = New StringValuePropertyInfo()
			With oTrackCode
				.Name = "TrackCode"
				.ColumnName = "TRACK_CODE"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Track Code"
				.Description = "Track Code"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				' MaxLength caps TrackCode at 24 characters; AddedBy and ChangedBy allow 20 and
				' TrackDescription allows 255.
				.MaxLength = 24
			End With
			oSchema.Add(oTrackCode)

			oAssessment = New CodePropertyInfo()
			With oAssessment
				.Name = "Assessment"
				.ColumnName = "ASSESSMENT"
				.Type = GetType(AppCode)
				.PropertyType = PropertyTypeEnum.Code
				.Caption = "Assessment"
				.Description = "Assessment"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				' These two parameters, subsystem USR and type SKILL_ASSESSMENTS, go with the
				' Assessment code property and name the code set it draws from.
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "SKILL_ASSESSMENTS", False))
			End With
			oSchema.Add(oAssessment)

			oAddedBy = New StringValuePropertyInfo()
			With oAddedBy
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				' AddedBy is required while ChangedBy and ChangedOn are not, so a record that has
				' never been modified can leave them empty.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 20
			End With
			oSchema.Add(oAddedBy)

			oAddedOn = New DateValuePropertyInfo()
			With oAddedOn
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
				' DateTime.Now is read when this schema is built, so CreateNew sets AddedOn to the
				' time each record is created.
				.DefaultValue = DateTime.Now
			End With
			oSchema.Add(oAddedOn)

			oChangedBy = New StringValuePropertyInfo()
			With oChangedBy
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
			oSchema.Add(oChangedBy)

			oChangedOn = New DateValuePropertyInfo()
			With oChangedOn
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
			oSchema.Add(oChangedOn)

			oConcurrencyId = New LongValuePropertyInfo()
			With oConcurrencyId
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
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(oConcurrencyId)

			oDisplayOrder = New IntegerValuePropertyInfo()
			With oDisplayOrder
				.Name = "DisplayOrder"
				.ColumnName = "DISPLAY_ORDER"
				.Type = GetType(Integer)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Display Order"
				.Description = "Display Order"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				' DisplayOrder allows negative values, from -999999999 to 999999999, and has no
				' default set here.
				.MinValue = -999999999
				.MaxValue = 999999999
			End With
			oSchema.Add(oDisplayOrder)

			oTrackDescription = New StringValuePropertyInfo()
			With oTrackDescription
				.Name = "TrackDescription"
				.ColumnName = "TRACK_DESCRIPTION"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.Value
				.Caption = "Track Description"
				.Description = "Track Description"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Public
				.MaxLength = 255
			End With
			oSchema.Add(oTrackDescription)

			'Define relationships
			oUserDefinedSklSkills = New ListPropertyInfo()
			With oUserDefinedSklSkills
				.Name = "UserDefinedSklSkills"
				.Type = GetType(IUserDefinedSklSkills)
				.PropertyType = PropertyTypeEnum.List
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedSklSkills)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				' The relationship pairs the parent's TrackId with the child's TrackId and
				' propagates it from parent to child, so skills added under a track receive that
				' track's id. As a composition, the skills belong to their track.
				.Relationship.Add(New RelationshipPair("TrackId", "TrackId", True, ValuePropogationFlags.ParentToChild))
				.Relationship.RelationshipType = RelationshipTypeEnum.Composition
				.AccessModifier = AccessModifiers.Public
			End With
			oSchema.Add(oUserDefinedSklSkills)

			' The schema takes effect only once added to Schemas; properties defined above but not
			' added would not be mapped.
			Schemas.Add(oSchema)
		End Sub

		''' <summary>
		''' Property descriptors for designer and databinding purposes - delegates to underlying item type
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim oItemType As Type
			Dim oMethod As System.Reflection.MethodInfo

			oItemType = [Global].App.GetAPITypeForInterface(GetType(UserDefinedInfo.IUserDefinedSklTrack))
			' FlattenHierarchy lets the search find a public static PropertyDescriptors declared
			' on a base class of the item type.
			oMethod = oItemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
			If oMethod Is Nothing Then
				' Without such a method, the descriptors come from TypeDescriptor reading the item
				' type's public properties directly.
				Return System.ComponentModel.TypeDescriptor.GetProperties(oItemType)
			Else
				' Nothing is passed as the target and the arguments because the method found is
				' static and takes no parameters.
				Return CType(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class

End Namespace
