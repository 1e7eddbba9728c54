' Describes one audit entry for an order line: the order number, a Decimal line number, the change
' date and operation, and the ship-to customer and address ids. It also carries audit stamps and a
' ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedOrderDetailAudit

        Inherits CALNENIX.API.Core.IBusinessObject
        Property OrderNumber As [String]
        Property OrderLineNumber As [Decimal]
        Property ChangeDate As [DateTime]
        Property ChangeOper As [String]
        Property ShipMasterCustomerId As [String]
        Property ShipSubcustomerId As [Int32]
        Property ShipAddressId As [Int64]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
