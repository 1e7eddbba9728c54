' Typed collection of sales representatives with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes only RepId, a String like the item's RepId.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSalesReps
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSalesRep


        Function CreateNew() As IUserDefinedSalesRep
        Function AddNew() As IUserDefinedSalesRep

        Function Add(ByVal Item As IUserDefinedSalesRep) As Integer
        Sub Remove(ByVal Item As IUserDefinedSalesRep)

        Sub Fill(
                ByVal RepId As System.String)

    End Interface

End Namespace
