' Defines the collection of survey notes and the schema that ties each item property to a column
' of the USR_SURVEY_NOTE table. InitializeClass fills in the interface and concrete types for list
' and item. InitializeSchema then builds the column map from the list interface name that
' InitializeClass set. Fill narrows the inherited filter to the three key columns before loading.
' New items are created, time-stamped and appended through CreateNew, Add and AddNew, which chain
' into one another. PropertyDescriptors gives callers the item's property set without an instance.
Option Strict On
Option Explicit On

Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
    <Serializable()>
Public Class UserDefinedSurveyNotes
    Inherits BusinessObjectCollection
    Implements IUserDefinedSurveyNotes

#Region "Class Definition"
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
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
    Protected Overrides Sub InitializeClass()
        ' Only fills in a default name, so a name given through the (Name, ParentObject)
        ' constructor is kept.
        If Name.Length = 0 Then
            Name = "UserDefinedSurveyNotes"
        End If
        CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
        _ListInterface = GetType(IUserDefinedSurveyNotes)
        ' The concrete types come from the application's interface-to-type lookup rather than
        ' being fixed here, so items are built as whatever type is registered for
        ' IUserDefinedSurveyNote.
        _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedSurveyNote)
        _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub
#End Region

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyNote Implements IUserDefinedSurveyNotes.Item
        Get
            ' An index outside the range yields Nothing instead of an exception; for example, with
            ' three items, index 3 or -1 returns Nothing. And evaluates both tests, which is
            ' harmless because neither has side effects.
            If nIndex >= 0 And nIndex < Items.Count Then
                Return DirectCast(MyBase.Item(nIndex), IUserDefinedSurveyNote)
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal NoteId As Long) Implements IUserDefinedSurveyNotes.Fill
        ' Resetting first drops any conditions left from an earlier load, so only the three key
        ' values given here apply.
        Filter.Reset()
        Filter.Add("MasterCustomerId", MasterCustomerId)
        ' Filter values are passed as text, so the numeric keys are converted with CStr; for
        ' example, sub customer 5 and note 42 become "5" and "42".
        Filter.Add("SubcustomerId", CStr(SubcustomerId))
        Filter.Add("NoteId", CStr(NoteId))
        ' Calls the parameterless inherited Fill, which loads using the filter just built.
        Fill()
    End Sub
    Public Overridable Function Add(ByVal Item As IUserDefinedSurveyNote) As Integer Implements IUserDefinedSurveyNotes.Add
        MyBase.Add(Item)
        ' Assumes the base Add appends at the end: with two items already present, the new one is
        ' at index 2, which is Count - 1 after the add.
        Return (Count - 1)
    End Function
    Public Overridable Function AddNew() As IUserDefinedSurveyNote Implements IUserDefinedSurveyNotes.AddNew
        ' Order matters here: CreateNew builds and stamps the item, Add appends it and returns its
        ' index, and the indexer returns that same item typed as the interface.
        Return Item(Add(CreateNew()))
    End Function
    ''' <summary>
    ''' Shadows rather than overrides, so this stamping only runs when CreateNew is called through
    ''' this type or the interface, not through a base-typed reference.
    ''' </summary>
    Public Shadows Function CreateNew() As IUserDefinedSurveyNote Implements IUserDefinedSurveyNotes.CreateNew
        Dim oItem As IUserDefinedSurveyNote = DirectCast(BaseCreateNew(), IUserDefinedSurveyNote)
        ' Stamps the creation time on each new item, because the schema's AddedOn default was
        ' computed once, when the schema was built.
        oItem.AddedOn = Date.Now
        Return oItem
    End Function
    Public Overridable Sub Remove(ByVal Item As IUserDefinedSurveyNote) Implements IUserDefinedSurveyNotes.Remove
        MyBase.Remove(Item)
    End Sub
    Protected Overrides Sub InitializeSchema()
        ' The schema name comes from _ListInterface, so this relies on InitializeClass having
        ' already set that field.
        Dim oSchema As ISchema = New Core.Schema
        With oSchema
            .Name = _ListInterface.FullName
            .ItemCaption = "Survey Note"
            .TableName = "USR_SURVEY_NOTE"
            .DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Dim oMasterCustomerIdProperty As New StringValuePropertyInfo
            With oMasterCustomerIdProperty
                .Name = "MasterCustomerId"
                .ColumnName = "MASTER_CUSTOMER_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Master Customer Id"
                .Description = "Master Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 to 3 on MasterCustomerId, SubcustomerId and NoteId makes these
                ' three the composite key, in that order; the same three columns Fill filters on.
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.GetAndSet
                .MaxLength = 12
            End With
            oSchema.Add(oMasterCustomerIdProperty)

            Dim oSubcustomerIdProperty As New IntegerValuePropertyInfo
            With oSubcustomerIdProperty
                .Name = "SubcustomerId"
                .ColumnName = "SUB_CUSTOMER_ID"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Sub Customer Id"
                .Description = "Sub Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = AccessModifiers.GetAndSet
                ' Allowed range is 0 through 999, with 0 as the default for a new item.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            oSchema.Add(oSubcustomerIdProperty)


            Dim oNoteIdProperty As New LongValuePropertyInfo
            With oNoteIdProperty
                .Name = "NoteId"
                .ColumnName = "NOTE_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Note Id"
                .Description = "Note Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = AccessModifiers.GetAndSet
                ' NoteId is auto-numbered, so new items start at the default 0 and the value up to
                ' 999999999999 (twelve digits) is expected to be assigned on save.
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oNoteIdProperty)

            Dim oNoteTypeProperty As New CodePropertyInfo
            With oNoteTypeProperty
                .Name = "NoteType"
                .ColumnName = "NOTE_TYPE"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Note Type"
                .Description = "Note Type"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.GetAndSet
                ' These two parameters pick which code list NoteType values come from: subsystem
                ' USR, type SURVEY_COMMENT_TYPES. NoteTypeString relies on the same list when it
                ' looks up text.
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "SURVEY_COMMENT_TYPES", False))
            End With
            oSchema.Add(oNoteTypeProperty)

            Dim oNotesProperty As New StringValuePropertyInfo
            With oNotesProperty
                .Name = "Notes"
                .ColumnName = "NOTES"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Notes"
                .Description = "Notes"
                .IsValueType = True
                .IsRequired = False
                ' Notes is the only column marked Unicode and the only text column with no
                ' MaxLength set here.
                .Unicode = True
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.GetAndSet
            End With
            oSchema.Add(oNotesProperty)

            Dim oAddedByProperty As New StringValuePropertyInfo
            With oAddedByProperty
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
                .AccessModifier = AccessModifiers.GetAndSet
                .MaxLength = 20
            End With
            oSchema.Add(oAddedByProperty)

            Dim oAddedOnProperty As New DateValuePropertyInfo
            With oAddedOnProperty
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
                .AccessModifier = AccessModifiers.GetAndSet
                ' Date.Now is read when this schema is built, not for each item, which is why
                ' CreateNew sets AddedOn again.
                .DefaultValue = Date.Now
            End With
            oSchema.Add(oAddedOnProperty)

            Dim oChangedByProperty As New StringValuePropertyInfo
            With oChangedByProperty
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
                .AccessModifier = AccessModifiers.GetAndSet
                .MaxLength = 20
            End With
            oSchema.Add(oChangedByProperty)

            Dim oChangedOnProperty As New DateValuePropertyInfo
            With oChangedOnProperty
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
                .AccessModifier = AccessModifiers.GetAndSet
            End With
            oSchema.Add(oChangedOnProperty)

            Dim oConcurrencyIdProperty As New Core.LongValuePropertyInfo
            With oConcurrencyIdProperty
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                ' Required and defaulted to 0, with the same twelve-digit ceiling as NoteId.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.GetAndSet
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            oSchema.Add(oConcurrencyIdProperty)
        End With
        ' The finished schema is registered in the inherited Schemas collection, where the base
        ' presumably reads column mappings from it.
        Schemas.Add(oSchema)
    End Sub
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim m As System.Reflection.MethodInfo
        ' Resolves the concrete item type registered for the interface, so the descriptors match
        ' the type Items actually hold.
        Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSurveyNote))
        ' Looks for a public static PropertyDescriptors method on that type, including one
        ' declared on a base class, since FlattenHierarchy makes inherited static members visible.
        m = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If (m Is Nothing) Then
            ' With no such method, falls back to the standard component-model descriptors for the
            ' type.
            Return System.ComponentModel.TypeDescriptor.GetProperties(t)
        End If
        ' Invoked with no target and no arguments because the method found is static and
        ' parameterless.
        Return DirectCast(m.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End Function
#End Region
End Class
End Namespace
