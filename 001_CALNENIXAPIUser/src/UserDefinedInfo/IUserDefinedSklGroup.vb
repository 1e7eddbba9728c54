' Describes a group with an Int64 GroupId and a GroupName, an Assessment code with its String
' form, audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSklGroup

        Inherits CALNENIX.API.Core.IBusinessObject
        Property GroupId As [Int64]
        Property GroupName As [String]
        Property Assessment As ICode
        Property AssessmentString As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
