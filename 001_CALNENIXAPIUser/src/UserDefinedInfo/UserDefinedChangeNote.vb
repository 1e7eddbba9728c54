' Defines a collection of user-defined change notes and the note item it holds, both built on the
' CALNENIX business-object base classes. The collection's InitializeSchema maps each note property
' to a column of USR_CHANGE_NOTE, and the item's properties read and write values through Getter
' and Setter by those same property names. The collection's Fill narrows loading to one change and
' note by resetting the shared Filter before the base Fill runs. New notes are made by CreateNew,
' which stamps AddedOn, and join the collection only through Add or AddNew.
Imports CALNENIX.API.Core
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
''' <summary>
''' The list and item types are looked up at run time through App, so callers should work through
''' the IUserDefinedChangeNotes and IUserDefinedChangeNote interfaces rather than these concrete
''' classes.
''' </summary>
<Serializable()> Public Class UserDefinedChangeNotes
    Inherits BusinessObjectCollection
    Implements IUserDefinedChangeNotes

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
    ''' Deserialization constructor; it hands the stored state straight to the base collection.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeClass()
        ' The default name is applied only when none was set, so a name passed to the
        ' Name/ParentObject constructor is kept.
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedChangeNotes"
        Me.CALNENIXNamespace = CType(33, Enumerations.NamespaceEnum)
        Me._ListInterface = GetType(IUserDefinedChangeNotes)
        ' The concrete list type comes from the interface through App, so another type registered
        ' for the interface may be used in place of this class.
        Me._ListType = App.GetAPITypeForInterface(_ListInterface)
        Me._ItemInterface = GetType(IUserDefinedChangeNote)
        Me._ItemType = App.GetAPITypeForInterface(_ItemInterface)

    End Sub

