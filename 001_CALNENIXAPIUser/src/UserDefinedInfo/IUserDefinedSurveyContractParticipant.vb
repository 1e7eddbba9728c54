' Describes one participant in a survey contract. It carries the contract's customer ids and
' SurveyId, an Int64 ParticipantId, the participant's own customer ids, contact and company
' details, a ParticipationDate, an ArbitraryId, audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyContractParticipant

        Inherits CALNENIX.API.Core.IBusinessObject
        Property MasterCustomerId As [String]
        Property SubcustomerId As [Int32]
        Property SurveyId As [Int64]
        Property ParticipantId As [Int64]
        Property PartMasterCustomerId As [String]
        Property PartSubcustomerId As [Int32]
        Property ContactName As [String]
        Property CompanyName As [String]
        Property Address As [String]
        Property Email As [String]
        Property Phone As [String]
        Property ParticipationDate As [DateTime]
        Property ArbitraryId As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]
        ''' <summary>
        ''' The city, state and zip members follow the audit fields. AddressState is a Core.ICode
        ''' with a String form, next to the free-text Address.
        ''' </summary>
        Property AddressCity As [String]
        Property AddressState As Core.ICode
        Property AddressStateString As [String]
        Property AddressZip As [String]

    End Interface
End Namespace
