' Holds a customer's ids, a SiteCollection and a SiteUrl as Strings, and a DateCompleted, plus
' audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedShptSiteCreation

        Inherits CALNENIX.API.Core.IBusinessObject
        Property MasterCustomerId As [String]
        Property SubcustomerId As [Int32]
        Property SiteCollection As [String]
        Property SiteUrl As [String]
        Property DateCompleted As [DateTime]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
