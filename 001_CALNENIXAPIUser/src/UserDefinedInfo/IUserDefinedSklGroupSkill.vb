' Places a skill, given by TrackId and SkillId, into a group given by GroupId. It also carries an
' ActiveFlag, audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSklGroupSkill

        Inherits CALNENIX.API.Core.IBusinessObject
        Property GroupId As [Int64]
        Property TrackId As [Int64]
        Property SkillId As [Int64]
        Property ActiveFlag As [Boolean]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]
        ''' <summary>
        ''' The members from here on follow the audit fields and mirror the Category, Assessment and
        ''' SkillName members of IUserDefinedSklSkill by type.
        ''' </summary>
        Property SkillCategory As ICode
        Property SkillCategoryString As [String]
        Property SkillAssessment As ICode
        Property SkillAssessmentString As [String]
        Property SkillName As [String]
    End Interface
End Namespace
