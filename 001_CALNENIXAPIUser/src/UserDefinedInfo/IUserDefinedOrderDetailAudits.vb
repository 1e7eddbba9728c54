' Typed collection of order-line audit entries with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes OrderNumber, OrderLineNumber, ChangeDate and ChangeOper, which match the
' item's first four properties by name and type.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedOrderDetailAudits
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOrderDetailAudit


        Function CreateNew() As IUserDefinedOrderDetailAudit
        Function AddNew() As IUserDefinedOrderDetailAudit

        Function Add(ByVal Item As IUserDefinedOrderDetailAudit) As Integer
        Sub Remove(ByVal Item As IUserDefinedOrderDetailAudit)

        Sub Fill(
                ByVal OrderNumber As System.String,
                ByVal OrderLineNumber As System.Decimal,
                ByVal ChangeDate As System.DateTime,
                ByVal ChangeOper As System.String)

    End Interface
End Namespace
