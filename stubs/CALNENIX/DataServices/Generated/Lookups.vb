' Stand-in: collections through which items find related information that the platform reads from its
' own tables: an order line its currency information (the ApplicationCurrencies row of its CurrencyCode)
' and its ship-to address (the ShipAddresses row, keyed AddressId, of its ShipAddressId); a product its
' membership product (MembershipProducts, keyed ProductId) and that one its membership group detail
' (MembershipGroupDetails, keyed MemberGroup and Level1).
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

Namespace CALNENIX.API.Generated.ProductInfo

    <Serializable()>
    Partial Public Class MembershipProducts
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class MembershipGroupDetails
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
    End Class

End Namespace
