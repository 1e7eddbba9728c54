' Typed collection of group skills with an Integer indexer, CreateNew, AddNew, Add and Remove. Its
' Fill takes GroupId, TrackId and SkillId, all Int64, which are the item's first three properties.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSklGroupSkills
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklGroupSkill


        Function CreateNew() As IUserDefinedSklGroupSkill
        Function AddNew() As IUserDefinedSklGroupSkill

        Function Add(ByVal Item As IUserDefinedSklGroupSkill) As Integer
        Sub Remove(ByVal Item As IUserDefinedSklGroupSkill)

        Sub Fill(
                ByVal GroupId As System.Int64,
                ByVal TrackId As System.Int64,
                ByVal SkillId As System.Int64)

    End Interface
End Namespace
