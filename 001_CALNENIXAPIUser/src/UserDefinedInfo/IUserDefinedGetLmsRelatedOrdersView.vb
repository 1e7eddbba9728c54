' Declares a read-only view of one order line for LMS lookups, pairing order keys with cycle and
' order dates, an attendance flag, product identifiers and the ship-to customer ids; it offers
' getters only, so nothing can be set through it.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
  Public Interface IUserDefinedGetLmsRelatedOrdersView
    Inherits IBusinessObject

#Region " Accessors "

    ReadOnly Property OrderNumber As String

    ReadOnly Property OrderLineNumber As Decimal

    ReadOnly Property CycleBeginDate As Date

    ReadOnly Property CycleEndDate As Date

    ReadOnly Property GraceDate As Date

    ReadOnly Property OrderDate As Date

    ReadOnly Property AttendanceFlag As Boolean

    ReadOnly Property ProductId As Long

    ReadOnly Property ParentProduct As String

    ReadOnly Property ProductCode As String

    ReadOnly Property ShipMasterCustomerId As String

    ReadOnly Property ShipSubcustomerId As Integer

#End Region

  End Interface
End Namespace
