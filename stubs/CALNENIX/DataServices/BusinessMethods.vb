' Stand-in: the business methods of the order objects that the data services call, doing their plain
' work on the stand-in database (status codes: "A" active, "C" cancelled). Products are the rows of the
' table Products (ProductId, Subsystem, ProductCode, ShortName, ...), their prices the rows of
' ProductPrices (ProductId, RateStructure, RateCode, Price); financial batches the rows of ARBatches
' (BatchId, OrganizationId, OrganizationUnitId, BatchStatusCode; "C" closed) with their ARBatchDetails.
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.Validation
Imports CALNENIX.API.OrderInfo

Namespace CALNENIX.StandIn

    Partial Friend Module ObjectSupport

        Private Sub AddIssue(ByVal bo As Object, ByVal key As String, ByVal message As String)
            Issues(bo).Add(New Issue(key, message, Global.CALNENIX.API.Core.Validation.IssueSeverityEnum.Error))
        End Sub

        ''' <summary>Cancels one line (lineNumber &gt; 0) or the whole order: the line status becomes "C"; the
        ''' order status becomes "C" once no line is left active. Saves the lines and the order. An unknown
        ''' line or one already cancelled is refused with an issue on the order.</summary>
        Public Sub OrderMaster_CancelOrder(ByVal om As BusinessObject, Optional ByVal lineNumber As Object = Nothing)
            Dim line As Integer = If(lineNumber Is Nothing, 0, CInt(lineNumber))
            Issues(om).Clear()
            Dim details As BusinessObjectCollection = CType(CType(om, IOrderMaster).Details, BusinessObjectCollection)
            If line > 0 Then
                Dim d As IBusinessObject = FindObject(details, "OrderLineNumber", line)
                If d Is Nothing Then
                    AddIssue(om, "OrderLineNumber", "Order " & Value(Of String)(om, "OrderNumber") & " has no line " & line & ".")
                    Return
                End If
                If String.Equals(Value(Of String)(CType(d, BusinessObject), "LineStatusCode"), "C", StringComparison.OrdinalIgnoreCase) Then
                    AddIssue(om, "LineStatusCode", "Line " & line & " is already cancelled.")
                    Return
                End If
                d.Setter("LineStatusCode", "C")
            Else
                For Each d As IBusinessObject In details
                    d.Setter("LineStatusCode", "C")
                Next
            End If
            Dim anyActive As Boolean = details.Cast(Of IBusinessObject)().Any(Function(d) Not String.Equals(ConvertTo(Of String)(d.Getter("LineStatusCode")), "C", StringComparison.OrdinalIgnoreCase))
            If Not anyActive Then om.Setter("OrderStatusCode", "C")
            If Not details.Save() Then
                For Each i As IIssue In details.ValidationIssues
                    Issues(om).Add(i)
                Next
                Return
            End If
            Dim container As BusinessObjectCollection = TryCast(om.Container, BusinessObjectCollection)
            If container IsNot Nothing AndAlso Not container.Save() Then
                For Each i As IIssue In container.ValidationIssues
                    Issues(om).Add(i)
                Next
            End If
        End Sub

        ''' <summary>Adds a line for the product (quantity 1, active): its subsystem, code and name from
        ''' Products, its price from ProductPrices for the order's or the first listed rate structure and
        ''' rate code. An unknown product is refused with an issue on the order.</summary>
        Public Function OrderMaster_AddProduct(ByVal om As BusinessObject, ByVal productId As Long, Optional ByVal shipMasterCustomerId As Object = Nothing, Optional ByVal shipSubCustomerId As Object = Nothing) As IOrderDetail()
            Dim line As IOrderDetail = AddLine(om, productId, Nothing)
            If line Is Nothing Then Return New IOrderDetail() {}
            If shipMasterCustomerId IsNot Nothing Then line.Setter("ShipMasterCustomerId", shipMasterCustomerId)
            If shipSubCustomerId IsNot Nothing Then line.Setter("ShipSubCustomerId", shipSubCustomerId)
            Return New IOrderDetail() {line}
        End Function

        ''' <summary>Adds a line for the product that belongs to the line given (RelatedLineNumber).</summary>
        Public Function OrderMaster_AddSubProduct(ByVal om As BusinessObject, ByVal productId As Long, ByVal parentLineNumber As Integer) As Boolean
            Dim details As BusinessObjectCollection = CType(CType(om, IOrderMaster).Details, BusinessObjectCollection)
            If FindObject(details, "OrderLineNumber", parentLineNumber) Is Nothing Then
                AddIssue(om, "RelatedLineNumber", "Order has no line " & parentLineNumber & ".")
                Return False
            End If
            Return AddLine(om, productId, parentLineNumber) IsNot Nothing
        End Function

        ''' <summary>Deletes the order's line of the given number; False when the order has no such line.</summary>
        Public Function OrderMaster_Delete(ByVal om As BusinessObject, ByVal lineNumber As Integer) As Boolean
            Dim details As BusinessObjectCollection = CType(CType(om, IOrderMaster).Details, BusinessObjectCollection)
            Dim line As IBusinessObject = FindObject(details, "OrderLineNumber", lineNumber)
            If line Is Nothing Then Return False
            details.Remove(line)
            Return True
        End Function

        Private Function AddLine(ByVal om As BusinessObject, ByVal productId As Long, ByVal parentLineNumber As Object) As IOrderDetail
            Dim product As DataRow = FirstRow("Products", "ProductId", productId)
            If product Is Nothing Then
                AddIssue(om, "ProductId", "Product " & productId & " does not exist.")
                Return Nothing
            End If
            Dim details As BusinessObjectCollection = CType(CType(om, IOrderMaster).Details, BusinessObjectCollection)
            Dim line As IBusinessObject = AddNew(details)
            line.Setter("ProductId", productId)
            For Each c As String In New String() {"Subsystem", "ProductCode", "ProductTypeCode"}
                If product.Table.Columns.Contains(c) Then line.Setter(c, product(c))
            Next
            line.Setter("LineStatusCode", "A")
            line.Setter("OrderQuantity", 1)
            line.Setter("CurrencyCode", om.ColumnValue("CurrencyCode"))
            line.Setter("OrderDate", If(om.ColumnValue("OrderDate"), Date.Today))
            If parentLineNumber IsNot Nothing Then line.Setter("RelatedLineNumber", parentLineNumber)
            line.Setter("CycleBeginDate", Date.Today)
            line.Setter("CycleEndDate", Date.Today.AddYears(1).AddDays(-1))
            Dim price As DataRow = PriceRow(productId, Value(Of String)(om, "RateStructure"), Nothing)
            If price IsNot Nothing Then
                line.Setter("RateStructure", price("RateStructure"))
                line.Setter("RateCode", price("RateCode"))
                line.Setter("ActualUnitPrice", price("Price"))
                line.Setter("ActualTotalAmount", price("Price"))
            Else
                line.Setter("ActualUnitPrice", 0D)
                line.Setter("ActualTotalAmount", 0D)
            End If
            Return CType(line, IOrderDetail)
        End Function

        ''' <summary>The order's calculation (when calculations are no longer deferred, the orders are validated
        ''' or saved): each new line with a product takes the product's subsystem, codes and name, the order's
        ''' currency, its unit price (the base unit price given, else the price of its rate structure and rate
        ''' code) and the totals for its quantity; a stored line whose rate changed takes its new rate's price.
        ''' Other stored lines keep their stored amounts.</summary>
        Public Sub OrderMaster_Calculate(ByVal om As BusinessObject)
            For Each d As BusinessObject In CType(om, IOrderMaster).Details
                Dim rateChanged As Boolean = Not IsNew(d) AndAlso d.Row.RowState = DataRowState.Modified AndAlso
                    {"RateStructure", "RateCode"}.Any(Function(c) d.Row.Table.Columns.Contains(c) AndAlso Not Object.Equals(d.Row(c, DataRowVersion.Original), d.Row(c)))
                If Not (IsNew(d) OrElse rateChanged) OrElse Value(Of Long)(d, "ProductId") = 0 Then Continue For
                Dim product As DataRow = FirstRow("Products", "ProductId", Value(Of Long)(d, "ProductId"))
                If product Is Nothing Then Continue For
                For Each c As String() In {({"Subsystem", "Subsystem"}), ({"ProductCode", "ProductCode"}), ({"ProductTypeCode", "ProductTypeCode"}), ({"ProductDescription", "ShortName"})}
                    If product.Table.Columns.Contains(c(1)) AndAlso d.ColumnValue(c(0)) Is Nothing Then d.Setter(c(0), product(c(1)))
                Next
                If d.ColumnValue("LineStatusCode") Is Nothing Then d.Setter("LineStatusCode", "A")
                If d.ColumnValue("CurrencyCode") Is Nothing Then d.Setter("CurrencyCode", om.ColumnValue("CurrencyCode"))
                Dim price As DataRow = PriceRow(Value(Of Long)(d, "ProductId"), If(Value(Of String)(d, "RateStructure"), Value(Of String)(om, "RateStructure")), Value(Of String)(d, "RateCode"))
                Dim unit As Decimal = If(Not rateChanged AndAlso Value(Of Decimal)(d, "BaseUnitPrice") > 0D, Value(Of Decimal)(d, "BaseUnitPrice"), If(price Is Nothing, 0D, CDec(price("Price"))))
                Dim total As Decimal = unit * Math.Max(1, Value(Of Integer)(d, "OrderQuantity"))
                d.Setter("ActualUnitPrice", unit) : d.Setter("BaseUnitPrice", unit)
                d.Setter("ActualTotalAmount", total) : d.Setter("BaseTotalAmount", total)
            Next
        End Sub

        ''' <summary>The price row of a product for a rate structure and rate code (the first listed when
        ''' they are not given).</summary>
        Public Function PriceRow(ByVal productId As Long, ByVal rateStructure As String, ByVal rateCode As String) As DataRow
            Dim t As DataTable = Database.Data.Tables("ProductPrices")
            If t Is Nothing Then Return Nothing
            Dim rows = t.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso System.Convert.ToString(r("ProductId")) = CStr(productId)).ToList()
            Dim pick = rows.Where(Function(r) (String.IsNullOrEmpty(rateStructure) OrElse String.Equals(System.Convert.ToString(r("RateStructure")), rateStructure, StringComparison.OrdinalIgnoreCase)) AndAlso
                                             (String.IsNullOrEmpty(rateCode) OrElse String.Equals(System.Convert.ToString(r("RateCode")), rateCode, StringComparison.OrdinalIgnoreCase))).FirstOrDefault()
            Return If(pick, rows.FirstOrDefault())
        End Function

        Private Function FirstRow(ByVal table As String, ByVal column As String, ByVal value As Object) As DataRow
            Dim t As DataTable = Database.Data.Tables(table)
            If t Is Nothing OrElse Not t.Columns.Contains(column) Then Return Nothing
            Return t.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r.RowState <> DataRowState.Deleted AndAlso System.Convert.ToString(r(column)) = System.Convert.ToString(value))
        End Function

        ''' <summary>The order's balance: the total of its active lines.</summary>
        Public Function OrderMaster_OrderBalance_Get(ByVal om As BusinessObject) As Decimal
            Dim total As Decimal = 0D
            For Each d As IBusinessObject In CType(om, IOrderMaster).Details
                If String.Equals(ConvertTo(Of String)(d.Getter("LineStatusCode")), "C", StringComparison.OrdinalIgnoreCase) Then Continue For
                total += ConvertTo(Of Decimal)(d.Getter("ActualTotalAmount"))
            Next
            Return total
        End Function

        ''' <summary>A display amount: the one set, else the actual amount (an order has one currency here).</summary>
        Public Function DisplayAmount(ByVal d As BusinessObject, ByVal name As String, ByVal actual As String) As Decimal
            Dim v As Object = Value(Of Object)(d, name)
            Return If(v Is Nothing, Value(Of Decimal)(d, actual), ConvertTo(Of Decimal)(v))
        End Function

        ''' <summary>The order's price before discounts, tax and shipping: unit price times quantity of its active lines.</summary>
        Public Function OrderMaster_TotalUnitPrice(ByVal om As BusinessObject) As Decimal
            Return ActiveLines(om).Sum(Function(d) Value(Of Decimal)(d, "ActualUnitPrice") * Math.Max(1, Value(Of Integer)(d, "OrderQuantity")))
        End Function

        ''' <summary>The unit's open e-commerce batch (ARBatches of the organization unit not closed); an issue
        ''' on the returned collection when there is none.</summary>
        Public Function ApplicationOrganizationUnit_SetCurrentECommerceBatch(ByVal unit As BusinessObject) As API.AccountingInfo.IARBatches
            Dim c As BusinessObjectCollection = CType([Global].App.GetCollection(Nothing, Nothing, GetType(API.AccountingInfo.IARBatches)), BusinessObjectCollection)
            c.Filter.Add("OrganizationId", unit.Getter("OrganizationId"))
            c.Filter.Add("OrganizationUnitId", unit.Getter("OrganizationUnitId"))
            c.Fill()
            For Each b As IBusinessObject In c.Items.ToList()
                If String.Equals(ConvertTo(Of String)(b.Getter("BatchStatusCode")), "C", StringComparison.OrdinalIgnoreCase) Then c.Items.Remove(b)
            Next
            If c.Count = 0 Then c.ValidationIssues.Add(New Issue("ECommerceBatch", "No open e-commerce batch for " & ConvertTo(Of String)(unit.Getter("OrganizationUnitId")) & ".", CALNENIX.API.Core.Validation.IssueSeverityEnum.Error))
            Return CType(c, API.AccountingInfo.IARBatches)
        End Function

    End Module

End Namespace
