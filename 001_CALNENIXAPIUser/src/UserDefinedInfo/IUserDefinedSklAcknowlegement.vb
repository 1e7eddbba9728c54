' Describes an acknowledgement item: an Int64 id, its text and a Link, an Assessment code with its
' String form, a SortOrder, audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSklAcknowlegement

        Inherits CALNENIX.API.Core.IBusinessObject
        Property AcknowledgementId As [Int64]
        Property AcknowledgementText As [String]
        Property Link As [String]
        Property Assessment As ICode
        Property AssessmentString As [String]
        Property SortOrder As [Int32]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
