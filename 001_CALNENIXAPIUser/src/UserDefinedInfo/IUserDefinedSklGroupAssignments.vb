' Typed collection of group assignments with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes GroupId and UserId, the item's first two properties, with the same types.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSklGroupAssignments
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklGroupAssignment


        Function CreateNew() As IUserDefinedSklGroupAssignment
        Function AddNew() As IUserDefinedSklGroupAssignment

        Function Add(ByVal Item As IUserDefinedSklGroupAssignment) As Integer
        Sub Remove(ByVal Item As IUserDefinedSklGroupAssignment)

        Sub Fill(
                ByVal GroupId As System.Int64,
                ByVal UserId As System.String)

    End Interface
End Namespace
