' Read-only row that joins opportunity fields with the fields of a related customer activity. It
' carries customer and contact keys, the opportunity's type, code, status, dates and referral, a
' staff user, and activity call details with a ResolvedFlag. Every property declares only a
' getter, so callers can read values but cannot assign them through this interface.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedOpportunityView

        Inherits CALNENIX.API.Core.IBusinessObject
        ReadOnly Property MasterCustomerId As [String]
        ReadOnly Property SubcustomerId As [Int32]
        ''' <summary>
        ''' ContactMid and ContactSid use the same String and Int32 pairing as MasterCustomerId and
        ''' SubcustomerId, as do ReferredByMid and ReferredBySid below.
        ''' </summary>
        ReadOnly Property ContactMid As [String]
        ReadOnly Property ContactSid As [Int32]
        ReadOnly Property OpportunityId As [Int64]
        ReadOnly Property OpportunityType As [String]
        ReadOnly Property OpportunityCode As [String]
        ReadOnly Property OpportunityStatus As [String]
        ReadOnly Property [Description] As [String]
        ReadOnly Property DateAdded As [DateTime]
        ReadOnly Property LeadSource As [String]
        ReadOnly Property OpportunityDate As [DateTime]
        ReadOnly Property CloseDate As [DateTime]
        ''' <summary>
        ''' Probability and ProjectBudget are typed as String, not as numbers, so any arithmetic on
        ''' them must parse them first.
        ''' </summary>
        ReadOnly Property Probability As [String]
        ReadOnly Property ProjectBudget As [String]
        ReadOnly Property ReferredByName As [String]
        ReadOnly Property ReferredByMid As [String]
        ReadOnly Property ReferredBySid As [Int32]
        ReadOnly Property NextStep As [String]
        ReadOnly Property NextStepUpdateDate As [DateTime]
        ReadOnly Property StaffUserId As [String]
        ReadOnly Property CustomerActivityId As [Int64]
        ReadOnly Property PersonContacted As [String]
        ReadOnly Property CallTypeCode As [String]
        ReadOnly Property FollowupDate As [DateTime]
        ReadOnly Property CallTopicCode As [String]
        ReadOnly Property CallTopicSubcode As [String]
        ReadOnly Property ActivityDate As [DateTime]
        ReadOnly Property ActivityText As [String]
        ReadOnly Property ResolvedFlag As [Boolean]

    End Interface
End Namespace
