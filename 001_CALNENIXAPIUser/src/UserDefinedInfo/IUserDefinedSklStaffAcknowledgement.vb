' Pairs a String UserId with an AcknowledgementId and a DateCompleted, plus audit stamps and a
' ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSklStaffAcknowledgement

        Inherits CALNENIX.API.Core.IBusinessObject
        Property UserId As [String]
        Property AcknowledgementId As [Int64]
        Property DateCompleted As [DateTime]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
