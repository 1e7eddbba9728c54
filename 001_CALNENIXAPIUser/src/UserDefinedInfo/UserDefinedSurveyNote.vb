' Represents one survey note as a business object with no fields of its own: each accessor reads
' or writes a named value through the inherited Getter and Setter. The names must match the
' entries the collection's schema declares, because that schema maps each name to a database
' column. NoteTypeString is a text view over the stored NoteType code object, not a separate
' value.
Option Strict On
Option Explicit On

Imports CALNENIX.API
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    <Serializable()>
Public Class UserDefinedSurveyNote
    Inherits BusinessObject
    Implements IUserDefinedSurveyNote


#Region "Class Definition"
#Region "Constructors"
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Same as the two-argument form, with Nothing passed where a DataRow would otherwise come from
    ''' the container.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Serialization constructor that hands the stream state straight to the base, so deserialized
    ''' items come back through the same base initialization as the other constructors.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
#End Region

#Region "User Defined Survey Note Properties"
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedSurveyNote.MasterCustomerId
        Get
            ' CStr leaves Nothing as Nothing, so an unset customer id reads as Nothing rather than
            ' an empty string.
            Return CStr(Getter("MasterCustomerId"))
        End Get
        Set(ByVal Value As String)
            Setter("MasterCustomerId", Value)
        End Set
    End Property
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedSurveyNote.SubcustomerId
        Get
            ' CInt turns Nothing into 0, so an unset value reads the same as sub customer 0.
            Return CInt(Getter("SubcustomerId"))
        End Get
        Set(ByVal Value As Integer)
            Setter("SubcustomerId", Value)
        End Set
    End Property
    Public Overridable Property NoteId() As Long Implements IUserDefinedSurveyNote.NoteId
        Get
            ' CLng turns Nothing into 0, matching the schema's default of 0 for an item not yet
            ' numbered.
            Return CLng(Getter("NoteId"))
        End Get
        Set(ByVal Value As Long)
            Setter("NoteId", Value)
        End Set
    End Property
    Public Overridable Property NoteType As ICode Implements IUserDefinedSurveyNote.NoteType
        Get
            Return CType(Getter("NoteType"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("NoteType", Value)
        End Set
    End Property
    Public Overridable Property NoteTypeString() As String Implements IUserDefinedSurveyNote.NoteTypeString
        Get
            ' Reads the raw stored code rather than going through the NoteType property, so an
            ' override of NoteType does not affect this text; when no code is set, the result is
            ' an empty string rather than Nothing.
            Dim oNoteTypeCode As ICode = CType(Getter("NoteType"), ICode)
            If oNoteTypeCode Is Nothing Then
                Return String.Empty
            Else
                Return oNoteTypeCode.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' Looks Value up in the list reached through the current NoteType code and stores the
            ' resulting code object through the NoteType setter, so a NoteType must already be set
            ' before this is assigned.
            NoteType = NoteType.List(Value).ToCodeObject
        End Set
    End Property
    Public Overridable Property Notes() As String Implements IUserDefinedSurveyNote.Notes
        Get
            Return CStr(Getter("Notes"))
        End Get
        Set(ByVal Value As String)
            Setter("Notes", Value)
        End Set
    End Property
    Public Overridable Property AddedBy() As String Implements IUserDefinedSurveyNote.AddedBy
        Get
            Return CStr(Getter("AddedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property
    Public Overridable Property AddedOn() As Date Implements IUserDefinedSurveyNote.AddedOn
        Get
            ' CDate turns Nothing into Date.MinValue, so an unset date reads as the earliest Date,
            ' not as an error.
            Return CDate(Getter("AddedOn"))
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property
    Public Overridable Property ChangedBy() As String Implements IUserDefinedSurveyNote.ChangedBy
        Get
            Return CStr(Getter("ChangedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property
    Public Overridable Property ChangedOn() As Date Implements IUserDefinedSurveyNote.ChangedOn
        Get
            Return CDate(Getter("ChangedOn"))
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSurveyNote.ConcurrencyId
        Get
            Return CLng(Getter("ConcurrencyId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property
#End Region
#End Region
End Class
End Namespace
