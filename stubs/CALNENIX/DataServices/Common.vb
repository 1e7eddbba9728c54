' Stand-in: the platform's small helpers that the data services call (CALNENIX.Common).
Imports System.Data

Namespace CALNENIX.Common

    Public NotInheritable Class Functions
        Private Sub New()
        End Sub
        ''' <summary>The text as an SQL string literal: quoted, inner quotes doubled.</summary>
        Public Shared Function QuoteString(ByVal value As Object) As String
            Return "'" & Convert.ToString(value).Replace("'", "''") & "'"
        End Function
    End Class

    Public NotInheritable Class Currency
        Private Sub New()
        End Sub
        ''' <summary>The amount rounded to the currency's decimals (ApplicationCurrencies.DecimalPlaces, else 2).</summary>
        Public Shared Function Round(ByVal amount As Decimal, ByVal currencyCode As Object) As Decimal
            Dim places As Integer = 2
            Dim t As DataTable = StandIn.Database.Data.Tables("ApplicationCurrencies")
            If t IsNot Nothing AndAlso t.Columns.Contains("DecimalPlaces") Then
                For Each r As DataRow In t.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso String.Equals(Convert.ToString(r("CurrencyCode")), Convert.ToString(currencyCode), StringComparison.OrdinalIgnoreCase) AndAlso Not r.IsNull("DecimalPlaces") Then places = CInt(r("DecimalPlaces"))
                Next
            End If
            Return Math.Round(amount, places, MidpointRounding.AwayFromZero)
        End Function
    End Class

    Public NotInheritable Class Utilities
        Private Sub New()
        End Sub
        Public Shared Function StringsEqual(ByVal a As String, ByVal b As String, ByVal ignoreCase As Boolean) As Boolean
            Return String.Equals(If(a, ""), If(b, ""), If(ignoreCase, StringComparison.OrdinalIgnoreCase, StringComparison.Ordinal))
        End Function
        Public Shared Function StringInArr(ByVal value As String, ByVal values As String()) As Boolean
            Return values IsNot Nothing AndAlso values.Contains(value)
        End Function
    End Class

    ''' <summary>Stored secrets: the stand-in keeps them as plain text, so Decrypt gives the text back.</summary>
    Public NotInheritable Class Encryption
        Private Sub New()
        End Sub
        Public Shared Function Decrypt(ByVal value As String) As String
            Return value
        End Function
        Public Shared Function Encrypt(ByVal value As Object) As String
            Return Convert.ToString(value)
        End Function
    End Class

End Namespace

