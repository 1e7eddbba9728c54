' Holds an Int64 ProductId, a CECreditTypeCode and an ActivityId typed as String, plus audit
' stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedProductEducationCode

        Inherits CALNENIX.API.Core.IBusinessObject
        Property ProductId As [Int64]
        Property CECreditTypeCode As [String]
        Property ActivityId As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
