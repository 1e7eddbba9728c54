' Typed collection of survey invitations with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes MasterCustomerId, SubcustomerId and InvitationId, the last as an Int32 to
' match the item's InvitationId.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyInvitations
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyInvitation


        Function CreateNew() As IUserDefinedSurveyInvitation
        Function AddNew() As IUserDefinedSurveyInvitation

        Function Add(ByVal Item As IUserDefinedSurveyInvitation) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyInvitation)

        Sub Fill(
                ByVal MasterCustomerId As System.String,
                ByVal SubcustomerId As System.Int32,
                ByVal InvitationId As System.Int32)

    End Interface
End Namespace
