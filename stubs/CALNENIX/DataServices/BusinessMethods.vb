' Stand-in: the business methods of the order objects that the data services call, doing their plain
' work on the stand-in database (status codes: "A" active, "C" cancelled).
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

    End Module

End Namespace
