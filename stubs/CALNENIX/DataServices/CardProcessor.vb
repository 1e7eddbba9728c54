' Stand-in: the card processor (CALNENIX.API.Core.CCProcessingInterface). It declines every card
' unless the caller's own code has switched it to approve (CardProcessor.Approve = True), as a test does.
Namespace CALNENIX.API.Core.CCProcessingInterface

    Public NotInheritable Class CardProcessor
        Private Sub New()
        End Sub

        ''' <summary>Whether authorizations are approved; False (decline) until a caller sets it.</summary>
        Public Shared Property Approve As Boolean

        Private Shared _next As Integer

        ''' <summary>Authorizes an amount on a card: an approval code when approved, Nothing when declined.</summary>
        Public Shared Function Authorize(ByVal cardNumber As String, ByVal amount As Decimal) As String
            If Not Approve OrElse String.IsNullOrEmpty(cardNumber) OrElse amount < 0D Then Return Nothing
            _next += 1
            Return "A" & _next.ToString("000000")
        End Function

        ''' <summary>The Luhn check of a card number.</summary>
        Public Shared Function IsValidNumber(ByVal cardNumber As String) As Boolean
            If String.IsNullOrEmpty(cardNumber) Then Return False
            Dim digits As String = New String(cardNumber.Where(Function(c) Char.IsDigit(c)).ToArray())
            If digits.Length < 12 Then Return False
            Dim sum As Integer = 0
            For i As Integer = 0 To digits.Length - 1
                Dim d As Integer = AscW(digits(digits.Length - 1 - i)) - AscW("0"c)
                If i Mod 2 = 1 Then
                    d *= 2
                    If d > 9 Then d -= 9
                End If
                sum += d
            Next
            Return sum Mod 10 = 0
        End Function
    End Class

End Namespace
