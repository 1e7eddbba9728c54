' Describes one contact on an opportunity: the customer and opportunity keys, a ContactId, contact
' details, a PrimaryContact flag, audit stamps and a ConcurrencyId. Every member is read-write
' through the IBusinessObject base.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedOpportunityContact
        Inherits CALNENIX.API.Core.IBusinessObject

        Property MasterCustomerId As String
        Property SubcustomerId As Integer
        Property OpportunityId As Long
        Property ContactId As Long
        Property ContactName As String
        Property ContactPhone As String
        Property ContactEmail As String
        Property ContactAddress As String
        Property PrimaryContact As Boolean
        Property AddedBy As String
        Property AddedOn As DateTime
        Property ChangedBy As String
        Property ChangedOn As DateTime
        Property ConcurrencyId As Long
        ''' <summary>
        ''' BuyingRole is paired with BuyingRoleString. Both are writable, and nothing in this
        ''' interface ties one to the other.
        ''' </summary>
        Property BuyingRole As ICode
        Property BuyingRoleString As String
        Property ContactMcid As String
        Property ContactScid As Integer

    End Interface

End Namespace
