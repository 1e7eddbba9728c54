' Pairs a String UserId with a customer, given by MasterCustomerId and SubcustomerId, under an
' ActiveFlag, plus audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedStaffQuickLink

        Inherits CALNENIX.API.Core.IBusinessObject
        Property UserId As [String]
        Property MasterCustomerId As [String]
        Property SubcustomerId As [Int32]
        Property ActiveFlag As [Boolean]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
