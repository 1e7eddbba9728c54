' Declares a survey note record and its typed collection. A note is identified by a customer
' reference, split into a String MasterCustomerId and an Integer SubcustomerId, plus a Long
' NoteId. The note type is an ICode with a text twin, and Fill takes only the three identifying
' values, in the order the record declares them.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    Public Interface IUserDefinedSurveyNote
        Inherits IBusinessObject

#Region "Data Properties"
        Property MasterCustomerId() As String
        Property SubcustomerId() As Integer
        Property NoteId() As Long
        Property NoteType() As ICode
        Property NoteTypeString() As String
        Property Notes() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedSurveyNotes
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyNote
        Function CreateNew() As IUserDefinedSurveyNote
        Function AddNew() As IUserDefinedSurveyNote
        Overloads Function Add(ByVal Item As IUserDefinedSurveyNote) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyNote)
        Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal NoteId As Long)

    End Interface

End Namespace
