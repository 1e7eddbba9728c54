' Typed collection of groups with an Integer indexer, CreateNew, AddNew, Add and Remove. Its Fill
' takes a single Int64 GroupId, matching the item's GroupId.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSklGroups
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklGroup


        Function CreateNew() As IUserDefinedSklGroup
        Function AddNew() As IUserDefinedSklGroup

        Function Add(ByVal Item As IUserDefinedSklGroup) As Integer
        Sub Remove(ByVal Item As IUserDefinedSklGroup)

        Sub Fill(
                ByVal GroupId As System.Int64)

    End Interface
End Namespace
