' Describes a link attached to a skill by TrackId and SkillId and numbered by LinkId. It carries a
' LinkType code with its String form, a description, the Link string, audit stamps and a
' ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSklSkillLink

        Inherits CALNENIX.API.Core.IBusinessObject
        Property TrackId As [Int64]
        Property SkillId As [Int64]
        Property LinkId As [Int64]
        Property LinkType As ICode
        Property LinkTypeString As [String]
        Property [Description] As [String]
        Property Link As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