#Region "Interface Code"
    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedChangeNote Implements IUserDefinedChangeNotes.Item
        Get
            ' Out-of-range indexes return Nothing instead of throwing; with three items, both -1
            ' and 3 give Nothing.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedChangeNote)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Overridable Overloads Sub Fill(ByVal ChangeId As Int64, ByVal NoteId As Int64) Implements IUserDefinedChangeNotes.Fill
        ' Reset clears earlier criteria, so the two new conditions are not combined with filters
        ' from a previous load.
        Filter.Reset()
        Filter.Add("ChangeId", CStr(ChangeId))
        Filter.Add("NoteId", CStr(NoteId))
        ' The parameterless base Fill does the load, using the filter set up just above.
        Fill()
    End Sub

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedChangeNote) As Integer Implements IUserDefinedChangeNotes.Add
        MyBase.Add(CType(Item, IBusinessObject))
        ' The result is Count - 1 after the base Add; a collection that held two notes returns 2.
        Return Count - 1
    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedChangeNote Implements IUserDefinedChangeNotes.AddNew
        ' Creates the note, adds it, then reads it back by the index that Add returned, so the
        ' caller gets the object as it is held in the collection.
        Return Me.Item(Me.Add(Me.CreateNew))
    End Function
    ''' <summary>
    ''' This function returns a new user defined change note object which still needs to be added to the collection.  
    ''' </summary>
    ''' <returns>IUserDefinedChangeNote interface</returns>
    ''' <remarks>To add the object to the collection, call this collections .Add(MyNewUserDefinedChangeNote) method</remarks>
    Public Function CreateNew() As IUserDefinedChangeNote Implements IUserDefinedChangeNotes.CreateNew
        Dim NewItem As IUserDefinedChangeNote = CType(Me.BaseCreateNew, IUserDefinedChangeNote)
        ' Stamps the creation time on each new note, replacing the schema default, which was fixed
        ' when the schema was built.
        NewItem.AddedOn = Date.Now
        Return NewItem
    End Function

    ''' ------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Method to remove a user defined change note from a collection
    ''' </summary>
    ''' <param name="Item">Item to be removed</param>
    ''' -------------------------------------------------------------------------------------------------------------------
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedChangeNote) Implements IUserDefinedChangeNotes.Remove
        MyBase.Remove(CType(Item, IBusinessObject))
    End Sub
#End Region
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This routine builds the schema of the collection object.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Sub InitializeSchema()

        Dim AddedByInfo As StringValuePropertyInfo
        Dim AddedOnInfo As DateValuePropertyInfo
        Dim ChangedByInfo As StringValuePropertyInfo
        Dim ChangedOnInfo As DateValuePropertyInfo
        Dim ChangeIdInfo, ConcurrencyIdInfo, NoteIdInfo As LongValuePropertyInfo
        Dim NoteInfo As StringValuePropertyInfo
        Dim ISchema As ISchema

        'Set up the schema for this object
        ISchema = New Schema()
        ' The schema is named after the list interface's full name, not after the concrete class.
        ISchema.Name = _ListInterface.FullName
        ISchema.ItemCaption = "Change Note"
        ISchema.TableName = "USR_CHANGE_NOTE"
        ISchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        ' ChangeId and NoteId are the only properties with a nonzero KeyPosition, so together they
        ' form the key of a note row.
        ChangeIdInfo = New LongValuePropertyInfo()
        With ChangeIdInfo
            .Name = "ChangeId"
            .ColumnName = "CHANGE_ID"
            .Type = GetType(Int64)
            .PropertyType = Enumerations.PropertyTypeEnum.Standard
            .Caption = "Change Id"
            .Description = "Change Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 1
            .AccessModifier = Enumerations.AccessModifiers.[READ]
            .DefaultValue = 0
            ' Ids are limited to 0 through 999,999,999,999.
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        ISchema.Add(ChangeIdInfo)

        NoteInfo = New StringValuePropertyInfo()
        With NoteInfo
            .Name = "Note"
            .ColumnName = "NOTE"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Standard
            .Caption = "Note"
            .Description = "Note"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.[READ]
            ' Note is optional, and its text may be up to 4000 characters long.
            .MaxLength = 4000
        End With
        ISchema.Add(NoteInfo)

        AddedByInfo = New StringValuePropertyInfo()
        With AddedByInfo
            .Name = "AddedBy"
            .ColumnName = "ADDOPER"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Standard
            .Caption = "Added By"
            .Description = "Added By"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.[READ]
            ' AddedBy is required and holds at most 20 characters.
            .MaxLength = 20
        End With
        ISchema.Add(AddedByInfo)

        AddedOnInfo = New DateValuePropertyInfo()
        With AddedOnInfo
            .Name = "AddedOn"
            .ColumnName = "ADDDATE"
            .Type = GetType(DateTime)
            .PropertyType = Enumerations.PropertyTypeEnum.Standard
            .Caption = "Added On"
            .Description = "Added On"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.[READ]
            ' Date.Now is evaluated once, while this schema is built, so this default is that
            ' moment and not when a note is saved.
            .DefaultValue = Date.Now
        End With
        ISchema.Add(AddedOnInfo)

        ChangedByInfo = New StringValuePropertyInfo()
        With ChangedByInfo
            .Name = "ChangedBy"
            .ColumnName = "MODOPER"
            .Type = GetType(String)
            .PropertyType = Enumerations.PropertyTypeEnum.Standard
            .Caption = "Modified By"
            .Description = "Modified By"
            .IsValueType = True
            ' ChangedBy and ChangedOn are optional, so a note that has never been modified can
            ' leave both empty.
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.[READ]
            .MaxLength = 20
        End With
        ISchema.Add(ChangedByInfo)

        ChangedOnInfo = New DateValuePropertyInfo()
        With ChangedOnInfo
            .Name = "ChangedOn"
            .ColumnName = "MODDATE"
            .Type = GetType(DateTime)
            .PropertyType = Enumerations.PropertyTypeEnum.Standard
            .Caption = "Modified On"
            .Description = "Modified On"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.[READ]
        End With
        ISchema.Add(ChangedOnInfo)


        ConcurrencyIdInfo = New LongValuePropertyInfo()
        With ConcurrencyIdInfo
            .Name = "ConcurrencyId"
            .ColumnName = "CONCURRENCY_ID"
            .Type = GetType(Int64)
            .PropertyType = Enumerations.PropertyTypeEnum.Standard
            .Caption = "Concurrency Id"
            .Description = "Concurrency Id"
            .IsValueType = True
            ' ConcurrencyId is required and starts at 0, but it is not part of the key.
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = Enumerations.AccessModifiers.[READ]
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        ISchema.Add(ConcurrencyIdInfo)

        NoteIdInfo = New LongValuePropertyInfo()
        With NoteIdInfo
            .Name = "NoteId"
            .ColumnName = "NOTE_ID"
            .Type = GetType(Int64)
            .PropertyType = Enumerations.PropertyTypeEnum.Standard
            .Caption = "Note Id"
            .Description = "Note Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 8
            .AccessModifier = Enumerations.AccessModifiers.[READ]
            .DefaultValue = 0
            .MinValue = 0
            .MaxValue = 999999999999
        End With
        ISchema.Add(NoteIdInfo)

        ' The schema is registered only after all eight properties have been added to it.
        Schemas.Add(ISchema)
    End Sub


    ''' <summary>
    ''' Property descriptors are taken from whatever item type App maps to IUserDefinedChangeNote.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As ComponentModel.PropertyDescriptorCollection
        Dim mInfo As Reflection.MethodInfo
        Dim itemType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedChangeNote))

        ' FlattenHierarchy lets a public static PropertyDescriptors method declared on a base
        ' class of the item type be found.
        mInfo = itemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
        If mInfo Is Nothing Then
            ' When the item type has no such method, standard reflection over its public
            ' properties is used.
            Return ComponentModel.TypeDescriptor.GetProperties(itemType)
        Else
            ' The method is static and has no parameters, so it is invoked with no instance and no
            ' arguments.
            Return CType(mInfo.Invoke(Nothing, Nothing), ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

End Class
End Namespace

Namespace UserDefinedInfo
''' <summary>
''' Each property stores its value under its schema property name, and those names must match the
''' Name strings in the collection's InitializeSchema exactly.
''' </summary>
<Serializable()> Public Class UserDefinedChangeNote
    Inherits BusinessObject
    Implements IUserDefinedChangeNote


    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' A note created with only a container has no backing data row yet.
        MyBase.New(Container, Nothing)
    End Sub
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
#Region "Interface Code"
    Public Overridable Property ChangeId() As Int64 Implements IUserDefinedChangeNote.ChangeId
        Get
            ' If Getter returns Nothing, CLng gives 0 rather than failing.
            Return CLng(Getter("ChangeId"))
        End Get
        Set(ByVal Value As Int64)
            Setter("ChangeId", Value)
        End Set
    End Property
    Public Overridable Property Note() As String Implements IUserDefinedChangeNote.Note
        Get
            Return CStr(Getter("Note"))
        End Get
        Set(ByVal Value As String)
            Setter("Note", Value)
        End Set
    End Property
    Public Overridable Property AddedBy() As String Implements IUserDefinedChangeNote.AddedBy
        Get
            Return CStr(Getter("AddedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property
    Public Overridable Property AddedOn() As DateTime Implements IUserDefinedChangeNote.AddedOn
        Get
            ' A stored Date comes back unchanged, and CreateNew has already set this value on each
            ' new note.
            Return CDate(Getter("AddedOn"))
        End Get
        Set(ByVal Value As DateTime)
            Setter("AddedOn", Value)
        End Set
    End Property
    Public Overridable Property ChangedBy() As String Implements IUserDefinedChangeNote.ChangedBy
        Get
            Return CStr(Getter("ChangedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property
    Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedChangeNote.ChangedOn
        Get
            ' ChangedOn is optional in the schema, and if Getter returns Nothing, CDate gives the
            ' default Date value.
            Return CDate(Getter("ChangedOn"))
        End Get
        Set(ByVal Value As DateTime)
            Setter("ChangedOn", Value)
        End Set
    End Property
    Public Overridable Property ConcurrencyId() As Int64 Implements IUserDefinedChangeNote.ConcurrencyId
        Get
            Return CLng(Getter("ConcurrencyId"))
        End Get
        Set(ByVal Value As Int64)
            ' Setting this property replaces the stored concurrency value like any other field,
            ' and no check is made here.
            Setter("ConcurrencyId", Value)
        End Set
    End Property
    Public Overridable Property NoteId() As Int64 Implements IUserDefinedChangeNote.NoteId
        Get
            Return CLng(Getter("NoteId"))
        End Get
        Set(ByVal Value As Int64)
            ' NoteId is the second part of the key along with ChangeId, so changing it gives the
            ' note a different key.
            Setter("NoteId", Value)
        End Set
    End Property
#End Region

End Class
End Namespace
