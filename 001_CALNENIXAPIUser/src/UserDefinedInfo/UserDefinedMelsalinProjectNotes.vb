' Defines a list of project notes and the note item it holds, both built on the CALNENIX
' business-object base classes. The list's InitializeClass looks up concrete list and item types
' from their interfaces. CreateNew builds an item through BaseCreateNew and stamps AddedOn, and
' AddNew passes that item to Add and returns it by index. Fill narrows the list by the ProjectId
' and NoteId pair before loading. Each item property reads and writes through Getter and Setter by
' a name string, which must match a Name registered by InitializeSchema in the partial class.
Option Strict On
Option Explicit On

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo

#Region "User Defined List"

  <Serializable()> _
  Public Class UserDefinedMelsalinProjectNotes
    Inherits BusinessObjectCollection
    Implements IUserDefinedMelsalinProjectNotes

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

#End Region

#Region "Initialization"

    Protected Overrides Sub InitializeClass()
      ' The default name is applied only when none was given, so a name passed to the (Name,
      ' ParentObject) constructor is kept.
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedMelsalinProjectNotes"
      CALNENIXNamespace = Enumerations.NamespaceEnum.User
      _ListInterface = GetType(IUserDefinedMelsalinProjectNotes)
      ' The list and item types are looked up from their interfaces rather than fixed here, so
      ' BaseCreateNew and the descriptor lookup use whatever type this lookup returns.
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedMelsalinProjectNote)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#End Region

#Region "Properties"


    Default Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectNote Implements IUserDefinedMelsalinProjectNotes.Item
      Get
        ' An index outside 0 to Count - 1 returns Nothing instead of throwing; in a list of 3
        ' notes, index 3 or -1 yields Nothing.
        If nIndex >= 0 And nIndex < Items.Count Then Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinProjectNote)
        Return Nothing
      End Get
    End Property

#End Region

#Region "Methods"


    Public Overridable Overloads Sub Fill(ByVal ProjectId As Long, ByVal NoteId As Long) Implements IUserDefinedMelsalinProjectNotes.Fill
      ' Resetting first keeps conditions from an earlier fill from narrowing this one.
      Me.Filter.Reset()
      ' Filter values are strings, so ProjectId 12 and NoteId 7 become "12" and "7"; the two
      ' columns form the full key declared in InitializeSchema (key positions 1 and 2).
      Me.Filter.Add("ProjectId", CStr(ProjectId))
      Me.Filter.Add("NoteId", CStr(NoteId))
      Me.Fill()
    End Sub

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectNote) As Integer Implements IUserDefinedMelsalinProjectNotes.Add
      MyBase.Add(Item)
      ' The index returned assumes the base Add appends at the end: a list of 2 holds 3 after the
      ' add, and 2 is returned.
      Return Me.Count - 1
    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinProjectNote Implements IUserDefinedMelsalinProjectNotes.AddNew
      ' The index returned by Add is fed straight to Item, so the caller gets the same instance
      ' that now sits in the list.
      Return Me.Item(Add(CreateNew()))
    End Function

    Public Overloads Function CreateNew() As IUserDefinedMelsalinProjectNote Implements IUserDefinedMelsalinProjectNotes.CreateNew
      ' BaseCreateNew builds the item using the item type resolved in InitializeClass.
      Dim NewItem As IUserDefinedMelsalinProjectNote = CType(BaseCreateNew(), IUserDefinedMelsalinProjectNote)
      ' Each new note is stamped with the current time at creation, independent of the schema
      ' default for AddedOn.
      NewItem.AddedOn = Date.Now()
      Return NewItem
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinProjectNote) Implements IUserDefinedMelsalinProjectNotes.Remove
      MyBase.Remove(Item)
    End Sub

#End Region

  End Class

#End Region

#Region "User Defined Item"

  <Serializable()> _
  Public Class UserDefinedMelsalinProjectNote
    Inherits BusinessObject
    Implements IUserDefinedMelsalinProjectNote

#Region "Constructors"

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      ' No data row is supplied, so the item starts without one.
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

#End Region

#Region "Generated Properties"

    Public Overridable Property ProjectId() As Long Implements IUserDefinedMelsalinProjectNote.ProjectId
      Get
        ' The value from Getter is converted with CLng, so it must be convertible to Long.
        Return CLng(Getter("ProjectId"))
      End Get
      Set(ByVal Value As Long)
        Setter("ProjectId", Value)
      End Set
    End Property

    Public Overridable Property NoteId() As Long Implements IUserDefinedMelsalinProjectNote.NoteId
      Get
        Return CLng(Getter("NoteId"))
      End Get
      Set(ByVal Value As Long)
        Setter("NoteId", Value)
      End Set
    End Property

    Public Overridable Property NoteCategoryCode() As CALNENIX.API.Core.ICode Implements IUserDefinedMelsalinProjectNote.NoteCategoryCode
      Get
        Return CType(Getter("NoteCategoryCode"), ICode)
      End Get
      Set(ByVal Value As CALNENIX.API.Core.ICode)
        Setter("NoteCategoryCode", Value)
      End Set
    End Property

    Public Overridable Overloads Property NoteCategoryCodeString() As String Implements IUserDefinedMelsalinProjectNote.NoteCategoryCodeString
      Get
        Dim CodeValue As ICode = NoteCategoryCode
        ' With no code assigned, an empty string is returned instead of failing on Nothing.
        If CodeValue Is Nothing Then Return String.Empty Else Return CodeValue.Code
      End Get
      Set(ByVal Value As String)
        ' The lookup goes through the List of the current NoteCategoryCode, so a code object must
        ' already be assigned before this setter is used.
        NoteCategoryCode = NoteCategoryCode.List(Value).ToCodeObject
      End Set
    End Property

    Public Overridable Property NoteText() As String Implements IUserDefinedMelsalinProjectNote.NoteText
      Get
        Return CStr(Getter("NoteText"))
      End Get
      Set(ByVal Value As String)
        Setter("NoteText", Value)
      End Set
    End Property

    Public Overridable Property InvoiceFlag() As Boolean Implements IUserDefinedMelsalinProjectNote.InvoiceFlag
      Get
        Return CBool(Getter("InvoiceFlag"))
      End Get
      Set(ByVal Value As Boolean)
        Setter("InvoiceFlag", Value)
      End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectNote.AddedBy
      Get
        Return CStr(Getter("AddedBy"))
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinProjectNote.AddedOn
      Get
        ' CreateNew sets this to the creation time for new notes; loaded notes take the stored
        ' ADDDATE column.
        Return CDate(Getter("AddedOn"))
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectNote.ChangedBy
      Get
        Return CStr(Getter("ChangedBy"))
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinProjectNote.ChangedOn
      Get
        Return CDate(Getter("ChangedOn"))
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectNote.ConcurrencyId
      Get
        ' The schema marks this required, with default 0 and range 0 to 999999999999.
        Return CLng(Getter("ConcurrencyId"))
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property

#End Region

#Region "Methods"

#End Region

  End Class

#End Region


End Namespace
