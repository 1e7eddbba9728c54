' Stand-in: collections through which an order line finds its currency information (the rows of the
' table ApplicationCurrencies of its CurrencyCode) and its ship-to address (the rows of the table
' ShipAddresses, keyed AddressId, of its ShipAddressId).
Namespace CALNENIX.API.Generated.OrderInfo

    <Serializable()>
    Partial Public Class CurrencyInfos
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Protected Overrides Sub InitializeSchema()
            Schemas.Add(New Global.CALNENIX.API.Core.Schema With {.Name = Me.GetType().FullName, .TableName = "ApplicationCurrencies"})
        End Sub
    End Class

    <Serializable()>
    Partial Public Class ShipAddresses
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
    End Class

End Namespace
