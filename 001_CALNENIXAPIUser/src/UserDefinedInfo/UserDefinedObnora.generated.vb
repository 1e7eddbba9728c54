' Describes a read-only collection and item pair over a database view of notes, keyed by a plan id
' and a note id. The collection's InitializeClass resolves the concrete list and item types from
' their interfaces through [Global].App, and InitializeSchema builds one schema that maps each
' property name to a view column. Fill(PlanId, NoteId) replaces the filter with the two key values
' and then runs the base Fill. Each item reads its values through Getter by the schema's property
' name, so the string passed to Getter must match the Name set in the schema and not the column
' name.
Option Strict Off
Imports System.Reflection
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
    ''' <summary>
    ''' Collection side of the pair; its base class stores the items, and the overrides below only
    ''' supply types, schema and typed access.
    ''' </summary>
    <Serializable()> Public Class UserDefinedObnoraViewPelvinexNotes
        Inherits BusinessObjectCollection
        Implements IUserDefinedObnoraViewPelvinexNotes
        '--- Class Constructors ---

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
        ''' Has the signature .NET serialization calls when it rebuilds an ISerializable object, and
        ''' leaves all the work to the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        Protected Overrides Sub InitializeClass()
            ' Only an empty name gets the default, so a name that is already set is kept.
            If Me.Name.Length = 0 Then Me.Name = "UserDefinedObnoraViewPelvinexNotes"
            CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedObnoraViewPelvinexNotes)
            ' The concrete list type is looked up from the interface rather than taken from this
            ' class, so the application's interface-to-type mapping decides which class is used.
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedObnoraViewPelvinexNote)
            ' The item type is resolved the same way; BaseCreateNew and PropertyDescriptors depend
            ' on this interface-to-type mapping.
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub
        '--- Public Interface - Properties ---

        Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexNote Implements IUserDefinedObnoraViewPelvinexNotes.Item
            Get
                ' An out-of-range index returns Nothing rather than throwing. For example, with 3
                ' items, both 3 and -1 give Nothing, so callers must check the result.
                If nIndex >= 0 And nIndex < Me.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPelvinexNote)
                Else
                    Return Nothing
                End If
            End Get
        End Property
        '--- Public Interface - Methods ---

        Public Overridable Overloads Sub Fill(ByVal PlanId As Decimal, ByVal NoteId As Decimal) Implements IUserDefinedObnoraViewPelvinexNotes.Fill
            ' Clearing the filter first stops criteria from an earlier Fill from being combined
            ' with the new keys.
            Filter.Reset()
            ' Each key is passed as a string under its schema property name. For example, PlanId
            ' 12D becomes "12" under "PlanId".
            Filter.Add("PlanId", CStr(PlanId))
            Filter.Add("NoteId", CStr(NoteId))
            Me.Fill()
        End Sub

        ''' <summary>
        ''' The returned index assumes the base Add appends at the end. Adding to an empty
        ''' collection makes Count 1, so this returns 0.
        ''' </summary>
        Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexNote) As Integer Implements IUserDefinedObnoraViewPelvinexNotes.Add
            MyBase.Add(Item)
            Return Me.Count - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedObnoraViewPelvinexNote Implements IUserDefinedObnoraViewPelvinexNotes.AddNew
            ' Creates an item, appends it, and then reads it back through Item at the index that
            ' Add returned.
            Return Item(Add(Me.CreateNew))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedObnoraViewPelvinexNote Implements IUserDefinedObnoraViewPelvinexNotes.CreateNew
            ' The base builds the instance, and the result is cast to the item interface for
            ' callers.
            Return CType(BaseCreateNew(), IUserDefinedObnoraViewPelvinexNote)
        End Function

        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexNote) Implements IUserDefinedObnoraViewPelvinexNotes.Remove
            MyBase.Remove(Item)
        End Sub
        '--- Protected Interface - Methods ---

        Protected Overrides Sub InitializeSchema()
            Dim Schema As ISchema
            Schema = New CALNENIX.API.Core.Schema
            ' The schema is named after the list interface, so _ListInterface must already be set,
            ' as InitializeClass does.
            Schema.Name = _ListInterface.FullName
            Schema.ItemCaption = "USR_OBNORA_VW_PELVINEX_Note"
            Schema.TableName = "USR_OBNORA_VW_PELVINEX_Note"
            ' The source is a view, and every property below is marked ReadOnly, so nothing here
            ' is written back.
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
            Dim PlanId As New DecimalValuePropertyInfo
            With PlanId
                .Name = "PlanId"
                .ColumnName = "PLAN_ID"
                .Type = GetType(Decimal)
                .PropertyType = PropertyTypeEnum.DatabaseProperty
                .Caption = "Plan Id"
                .Description = "Plan Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' PlanId is key position 1 and NoteId is key position 2, giving a composite key in
                ' that order; the other columns use 0 to mark them as non-key.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.ReadOnly
                .DefaultValue = 0
                ' These bounds limit the value to 18 integer digits in either direction.
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D
            End With
            Schema.Add(PlanId)
            Dim NoteId As New DecimalValuePropertyInfo
            With NoteId
                .Name = "NoteId"
                .ColumnName = "NOTE_ID"
                .Type = GetType(Decimal)
                .PropertyType = PropertyTypeEnum.DatabaseProperty
                .Caption = "Note Id"
                .Description = "Note Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.ReadOnly
                .DefaultValue = 0
                .MinValue = -999999999999999999D
                .MaxValue = 999999999999999999D
            End With
            Schema.Add(NoteId)
            Dim Note As New StringValuePropertyInfo
            With Note
                .Name = "Note"
                .ColumnName = "NOTE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DatabaseProperty
                .Caption = "Note"
                .Description = "Note"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly
                ' Note may hold up to 2000 characters and is optional, unlike the two key columns.
                .MaxLength = 2000
            End With
            Schema.Add(Note)
            Dim PersistFlag As New BooleanValuePropertyInfo
            With PersistFlag
                .Name = "PersistFlag"
                .ColumnName = "PERSIST_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = PropertyTypeEnum.DatabaseProperty
                .Caption = "Persist Flag"
                .Description = "Persist Flag"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly
                ' An unset flag defaults to False.
                .DefaultValue = False
            End With
            Schema.Add(PersistFlag)
            Dim AddedBy As New StringValuePropertyInfo
            With AddedBy
                .Name = "AddedBy"
                .ColumnName = "ADDED_BY"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DatabaseProperty
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly
                ' Caps the user name at 80 characters; ModifiedBy below uses the same limit.
                .MaxLength = 80
            End With
            Schema.Add(AddedBy)
            Dim AddedOn As New DateValuePropertyInfo
            With AddedOn
                .Name = "AddedOn"
                ' The property name AddedOn differs from its column ADDDATE. Code reads the value
                ' by "AddedOn", and the column name is used only for the mapping.
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DatabaseProperty
                .Caption = "Adddate"
                .Description = "Adddate"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly
            End With
            Schema.Add(AddedOn)
            Dim ModifiedBy As New StringValuePropertyInfo
            With ModifiedBy
                .Name = "ModifiedBy"
                .ColumnName = "MODIFIED_BY"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DatabaseProperty
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly
                .MaxLength = 80
            End With
            Schema.Add(ModifiedBy)
            Dim ChangedOn As New DateValuePropertyInfo
            With ChangedOn
                .Name = "ChangedOn"
                ' ChangedOn maps to MODDATE and is optional, unlike AddedOn.
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.DatabaseProperty
                .Caption = "Moddate"
                .Description = "Moddate"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.ReadOnly
            End With
            Schema.Add(ChangedOn)
            ' The schema is registered only after all eight properties have been added to it.
            Me.Schemas.Add(Schema)
        End Sub

        ''' <summary>
        ''' Gives data-binding code the item's property descriptors without needing an instance.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
            Dim t As Type
            t = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPelvinexNote))
            ' Looks for a public static PropertyDescriptors method on the concrete item type,
            ' including inherited ones because of FlattenHierarchy.
            Dim m As MethodInfo = t.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
            If m Is Nothing Then
                ' If no such method exists, falls back to the descriptors that reflection reports
                ' for the type.
                Return System.ComponentModel.TypeDescriptor.GetProperties(t)
            Else
                ' The method is static and takes no arguments, so it is invoked with no target and
                ' no parameters.
                Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
            End If
        End Function

    End Class


    ''' <summary>
    ''' Item side of the pair; each property below is a typed, read-only view of one schema entry.
    ''' </summary>
    <Serializable()> Public Class UserDefinedObnoraViewPelvinexNote
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewPelvinexNote

        '--- Class Constructors ---
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passes Nothing as the row, so the item starts with no backing DataRow.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        '--- Public Interface - Properties ---

        Public Overridable ReadOnly Property PlanId() As Decimal Implements IUserDefinedObnoraViewPelvinexNote.PlanId
            Get
                ' "PlanId" must equal the schema Name; the raw value is converted to Decimal here.
                Return CDec(Getter("PlanId"))
            End Get
        End Property

        Public Overridable ReadOnly Property NoteId() As Decimal Implements IUserDefinedObnoraViewPelvinexNote.NoteId
            Get
                ' Reads by the schema Name "NoteId" rather than the column NOTE_ID.
                Return CDec(Getter("NoteId"))
            End Get
        End Property

        Public Overridable ReadOnly Property Note() As String Implements IUserDefinedObnoraViewPelvinexNote.Note
            Get
                Return CStr(Getter("Note"))
            End Get
        End Property

        Public Overridable ReadOnly Property PersistFlag() As Boolean Implements IUserDefinedObnoraViewPelvinexNote.PersistFlag
            Get
                ' The raw value is converted to Boolean; the schema default for this flag is
                ' False.
                Return CBool(Getter("PersistFlag"))
            End Get
        End Property

        Public Overridable ReadOnly Property AddedBy() As String Implements IUserDefinedObnoraViewPelvinexNote.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
        End Property

        Public Overridable ReadOnly Property AddedOn() As Date Implements IUserDefinedObnoraViewPelvinexNote.AddedOn
            Get
                ' Reads by "AddedOn", which the schema maps to the ADDDATE column.
                Return CDate(Getter("AddedOn"))
            End Get
        End Property

        Public Overridable ReadOnly Property ModifiedBy() As String Implements IUserDefinedObnoraViewPelvinexNote.ModifiedBy
            Get
                Return CStr(Getter("ModifiedBy"))
            End Get
        End Property

        Public Overridable ReadOnly Property ChangedOn() As Date Implements IUserDefinedObnoraViewPelvinexNote.ChangedOn
            Get
                ' Reads by "ChangedOn", which the schema maps to the MODDATE column.
                Return CDate(Getter("ChangedOn"))
            End Get
        End Property
    End Class
End Namespace
