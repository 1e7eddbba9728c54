' Stand-in: the order calculations the cart operations read, done on the stand-in database (amounts
' are shown in the order's currency). A new order is active, dated today and takes its organization's
' currency (ApplicationOrganizations.CurrencyCode); a line's tax is the rate of the TaxRates row (CountryCode,
' PostalCode, TaxRate; an empty PostalCode covers the whole country) for the order's ship-to place,
' applied to the line's total; its shipping is the Amount of the ShippingRates row (CountryCode,
' Subsystem, Amount) of its subsystem, times the quantity; the order's are those of its active lines.
' Cards of record are the customer's CustomerCreditCards rows.
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.OrderInfo

Namespace CALNENIX.StandIn

    Partial Friend Module ObjectSupport

        Public Function OrderMasters_AddNew(ByVal c As BusinessObjectCollection) As IBusinessObject
            Dim om As BusinessObject = CType(AddNew(c), BusinessObject)
            If om.ColumnValue("OrderDate") Is Nothing Then om.Setter("OrderDate", Date.Today)
            If om.ColumnValue("OrderStatusCode") Is Nothing Then om.Setter("OrderStatusCode", "A")
            If String.IsNullOrEmpty(Value(Of String)(om, "CurrencyCode")) Then
                Dim org As DataRow = FirstRow("ApplicationOrganizations", "OrganizationId", c.OrganizationId)
                If org IsNot Nothing Then SetValue(om, "CurrencyCode", org("CurrencyCode"))
            End If
            Return om
        End Function

        ''' <summary>A line is valid while it is active, names a product and has no error on it.</summary>
        Public Function OrderDetail_IsLineValid(ByVal detail As BusinessObject) As Boolean
            Return Value(Of Long)(detail, "ProductId") > 0 AndAlso Value(Of String)(detail, "LineStatusCode") <> "C" AndAlso Issues(detail).ErrorCount = 0
        End Function

        ''' <summary>A new quantity prices the line again: its total is the unit price times the quantity.</summary>
        Public Sub OrderDetail_SetOrderQuantity(ByVal detail As BusinessObject, ByVal quantity As Long)
            SetValue(detail, "OrderQuantity", quantity)
            SetValue(detail, "ActualTotalAmount", Value(Of Decimal)(detail, "ActualUnitPrice") * quantity)
        End Sub

        Private Function ActiveLines(ByVal om As BusinessObject) As IEnumerable(Of BusinessObject)
            Return CType(om, IOrderMaster).Details.Cast(Of BusinessObject)().Where(Function(d) Value(Of String)(d, "LineStatusCode") <> "C")
        End Function

        Private Function Rows(ByVal table As String) As IEnumerable(Of DataRow)
            Dim t As DataTable = Database.Data.Tables(table)
            If t Is Nothing Then Return New DataRow() {}
            Return t.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted)
        End Function

        ''' <summary>The order a line belongs to.</summary>
        Private Function MasterOf(ByVal detail As BusinessObject) As BusinessObject
            Dim c As BusinessObjectCollection = TryCast(detail.Container, BusinessObjectCollection)
            Return If(c Is Nothing, Nothing, TryCast(c.ParentObject, BusinessObject))
        End Function

        Public Function OrderDetail_TaxAmount(ByVal detail As BusinessObject) As Decimal
            Dim om As BusinessObject = MasterOf(detail)
            If om Is Nothing OrElse Value(Of String)(detail, "LineStatusCode") = "C" Then Return 0D
            Dim country As String = Value(Of String)(om, "ShipCountryCode"), postal As String = Value(Of String)(om, "ShipPostalCode")
            Dim rate As DataRow = Rows("TaxRates").Where(Function(r) Convert.ToString(r("CountryCode")) = country AndAlso
                                                              (Convert.ToString(r("PostalCode")) = postal OrElse Convert.ToString(r("PostalCode")) = "")).
                                                   OrderByDescending(Function(r) Convert.ToString(r("PostalCode")).Length).FirstOrDefault()
            Return If(rate Is Nothing, 0D, Math.Round(Value(Of Decimal)(detail, "ActualTotalAmount") * Convert.ToDecimal(rate("TaxRate")), 2))
        End Function

        Public Function OrderDetail_ShipAmount(ByVal detail As BusinessObject) As Decimal
            Dim om As BusinessObject = MasterOf(detail)
            If om Is Nothing OrElse Value(Of String)(detail, "LineStatusCode") = "C" Then Return 0D
            Dim country As String = Value(Of String)(om, "ShipCountryCode")
            Return Rows("ShippingRates").Where(Function(r) Convert.ToString(r("CountryCode")) = country AndAlso Convert.ToString(r("Subsystem")) = Value(Of String)(detail, "Subsystem")).
                                         Sum(Function(r) Convert.ToDecimal(r("Amount"))) * Math.Max(1, Value(Of Integer)(detail, "OrderQuantity"))
        End Function

        Public Function OrderMaster_TotalTaxAmount(ByVal om As BusinessObject) As Decimal
            Return ActiveLines(om).Sum(Function(d) OrderDetail_TaxAmount(d))
        End Function

        Public Function OrderMaster_TotalShippingAmount(ByVal om As BusinessObject) As Decimal
            Return ActiveLines(om).Sum(Function(d) OrderDetail_ShipAmount(d))
        End Function

        ''' <summary>What the web pays now: the active lines not billed later (only the new ones once the
        ''' order is told so), with their tax and shipping.</summary>
        Public Function OrderMaster_TotalWebBillMeNowOrderAmount(ByVal om As BusinessObject) As Decimal
            Dim onlyNew As Boolean = Extra(Of Boolean)(om, "UseOnlyNewLinesForWebBillMeNow")
            Return ActiveLines(om).Where(Function(d) Not Value(Of Boolean)(d, "IsBillMe") AndAlso (Not onlyNew OrElse IsNew(d))).
                                   Sum(Function(d) Value(Of Decimal)(d, "ActualTotalAmount") + OrderDetail_TaxAmount(d) + OrderDetail_ShipAmount(d))
        End Function

        ''' <summary>The customer's cards of record: the CustomerCreditCards rows of the customer.</summary>
        Private Function CustomerCards(ByVal customer As BusinessObject) As IBusinessObjectCollection
            Dim c As BusinessObjectCollection = CType([Global].App.GetCollection(Nothing, Nothing, GetType(API.CustomerInfo.ICustomerCreditCards)), BusinessObjectCollection)
            c.Filter.Add("MasterCustomerId", customer.Getter("MasterCustomerId"))
            c.Filter.Add("SubCustomerId", customer.Getter("SubCustomerId"))
            c.Fill()
            c.ParentObject = customer
            Return c
        End Function

        ''' <summary>The organization and unit a collection works for.</summary>
        Public Function CollectionContext(ByVal c As BusinessObjectCollection) As API.CustomerInfo.IBusinessContext
            Dim context As API.CustomerInfo.IBusinessContext = New API.Generated.CustomerInfo.BusinessContext()
            context.OrgId = c.OrganizationId
            context.OrgUnitId = c.OrganizationUnitId
            Return context
        End Function

        ''' <summary>Whether the card processor approves the card (a zero authorization); a refusal is an
        ''' issue on the customer's collection.</summary>
        Private Function CardApproved(ByVal customer As BusinessObject, ByVal card As API.CustomerInfo.ICreditCard) As Boolean
            If API.Core.CCProcessingInterface.CardProcessor.Authorize(card.CardNumber, 0D) IsNot Nothing Then Return True
            AddIssue(If(CObj(customer.Container), customer), "CreditCard", "The card processor declined the card.")
            Return False
        End Function

        ''' <summary>Saves the customer's cards; their issues go to the customer's collection.</summary>
        Private Function CardsSaved(ByVal customer As BusinessObject, ByVal cards As IBusinessObjectCollection) As Boolean
            If cards.Save() Then Return True
            For Each i As API.Core.Validation.IIssue In cards.ValidationIssues
                Issues(If(CObj(customer.Container), customer)).Add(i)
            Next
            Return False
        End Function

    End Module

End Namespace
