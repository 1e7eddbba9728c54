' Describes a survey invitation from a customer, numbered by an Int32 InvitationId, to a contact
' given by customer ids and name. It carries a SurveyCode with its String form, an InviteDate and
' an EndDate, audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyInvitation

        Inherits CALNENIX.API.Core.IBusinessObject
        Property MasterCustomerId As [String]
        Property SubcustomerId As [Int32]
        Property InvitationId As [Int32]
        Property ContactMasterCustomerId As [String]
        Property ContactSubcustomerId As [Int32]
        Property SurveyCode As ICode
        Property SurveyCodeString As [String]
        Property InviteDate As [DateTime]
        Property ContactName As [String]
        Property AddedBy As [String]
        Property EndDate As [DateTime]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
