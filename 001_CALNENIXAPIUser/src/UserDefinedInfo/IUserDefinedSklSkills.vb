' Typed collection of skills with an Integer indexer, CreateNew, AddNew, Add and Remove. Its Fill
' takes TrackId and SkillId, both Int64, which are the item's first two properties.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSklSkills
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklSkill


        Function CreateNew() As IUserDefinedSklSkill
        Function AddNew() As IUserDefinedSklSkill

        Function Add(ByVal Item As IUserDefinedSklSkill) As Integer
        Sub Remove(ByVal Item As IUserDefinedSklSkill)

        Sub Fill(
                ByVal TrackId As System.Int64,
                ByVal SkillId As System.Int64)

    End Interface
End Namespace
