' Typed collection of staff skills with an Integer indexer, CreateNew, AddNew, Add and Remove. Its
' Fill takes UserId, TrackId and SkillId, the item's first three properties, with the same types.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSklStaffSkills
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklStaffSkill


        Function CreateNew() As IUserDefinedSklStaffSkill
        Function AddNew() As IUserDefinedSklStaffSkill

        Function Add(ByVal Item As IUserDefinedSklStaffSkill) As Integer
        Sub Remove(ByVal Item As IUserDefinedSklStaffSkill)

        Sub Fill(
                ByVal UserId As System.String,
                ByVal TrackId As System.Int64,
                ByVal SkillId As System.Int64)

    End Interface
End Namespace
