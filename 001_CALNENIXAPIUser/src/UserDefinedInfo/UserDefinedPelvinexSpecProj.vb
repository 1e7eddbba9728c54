' Defines a collection class and an item class for rows of the USR_PELVINEX_SPEC_PROJ table, built
' on the CALNENIX business-object base classes. InitializeClass records the list and item
' interfaces and resolves their concrete types through [Global].App.GetAPITypeForInterface.
' InitializeSchema then maps each member name to a column, adds one code property and two
' one-to-many child lists linked by ProjectId. Fill(ProjectId) resets the filter and loads
' matching rows, and AddNew creates an item stamped with AddedOn, appends it and hands it back.
' Item properties read and write through the base class by property-name strings, so those strings
' must match the schema names exactly.
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports CALNENIX
Imports CALNENIX.Data
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo
	''' <summary>
	''' Collection of special project records from USR_PELVINEX_SPEC_PROJ, with its schema and typed
	''' access to its items.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedPelvinexSpecProjs
		Inherits BusinessObjectCollection
		Implements IUserDefinedPelvinexSpecProjs

		''' <summary>
		''' Each constructor only forwards to the matching BusinessObjectCollection constructor;
		''' this class declares no fields of its own, so there is nothing else to initialise here.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' The organisation and organisation-unit ids are passed to the base unchanged; this class
		''' never reads them.
		''' </summary>
		Public Sub New(OrgId As String, OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' Takes a name and a parent object. If the name given here is non-empty, InitializeClass
		''' keeps it instead of applying the default collection name.
		''' </summary>
		Public Sub New(Name As String, ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		''' <summary>
		''' This is the constructor signature that .NET serialization calls for ISerializable types;
		''' all state restoring is left to the base constructor.
		''' </summary>
		Public Sub New(info As SerializationInfo, context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' Sets the type metadata the rest of the class depends on. InitializeSchema reads
		''' _ListInterface.FullName, so it relies on _ListInterface having been set here first.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' The default name applies only when no name was supplied, for example by the (Name,
			' ParentObject) constructor.
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedPelvinexSpecProjs"
			CALNENIXNamespace = NamespaceEnum.User
			_ListInterface = GetType(IUserDefinedPelvinexSpecProjs)
			' The concrete list type is not hard-coded; it is whatever type the application has
			' registered for IUserDefinedPelvinexSpecProjs.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedPelvinexSpecProj)
			' The item type is resolved the same way, so BaseCreateNew in CreateNew produces an
			' instance of the registered type rather than necessarily this file's item class.
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		''' <summary>
		''' An out-of-range index returns Nothing instead of throwing. With three items, indexes 0
		''' to 2 return items, while 3 or -1 return Nothing, so callers must check the result.
		''' </summary>
		Public ReadOnly Property Item(nIndex As Integer) As IUserDefinedPelvinexSpecProj Implements IUserDefinedPelvinexSpecProjs.Item
			Get
				' And evaluates both comparisons, unlike AndAlso. Both sides are plain integer
				' comparisons with no side effects, so the result is the same.
				If (nIndex >= 0 And nIndex < Items.Count) Then
					Return DirectCast(MyBase.Item(nIndex), IUserDefinedPelvinexSpecProj)
				Else
					Return Nothing
				End If
			End Get
		End Property

		''' <summary>
		''' Loads the rows for a single project. The filter is reset first so that conditions from
		''' an earlier Fill are not combined with the new one.
		''' </summary>
		Public Overridable Overloads Sub Fill(ProjectId As Long) Implements IUserDefinedPelvinexSpecProjs.Fill
			Filter.Reset()
			' The id is added as a string. For example, 42 becomes the filter value "42" on the
			' ProjectId property.
			Filter.Add("ProjectId", CStr(ProjectId))
			' The parameterless base Fill runs the query using the filter built just above.
			Fill()
		End Sub

		''' <summary>
		''' Returns the index of the added item, taken as Count - 1. With two items already present,
		''' the new one is reported at index 2.
		''' </summary>
		Public Overridable Overloads Function Add(Item As IUserDefinedPelvinexSpecProj) As Integer Implements IUserDefinedPelvinexSpecProjs.Add
			' The cast to IBusinessObject selects the base-class Add overload rather than calling
			' this one again.
			MyBase.Add(DirectCast(Item, IBusinessObject))
			Return (Count - 1)
		End Function

		''' <summary>
		''' Creates an item, appends it, then reads it back through the typed Item property using
		''' the index that Add returned.
		''' </summary>
		Public Overridable Overloads Function AddNew() As IUserDefinedPelvinexSpecProj Implements IUserDefinedPelvinexSpecProjs.AddNew
			Return Me(Add(CreateNew()))
		End Function

		''' <summary>
		''' The new item is not added to the collection; use Add or AddNew for that. Only AddedOn is
		''' filled in here, and AddedBy, although required by the schema, is left unset.
		''' </summary>
		Function CreateNew() As IUserDefinedPelvinexSpecProj Implements IUserDefinedPelvinexSpecProjs.CreateNew
			Dim NewItem As IUserDefinedPelvinexSpecProj = DirectCast(MyBase.BaseCreateNew, IUserDefinedPelvinexSpecProj)
			' Stamps the local clock time at the moment the item is created.
			NewItem.AddedOn = DateTime.Now
			Return NewItem
		End Function

		''' <summary>
		''' The cast to IBusinessObject routes the call to the base Remove overload.
		''' </summary>
		Public Overridable Overloads Sub Remove(Item As IUserDefinedPelvinexSpecProj) Implements IUserDefinedPelvinexSpecProjs.Remove
			MyBase.Remove(DirectCast(Item, IBusinessObject))
		End Sub

		''' <summary>
		''' Builds a single Schema object and registers it at the end. Each property's Name must
		''' match the string its item property passes to GetValue, SetValue or Getter.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' The schema names the table USR_PELVINEX_SPEC_PROJ; each property below maps a member
			' name to one column of it.
			Dim Schema As ISchema = New Schema
			' The schema is named after the list interface's full name, which InitializeClass must
			' have set beforehand.
			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "PELVINEX Special Project"
			Schema.TableName = "USR_PELVINEX_SPEC_PROJ"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

                        ' ProjectId is the only property with a nonzero KeyPosition, making it the
                        ' sole key. It is auto-numbered, limited to the range 0 to MaxValue, and
                        ' both child lists link to it.
                        Dim ProjectIdProp = New LongValuePropertyInfo With {
                            .Name = "ProjectId",
                            .ColumnName = "PROJECT_ID",
                            .Type = GetType(Long),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Project Id",
                            .Description = "Project Id",
                            .IsValueType = True,
                            .IsRequired = True,
                            .Unicode = False,
                            .KeyPosition = 1,
                            .AccessModifier = AccessModifiers.ReadWrite,
                            .IsAutoNumbered = True,
                            .DefaultValue = 0,
                            .MinValue = 0,
                            .MaxValue = 999999999999
                        }
                        Schema.Add(ProjectIdProp)
                        ' String properties differ mainly in MaxLength: Staff allows 20
                        ' characters, Title 50 and Description 255. None of them is required.
                        Dim StaffProp = New StringValuePropertyInfo With {
                            .Name = "Staff",
                            .ColumnName = "STAFF",
                            .Type = GetType(String),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Staff",
                            .Description = "Staff",
                            .IsValueType = True,
                            .IsRequired = False,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite,
                            .MaxLength = 20
                        }
                        Schema.Add(StaffProp)
                        Dim TitleProp = New StringValuePropertyInfo With {
                            .Name = "Title",
                            .ColumnName = "TITLE",
                            .Type = GetType(String),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Title",
                            .Description = "Title",
                            .IsValueType = True,
                            .IsRequired = False,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite,
                            .MaxLength = 50
                        }
                        Schema.Add(TitleProp)
                        Dim DescriptionProp = New StringValuePropertyInfo With {
                            .Name = "Description",
                            .ColumnName = "DESCRIPTION",
                            .Type = GetType(String),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Description",
                            .Description = "Description",
                            .IsValueType = True,
                            .IsRequired = False,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite,
                            .MaxLength = 255
                        }
                        Schema.Add(DescriptionProp)
                        ' The three project date properties carry no default or range, and nothing
                        ' in this file relates DateStart, DateProjectedEnd and DateEnd to one
                        ' another.
                        Dim DateStartProp = New DateValuePropertyInfo With {
                            .Name = "DateStart",
                            .ColumnName = "DATE_START",
                            .Type = GetType(DateTime),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Date Start",
                            .Description = "Date Start",
                            .IsValueType = True,
                            .IsRequired = False,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite
                        }
                        Schema.Add(DateStartProp)
                        Dim DateProjectedEndProp = New DateValuePropertyInfo With {
                            .Name = "DateProjectedEnd",
                            .ColumnName = "DATE_PROJECTED_END",
                            .Type = GetType(DateTime),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Date Projected End",
                            .Description = "Date Projected End",
                            .IsValueType = True,
                            .IsRequired = False,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite
                        }
                        Schema.Add(DateProjectedEndProp)
                        Dim DateEndProp = New DateValuePropertyInfo With {
                            .Name = "DateEnd",
                            .ColumnName = "DATE_END",
                            .Type = GetType(DateTime),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Date End",
                            .Description = "Date End",
                            .IsValueType = True,
                            .IsRequired = False,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite
                        }
                        Schema.Add(DateEndProp)
                        ' AddedBy maps to the ADDOPER column and is required, but nothing in this
                        ' file assigns it.
                        Dim AddedByProp = New StringValuePropertyInfo With {
                            .Name = "AddedBy",
                            .ColumnName = "ADDOPER",
                            .Type = GetType(String),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Added By",
                            .Description = "Added By",
                            .IsValueType = True,
                            .IsRequired = True,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite,
                            .MaxLength = 20
                        }
                        Schema.Add(AddedByProp)
                        ' DateTime.Now is read once, when this schema is built, so CreateNew sets
                        ' AddedOn to the time each row is created.
                        Dim AddedOnProp = New DateValuePropertyInfo With {
                            .Name = "AddedOn",
                            .ColumnName = "ADDDATE",
                            .Type = GetType(DateTime),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Added On",
                            .Description = "Added On",
                            .IsValueType = True,
                            .IsRequired = True,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite,
                            .DefaultValue = DateTime.Now
                        }
                        Schema.Add(AddedOnProp)
                        ' ChangedBy and ChangedOn map to MODOPER and MODDATE and are optional.
                        ' Nothing in this file sets either of them.
                        Dim ChangedByProp = New StringValuePropertyInfo With {
                            .Name = "ChangedBy",
                            .ColumnName = "MODOPER",
                            .Type = GetType(String),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Modified By",
                            .Description = "Modified By",
                            .IsValueType = True,
                            .IsRequired = False,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite,
                            .MaxLength = 20
                        }
                        Schema.Add(ChangedByProp)
                        Dim ChangedOnProp = New DateValuePropertyInfo With {
                            .Name = "ChangedOn",
                            .ColumnName = "MODDATE",
                            .Type = GetType(DateTime),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Modified On",
                            .Description = "Modified On",
                            .IsValueType = True,
                            .IsRequired = False,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite
                        }
                        Schema.Add(ChangedOnProp)
                        ' ConcurrencyId is required and defaults to 0. Nothing in this file
                        ' changes it.
                        Dim ConcurrencyIdProp = New LongValuePropertyInfo With {
                            .Name = "ConcurrencyId",
                            .ColumnName = "CONCURRENCY_ID",
                            .Type = GetType(Long),
                            .PropertyType = PropertyTypeEnum.DataProperty,
                            .Caption = "Concurrency Id",
                            .Description = "Concurrency Id",
                            .IsValueType = True,
                            .IsRequired = True,
                            .Unicode = False,
                            .KeyPosition = 0,
                            .AccessModifier = AccessModifiers.ReadWrite,
                            .DefaultValue = 0,
                            .MinValue = 0,
                            .MaxValue = 999999999999
                        }
                        Schema.Add(ConcurrencyIdProp)

            ' ProjectType is a code property stored in PROJECT_TYPE and typed as AppCode. The item
            ' exposes it both as an ICode and as its code string.
            Dim TypeProp As New CodePropertyInfo With {
                .Name = "ProjectType",
                .ColumnName = "PROJECT_TYPE",
                .Type = GetType(AppCode),
                .PropertyType = PropertyTypeEnum.CodeProperty,
                .Caption = "Project Type",
                .Description = "Project Type",
                .IsValueType = True,
                .IsRequired = False,
                .Unicode = False,
                .KeyPosition = 0,
                .AccessModifier = AccessModifiers.ReadWrite
            }
            ' Subsystem and Type together pick the code list, here USR and PELVINEX_PROJECT_TYPE.
            TypeProp.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
            TypeProp.Parameters.Add(New CodeParameter("Type", "PELVINEX_PROJECT_TYPE", False))
            Schema.Add(TypeProp)

                        ' Child notes are linked one-to-many, with ProjectId on this side paired
                        ' to ProjectId on the notes side. The pair is flagged FromMaster for value
                        ' propagation.
                        Dim UserDefinedPelvinexSpecNotesProp = New ListPropertyInfo With {
                            .Name = "UserDefinedPelvinexSpecNotes",
                            .Type = GetType(IUserDefinedPelvinexSpecNotes),
                            .PropertyType = PropertyTypeEnum.ListProperty,
                            .IsValueType = False
                        }
                        With UserDefinedPelvinexSpecNotesProp.Relationship
                            .TargetCollectionInterface = GetType(IUserDefinedPelvinexSpecNotes)
                            ' MinOccurs 0 allows a project with no notes at all.
                            .MinOccurs = 0
                            .MaxOccurs = 0
                            .Add(New RelationshipPair("ProjectId", "ProjectId", True, ValuePropogationFlags.FromMaster))
                            .RelationshipType = RelationshipTypeEnum.OneToMany
                        End With
                        UserDefinedPelvinexSpecNotesProp.AccessModifier = AccessModifiers.ReadWrite
                        Schema.Add(UserDefinedPelvinexSpecNotesProp)
                        ' Tasks use the same relationship shape as notes, linked on ProjectId and
                        ' flagged FromMaster.
                        Dim UserDefinedPelvinexSpecTasksProp = New ListPropertyInfo With {
                            .Name = "UserDefinedPelvinexSpecTasks",
                            .Type = GetType(IUserDefinedPelvinexSpecTasks),
                            .PropertyType = PropertyTypeEnum.ListProperty,
                            .IsValueType = False
                        }
                        With UserDefinedPelvinexSpecTasksProp.Relationship
                            .TargetCollectionInterface = GetType(IUserDefinedPelvinexSpecTasks)
                            .MinOccurs = 0
                            .MaxOccurs = 0
                            .Add(New RelationshipPair("ProjectId", "ProjectId", True, ValuePropogationFlags.FromMaster))
                            .RelationshipType = RelationshipTypeEnum.OneToMany
                        End With
                        UserDefinedPelvinexSpecTasksProp.AccessModifier = AccessModifiers.ReadWrite
                        Schema.Add(UserDefinedPelvinexSpecTasksProp)

            ' The schema is registered only after every property has been added, so it is complete
            ' when it enters Schemas.
            Schemas.Add(Schema)
		End Sub

		''' <summary>
		''' This is a Shared method: it resolves the registered item type, despite the variable name
		''' CollectionType. If that type exposes its own public static PropertyDescriptors method,
		''' its result is returned; otherwise the reflected properties of the type are returned.
		''' </summary>
		Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim CollectionType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexSpecProj))
			' FlattenHierarchy lets GetMethod find a public Shared method declared on a base class
			' of the resolved type as well.
			Dim mi As System.Reflection.MethodInfo = CollectionType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
			' TypeDescriptor.GetProperties is the fallback when no such method exists.
			If mi Is Nothing Then Return TypeDescriptor.GetProperties(CollectionType)
			' Invoke is given no target and no arguments because the method is static and takes no
			' parameters.
			Return DirectCast(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
		End Function

	End Class

        ''' <summary>
        ''' The item class keeps no fields of its own. Every value is stored by the base class and
        ''' reached by a property-name string.
        ''' </summary>
        <Serializable()>
	Public Class UserDefinedPelvinexSpecProj
		Inherits BusinessObject
		Implements IUserDefinedPelvinexSpecProj

		Public Sub New()
			MyBase.New()
		End Sub

        ''' <summary>
        ''' Passes Nothing as the row, so the item starts without a backing DataRow.
        ''' </summary>
        Public Sub New(Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub
        ''' <summary>
        ''' Wraps an existing DataRow that belongs to the given container.
        ''' </summary>
        Public Sub New(Container As IBusinessObjectCollection, Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(Schema As ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' The name string here must equal the schema property Name. A misspelt string still
        ''' compiles and only fails when the property is accessed.
        ''' </summary>
        Public Overridable Property ProjectId() As Long Implements IUserDefinedPelvinexSpecProj.ProjectId
            Get
                Return GetValue(Of Long)("ProjectId")
            End Get
            Set(Value As Long)
                SetValue("ProjectId", Value)
            End Set
        End Property

        Public Overridable Property Staff() As String Implements IUserDefinedPelvinexSpecProj.Staff
            Get
                Return GetValue(Of String)("Staff")
            End Get
            Set(Value As [String])
                SetValue("Staff", Value)
            End Set
        End Property

        Public Overridable Property Title() As String Implements IUserDefinedPelvinexSpecProj.Title
            Get
                Return GetValue(Of String)("Title")
            End Get
            Set(Value As [String])
                SetValue("Title", Value)
            End Set
        End Property

        Public Overridable Property Description() As String Implements IUserDefinedPelvinexSpecProj.Description
            Get
                Return GetValue(Of String)("Description")
            End Get
            Set(Value As [String])
                SetValue("Description", Value)
            End Set
        End Property

        ''' <summary>
        ''' Date values are read as Date. What an empty column turns into depends on the base
        ''' GetValue.
        ''' </summary>
        Public Overridable Property DateStart() As Date Implements IUserDefinedPelvinexSpecProj.DateStart
            Get
                Return GetValue(Of Date)("DateStart")
            End Get
            Set(Value As Date)
                SetValue("DateStart", Value)
            End Set
        End Property

        Public Overridable Property DateProjectedEnd() As Date Implements IUserDefinedPelvinexSpecProj.DateProjectedEnd
            Get
                Return GetValue(Of Date)("DateProjectedEnd")
            End Get
            Set(Value As Date)
                SetValue("DateProjectedEnd", Value)
            End Set
        End Property

        Public Overridable Property DateEnd() As Date Implements IUserDefinedPelvinexSpecProj.DateEnd
            Get
                Return GetValue(Of Date)("DateEnd")
            End Get
            Set(Value As Date)
                SetValue("DateEnd", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedPelvinexSpecProj.AddedBy
            Get
                Return GetValue(Of String)("AddedBy")
            End Get
            Set(Value As [String])
                SetValue("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' CreateNew sets this property to DateTime.Now when an item is created.
        ''' </summary>
        Public Overridable Property AddedOn() As Date Implements IUserDefinedPelvinexSpecProj.AddedOn
            Get
                Return GetValue(Of Date)("AddedOn")
            End Get
            Set(Value As Date)
                SetValue("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedPelvinexSpecProj.ChangedBy
            Get
                Return GetValue(Of String)("ChangedBy")
            End Get
            Set(Value As [String])
                SetValue("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedPelvinexSpecProj.ChangedOn
            Get
                Return GetValue(Of Date)("ChangedOn")
            End Get
            Set(Value As Date)
                SetValue("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedPelvinexSpecProj.ConcurrencyId
            Get
                Return GetValue(Of Long)("ConcurrencyId")
            End Get
            Set(Value As Long)
                SetValue("ConcurrencyId", Value)
            End Set
        End Property


        ''' <summary>
        ''' Unlike the plain value properties, this goes through Getter and Setter and returns the
        ''' code object itself.
        ''' </summary>
        Public Overridable Property ProjectType() As ICode Implements IUserDefinedPelvinexSpecProj.ProjectType
            Get
                Return DirectCast(Getter("ProjectType"), ICode)
            End Get
            Set(Value As ICode)
                Setter("ProjectType", Value)
            End Set
        End Property
        ''' <summary>
        ''' The getter returns String.Empty when no code is set and the code's Code otherwise; for
        ''' example, a code "ABC" reads back as "ABC". The setter looks Value up in the list
        ''' attached to the current ProjectType and stores the resulting code object.
        ''' </summary>
        Public Overridable Property ProjectTypeString() As String Implements IUserDefinedPelvinexSpecProj.ProjectTypeString
            Get
                Dim tmpCode As ICode = DirectCast(Getter("ProjectType"), ICode)
                If tmpCode Is Nothing Then
                    Return String.Empty
                Else
                    Return tmpCode.Code
                End If
            End Get
            Set(Value As String)
                ProjectType = ProjectType.List.Item(Value).ToCodeObject()
            End Set
        End Property

        ''' <summary>
        ''' The property is read-only, so the child collection object cannot be replaced, although
        ''' its contents can be changed through it. Bindable(True) marks it for data binding.
        ''' </summary>
        <Bindable(True)> _
         Public Overridable ReadOnly Property UserDefinedPelvinexSpecNotes() As IUserDefinedPelvinexSpecNotes
            Get
                Return DirectCast(Getter("UserDefinedPelvinexSpecNotes"), IUserDefinedPelvinexSpecNotes)
            End Get
        End Property
         ''' <summary>
         ''' Tasks are exposed the same way as notes, as a read-only, bindable collection obtained
         ''' through Getter.
         ''' </summary>
         <Bindable(True)> _
         Public Overridable ReadOnly Property UserDefinedPelvinexSpecTasks() As IUserDefinedPelvinexSpecTasks
            Get
                Return DirectCast(Getter("UserDefinedPelvinexSpecTasks"), IUserDefinedPelvinexSpecTasks)
            End Get
         End Property
    End Class
  
End Namespace
