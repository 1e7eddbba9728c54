' Describes a track with an Int64 TrackId, a TrackCode, an Assessment code with its String form,
' audit stamps and a ConcurrencyId. DisplayOrder and TrackDescription are declared after the audit
' fields.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSklTrack

        Inherits CALNENIX.API.Core.IBusinessObject
        Property TrackId As [Int64]
        Property TrackCode As [String]
        Property Assessment As ICode
        Property AssessmentString As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]
        Property DisplayOrder As [Int32]
        Property TrackDescription As [String]

    End Interface
End Namespace
