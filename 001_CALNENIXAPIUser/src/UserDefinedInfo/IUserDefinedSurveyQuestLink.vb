' Declares a record, plus its collection, that ties a customer pair, a survey code and an Integer
' year to a QuestLink string. Fill takes MasterCustomerId, SubcustomerId, SurveyCode and Year in
' that order.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    Public Interface IUserDefinedSurveyQuestLink
        Inherits IBusinessObject

#Region "Data Properties"
        Property MasterCustomerId() As String
        Property SubcustomerId() As Integer
        Property SurveyCode() As ICode
        Property SurveyCodeString() As String
        Property Year() As Integer
        Property QuestLink() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedSurveyQuestLinks
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyQuestLink
        Function CreateNew() As IUserDefinedSurveyQuestLink
        Function AddNew() As IUserDefinedSurveyQuestLink
        Overloads Function Add(ByVal Item As IUserDefinedSurveyQuestLink) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyQuestLink)
        ''' <summary>
        ''' SurveyCode is passed as text, though the record's SurveyCode property is an ICode; the
        ''' String parameter has the same type as SurveyCodeString, while Year stays an Integer.
        ''' </summary>
        Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal SurveyCode As String, _
                           ByVal Year As Integer)

    End Interface

End Namespace
