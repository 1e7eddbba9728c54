' Typed collection of staff quick links with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes UserId, MasterCustomerId and SubcustomerId, the item's first three
' properties, with the same types.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedStaffQuickLinks
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedStaffQuickLink


        Function CreateNew() As IUserDefinedStaffQuickLink
        Function AddNew() As IUserDefinedStaffQuickLink

        Function Add(ByVal Item As IUserDefinedStaffQuickLink) As Integer
        Sub Remove(ByVal Item As IUserDefinedStaffQuickLink)

        Sub Fill(
                ByVal UserId As System.String,
                ByVal MasterCustomerId As System.String,
                ByVal SubcustomerId As System.Int32)

    End Interface
End Namespace
