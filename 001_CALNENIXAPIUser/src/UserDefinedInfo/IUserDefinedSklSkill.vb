' Describes a skill with a TrackId and SkillId, a Category and an Assessment code each paired with
' a String form, a name, a description, an ActiveFlag and a TrackCode, plus audit stamps and a
' ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSklSkill

        Inherits CALNENIX.API.Core.IBusinessObject
        Property TrackId As [Int64]
        Property SkillId As [Int64]
        Property Category As ICode
        Property CategoryString As [String]
        Property SkillName As [String]
        Property [Description] As [String]
        Property ActiveFlag As [Boolean]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]
        Property Assessment As ICode
        Property AssessmentString As [String]
        Property TrackCode As [String]

    End Interface
End Namespace
