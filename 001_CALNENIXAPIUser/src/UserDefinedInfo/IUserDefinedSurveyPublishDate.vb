' Declares survey publishing details and their collection. Each record holds a PublishDate, a
' QuestStartDate and QuestEndDate, a Note, a CodaLink string and three Boolean flags. Fill selects
' by SurveyCode and Year, both passed as Strings, though the record's SurveyCode property is an
' ICode.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    Public Interface IUserDefinedSurveyPublishDate
        Inherits IBusinessObject

#Region "Data Properties"
        Property SurveyCode() As ICode
        Property SurveyCodeString() As String
        ''' <summary>
        ''' Year is a String, which matches the Fill parameter. Comparing it with the Integer Year
        ''' on participation and quest-link records needs an explicit conversion.
        ''' </summary>
        Property Year() As String
        Property PublishDate() As DateTime
        Property Note() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
        Property CodaLink() As String
        Property QuestStartDate() As DateTime
        Property QuestEndDate() As DateTime
        Property CodaFlag() As Boolean
        Property ParticipantEmailFlag() As Boolean
        Property NonparticipantEmailFlag() As Boolean
#End Region

    End Interface

    Public Interface IUserDefinedSurveyPublishDates
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyPublishDate
        Function CreateNew() As IUserDefinedSurveyPublishDate
        Function AddNew() As IUserDefinedSurveyPublishDate
        Overloads Function Add(ByVal Item As IUserDefinedSurveyPublishDate) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyPublishDate)
        Overloads Sub Fill(ByVal SurveyCode As String, ByVal Year As String)

    End Interface

End Namespace
