' Stand-in: the geocoding the data services call directly (CALNENIX.ThirdPartyInterfaces.CDQP). A US
' address is placed by the table GeoCodes of the stand-in database (PostalCode, City, State, Latitude,
' Longitude): the postal code's row, else the city and state's row; no row gives no coordinates.
Imports System.Data
Imports CALNENIX.Server.CDQP.Messages

Namespace CALNENIX.ThirdPartyInterfaces.CDQP

    Public NotInheritable Class GeoCodingAddressManager
        Private Sub New()
        End Sub

        Public Shared Function GeoCodeUSAddress(ByVal addressLine1 As String, ByVal addressLine2 As String, ByVal addressLine3 As String, ByVal addressLine4 As String,
                                                ByVal city As String, ByVal state As String, ByVal postalCode As String, ByVal firmName As String) As GeoCodeAddressResponse
            Dim response As New GeoCodeAddressResponse With {.AddressLine1 = addressLine1, .AddressLine2 = addressLine2, .AddressLine3 = addressLine3, .AddressLine4 = addressLine4,
                                                             .City = city, .StateProvince = state, .PostalCode = postalCode, .Country = "USA"}
            Dim zip As String = If(postalCode, "").Trim()
            If zip.Length > 5 Then response.PostalCodeBase = zip.Substring(0, 5) : response.PostalCodeAddOn = zip.Substring(5).TrimStart("-"c) Else response.PostalCodeBase = zip
            Dim t As DataTable = StandIn.Database.Data.Tables("GeoCodes")
            If t Is Nothing Then Return response
            Dim rows = t.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
            Dim hit As DataRow = Nothing
            If response.PostalCodeBase <> "" Then hit = rows.FirstOrDefault(Function(r) Convert.ToString(r("PostalCode")) = response.PostalCodeBase)
            If hit Is Nothing AndAlso Not String.IsNullOrEmpty(city) Then
                hit = rows.FirstOrDefault(Function(r) String.Equals(Convert.ToString(r("City")), city.Trim(), StringComparison.OrdinalIgnoreCase) AndAlso
                                                      String.Equals(Convert.ToString(r("State")), If(state, "").Trim(), StringComparison.OrdinalIgnoreCase))
            End If
            If hit IsNot Nothing Then
                response.Latitude = Convert.ToDecimal(hit("Latitude"))
                response.Longitude = Convert.ToDecimal(hit("Longitude"))
                If String.IsNullOrEmpty(response.City) Then response.City = Convert.ToString(hit("City"))
                If String.IsNullOrEmpty(response.StateProvince) Then response.StateProvince = Convert.ToString(hit("State"))
            End If
            Return response
        End Function
    End Class

End Namespace
