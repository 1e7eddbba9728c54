' Stand-in: the data-quality (CDQP) setup that a request carries: where the server is, how to sign
' in, and the options sent with each request.

Namespace CALNENIX.ThirdPartyInterfaces.CDQP

    Public Class CDQPSetup
        Public Property Host As String
        Public Property Port As String
        Public Property ConnectionType As String
        Public Property AccountId As String
        Public Property AccountPassword As String
        Public Property DedupCDQPServiceName As String
        Public Property OutputRecordType As String
        Public Property OutputCountryFormat As String
        Public Property OutputCasing As String
        Public Property KeepMultimatch As String
        Public Property USA_DirectionalMatchStrictness As String
        Public Property USA_DPVSuccessfulStatusCondition As String
        Public Property USA_FirmMatchStrictness As String
        Public Property USA_PERFORMDPV As String
        Public Property USA_PERFORMESM As String
        Public Property USA_PERFORMEWS As String
        Public Property USA_PERFORMRDI As String
        Public Property USA_StreeMatchStrictness As String
    End Class

End Namespace
