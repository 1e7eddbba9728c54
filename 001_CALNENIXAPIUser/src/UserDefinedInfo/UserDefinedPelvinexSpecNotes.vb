' Defines a serializable collection of special project notes, mapped to the USR_PELVINEX_SPEC_NOTE
' table and keyed by project id and note id. InitializeClass names the collection and resolves the
' concrete list and item types from their interfaces. InitializeSchema then builds the column map,
' naming it after the list interface set there, so the two must run in that order. Fill narrows
' the base Fill to one project and note id, while CreateNew, Add and AddNew build new notes, stamp
' their creation time and append them. The shared PropertyDescriptors describes the properties of
' the item type.
Imports System.Runtime.Serialization

Imports CALNENIX
Imports CALNENIX.API
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    '''<summary>
    ''' A UserDefinedPelvinexSpecNotes object.
    '''</summary>
    <Serializable()>
    Public Class UserDefinedPelvinexSpecNotes
        Inherits BusinessObjectCollection
        Implements IUserDefinedPelvinexSpecNotes

#Region "constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Scopes the collection to an organization and organization unit through the base
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Creates the collection as a named child of a parent business object.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "initialization"

        Protected Overrides Sub InitializeClass()
            ' Keeps a name already given through the constructor and falls back to the class name
            ' only when none was set.
            If (Me.Name.Length = 0) Then Me.Name = "UserDefinedPelvinexSpecNotes"

            Me.CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo

            Me._ListInterface = GetType(IUserDefinedPelvinexSpecNotes)
            ' The concrete list and item types are looked up from their interfaces through App, so
            ' whichever classes App returns for those interfaces are the ones used.
            Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)

            Me._ItemInterface = GetType(IUserDefinedPelvinexSpecNote)
            Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
        End Sub

#End Region

#Region "properties"

        Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexSpecNote Implements IUserDefinedPelvinexSpecNotes.Item
            Get
                ' Out-of-range indexes give Nothing rather than an exception; with three items,
                ' index 3 or -1 both return Nothing.
                If ((nIndex >= 0) And (nIndex < Me.Items.Count)) Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedPelvinexSpecNote)
                Else
                    Return Nothing
                End If
            End Get
        End Property

#End Region

#Region "methods"

        Public Overridable Overloads Sub Fill(ByVal ProjectId As Long, ByVal NoteId As Long) Implements IUserDefinedPelvinexSpecNotes.Fill
            ' Clears any earlier criteria so a previous filter does not narrow this fill.
            Me.Filter.Reset()
            ' These two filter fields are the schema's key properties, at positions 1 and 2, so
            ' the fill selects by the full key.
            Me.Filter.Add("ProjectId", ProjectId)
            Me.Filter.Add("NoteId", NoteId)

            Me.Fill()
        End Sub

        Public Overridable Function Add(ByVal Item As IUserDefinedPelvinexSpecNote) As Integer Implements IUserDefinedPelvinexSpecNotes.Add
            MyBase.Add(Item)
            ' Returns the new item's position by relying on the base Add appending at the end:
            ' with two notes, the new one makes Count 3 and Add returns 2.
            Return Me.Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedPelvinexSpecNote Implements IUserDefinedPelvinexSpecNotes.AddNew
            ' Creates a note, appends it, and returns the entry read back at the index Add
            ' reported.
            Return Me(Me.Add(Me.CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedPelvinexSpecNote Implements IUserDefinedPelvinexSpecNotes.CreateNew
            ' The base class creates the item, which is cast to the note interface; AddedOn is the
            ' only field filled in here.
            Dim NewItem As IUserDefinedPelvinexSpecNote = CType(MyBase.BaseCreateNew, IUserDefinedPelvinexSpecNote)
            NewItem.AddedOn = Date.Now
            Return NewItem
        End Function

        Public Overridable Sub Remove(ByVal Item As IUserDefinedPelvinexSpecNote) Implements IUserDefinedPelvinexSpecNotes.Remove
            MyBase.Remove(Item)
        End Sub
#End Region

#Region "schema"

        Protected Overrides Sub InitializeSchema()
            Dim Schema As ISchema

            ' Named after the list interface's full name, which InitializeClass must already have
            ' set.
            Schema = New Core.Schema
            Schema.Name = Me._ListInterface.FullName
            Schema.ItemCaption = "Pelvinex Special Project Note"
            Schema.TableName = "USR_PELVINEX_SPEC_NOTE"
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Dim Projectid As New Core.LongValuePropertyInfo
            With Projectid
                .Name = "ProjectId"
                .ColumnName = "PROJECT_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Project Id"
                .Description = "Project Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' ProjectId and NoteId form a two-part key, in that order, matching the pair Fill
                ' filters on.
                .KeyPosition = 1
                .AccessModifier = Enumerations.AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                ' Ids range from 0 to 999999999999, twelve digits, with 0 as the default.
                .MaxValue = 999999999999
            End With
            Schema.Add(Projectid)

            Dim NoteId As New Core.LongValuePropertyInfo
            With NoteId
                .Name = "NoteId"
                .ColumnName = "NOTE_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Note Id"
                .Description = "Note Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' Only this second key part is marked auto-numbered; ProjectId carries no such
                ' flag.
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.Add(NoteId)

            Dim Note As New Core.StringValuePropertyInfo
            With Note
                .Name = "Note"
                .ColumnName = "NOTE"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Note"
                .Description = "Note"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' Optional free text, limited to 255 characters.
                .MaxLength = 255
            End With
            Schema.Add(Note)

            Dim AddedBy As New Core.StringValuePropertyInfo
            With AddedBy
                .Name = "AddedBy"
                ' The audit fields map to ADDOPER, ADDDATE, MODOPER and MODDATE; the added pair is
                ' required, while the modified pair is optional.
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
            Schema.Add(AddedBy)

            Dim AddedOn As New Core.DateValuePropertyInfo
            With AddedOn
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn when
                ' each note is created.
                .DefaultValue = Date.Now
            End With
            Schema.Add(AddedOn)

            Dim ChangedBy As New Core.StringValuePropertyInfo
            With ChangedBy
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
            Schema.Add(ChangedBy)

            Dim ChangedOn As New Core.DateValuePropertyInfo
            With ChangedOn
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
            Schema.Add(ChangedOn)

            Dim ConcurrencyId As New Core.LongValuePropertyInfo
            With ConcurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' Required, with default 0 and the same 0 to 999999999999 range as the ids.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            Schema.Add(ConcurrencyId)

            ' Registers the finished schema with the collection's Schemas.
            Me.Schemas.Add(Schema)
        End Sub

#End Region

#Region "IUserDefinedPelvinexSpecNotes_PropertyDescriptors"

        ''' <summary>
        ''' Shadows hides the base collection's shared member of the same name, so calls through
        ''' this class describe note items instead.
        ''' </summary>
        Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            ' Resolves the item type the same way InitializeClass does, because this shared
            ' function has no instance to read _ItemType from.
            Dim Type As Type = App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexSpecNote))
            ' FlattenHierarchy lets a public shared PropertyDescriptors inherited by the item type
            ' be found, as well as one declared on it.
            Dim m As System.Reflection.MethodInfo = Type.GetMethod("PropertyDescriptors",
                                                                   System.Reflection.BindingFlags.Static Or
                                                                   System.Reflection.BindingFlags.Public Or
                                                                   System.Reflection.BindingFlags.FlattenHierarchy)

            If m Is Nothing Then
                ' Without such a method, the result falls back to the descriptors TypeDescriptor
                ' reports for the item type.
                Return System.ComponentModel.TypeDescriptor.GetProperties(Type)
            Else
                ' Invoked with no target and no arguments, as a shared, parameterless method.
                Return CType(m.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If

        End Function

#End Region

    End Class
End Namespace
