' Stand-in: the data-quality server's client (g1client). A message is a data table of records plus
' options; the server it connects to is the stand-in in StandInServer.vb, which runs on this
' machine: Connect reaches it only when "url.host" names this machine and "url.port" is a port.
Imports System.Net
Imports System.Net.NetworkInformation

Namespace g1client

    Public Class Message

        Private ReadOnly _table As New DataTable("Message")
        Friend ReadOnly Options As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Function GetDataTable() As DataTable
            Return _table
        End Function

        Public Sub PutOption(ByVal name As String, ByVal value As String)
            Options(name) = value
        End Sub

        Friend Function GetOption(ByVal name As String, ByVal [default] As String) As String
            Dim value As String = Nothing
            Return If(Options.TryGetValue(name, value), value, [default])
        End Function

    End Class

    Public Class Server

        Private ReadOnly _properties As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private _server As StandIn.DataQualityServer

        Public Sub SetConnectionProperty(ByVal name As String, ByVal value As String)
            _properties(name) = value
        End Sub

        Public Sub Connect()
            Dim host As String = Nothing, port As String = Nothing, portNumber As Integer
            _properties.TryGetValue("url.host", host)
            _properties.TryGetValue("url.port", port)
            If String.IsNullOrEmpty(host) OrElse Not Integer.TryParse(port, portNumber) OrElse portNumber < 1 OrElse portNumber > 65535 Then
                Throw New InvalidOperationException(String.Format("Cannot connect to '{0}:{1}'.", host, port))
            End If
            Dim local = NetworkInterface.GetAllNetworkInterfaces().SelectMany(Function(n) n.GetIPProperties().UnicastAddresses).Select(Function(u) u.Address)
            If Not Dns.GetHostAddresses(host).Any(Function(a) IPAddress.IsLoopback(a) OrElse local.Contains(a)) Then
                Throw New InvalidOperationException(String.Format("No data-quality server at '{0}:{1}'.", host, port))
            End If
            _server = New StandIn.DataQualityServer(StandIn.Settings.TableFile)
        End Sub

        Public Function GetService(ByVal name As String) As Service
            If _server Is Nothing Then Throw New InvalidOperationException("Not connected.")
            Return _server.GetService(name)
        End Function

        Public Sub Disconnect()
            _server = Nothing
        End Sub

    End Class

    Public Class Service

        Private ReadOnly _process As Func(Of Message, Message)

        Friend Sub New(ByVal process As Func(Of Message, Message))
            _process = process
        End Sub

        Public Function Process(ByVal request As Message) As Message
            Return _process(request)
        End Function

    End Class

End Namespace
