' Typed collection of skill links with an Integer indexer, CreateNew, AddNew, Add and Remove. Its
' Fill takes TrackId, SkillId and LinkId, all Int64, matching the item's first three properties.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSklSkillLinks
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklSkillLink


        Function CreateNew() As IUserDefinedSklSkillLink
        Function AddNew() As IUserDefinedSklSkillLink

        Function Add(ByVal Item As IUserDefinedSklSkillLink) As Integer
        Sub Remove(ByVal Item As IUserDefinedSklSkillLink)

        Sub Fill(
                ByVal TrackId As System.Int64,
                ByVal SkillId As System.Int64,
                ByVal LinkId As System.Int64)

    End Interface
End Namespace
