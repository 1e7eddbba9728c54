' Pairs a String UserId with an Int64 GroupId under an ActiveFlag, plus audit stamps and a
' ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSklGroupAssignment

        Inherits CALNENIX.API.Core.IBusinessObject
        Property GroupId As [Int64]
        Property UserId As [String]
        Property ActiveFlag As [Boolean]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
