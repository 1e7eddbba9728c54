' Typed collection of opportunity contacts with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes MasterCustomerId, SubcustomerId, OpportunityId and ContactId, which match
' the item's properties by name and type.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedOpportunityContacts
        Inherits CALNENIX.API.Core.IBusinessObjectCollection
        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOpportunityContact

        Function CreateNew() As IUserDefinedOpportunityContact
        Function AddNew() As IUserDefinedOpportunityContact

        Function Add(ByVal Item As IUserDefinedOpportunityContact) As Integer
        Sub Remove(ByVal Item As IUserDefinedOpportunityContact)

        Sub Fill(ByVal MasterCustomerId As System.String,
       ByVal SubcustomerId As System.Int32,
       ByVal OpportunityId As System.Int64,
       ByVal ContactId As System.Int64)

    End Interface
End Namespace
