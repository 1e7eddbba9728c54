' Declares a survey participation record and its collection. A record is identified by the
' customer pair plus a Long ParticipantId, and holds the survey as an ICode with text beside it.
' Fill takes the customer pair and ParticipantId, but neither SurveyCode nor Year.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    Public Interface IUserDefinedSurveyParticipation
        Inherits IBusinessObject

#Region "Data Properties"
        Property MasterCustomerId() As String
        Property SubcustomerId() As Integer
        Property ParticipantId() As Long
        Property SurveyCode() As ICode
        Property SurveyCodeString() As String
        ''' <summary>
        ''' Year is an Integer here, while the publish-date and product survey records type Year as
        ''' a String. Under Option Strict On, comparing the two needs an explicit conversion.
        ''' </summary>
        Property Year() As Integer
        Property ParticipationDate() As DateTime
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedSurveyParticipations
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyParticipation
        Function CreateNew() As IUserDefinedSurveyParticipation
        Function AddNew() As IUserDefinedSurveyParticipation
        Overloads Function Add(ByVal Item As IUserDefinedSurveyParticipation) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyParticipation)
        Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ParticipantId As Long)

    End Interface

End Namespace
