' Typed collection of survey contract participants with an Integer indexer, CreateNew, AddNew, Add
' and Remove. Its Fill takes MasterCustomerId, SubcustomerId, SurveyId and ParticipantId, the
' item's first four properties, with the same types.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyContractParticipants
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyContractParticipant


        Function CreateNew() As IUserDefinedSurveyContractParticipant
        Function AddNew() As IUserDefinedSurveyContractParticipant

        Function Add(ByVal Item As IUserDefinedSurveyContractParticipant) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyContractParticipant)

        Sub Fill(
                ByVal MasterCustomerId As System.String,
                ByVal SubcustomerId As System.Int32,
                ByVal SurveyId As System.Int64,
                ByVal ParticipantId As System.Int64)

    End Interface
End Namespace
