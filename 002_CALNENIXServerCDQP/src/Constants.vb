''' <summary>
''' Names of CDQP services that consumers pass to ProcessCQDPMessage.
''' </summary>
Public Class Constants
    Public Const Service_ValidationAddress As String = "ValidateAddress"
    Public Const Service_GeoCodeAddress As String = "GeocodeUSAddress"
End Class
