' Holds the CDQP connection settings and a connected flag for the request consumers, and sends one
' g1client message to a named service. A consumer must call Setup with the request's settings
' first, because ProcessCQDPMessage reads host, port, connection type and account values from
' Connection. Connect and Disconnect only flip the IsConnected flag and open nothing themselves.
' ProcessCQDPMessage opens its own server connection on each call and closes it before returning,
' so no server object outlives a request.
Imports CALNENIX.Diagnostics

Imports G1 = g1client

Public Class CDQPBase

    ''' <summary>
    ''' Set to True by Connect and by a successful server connect in ProcessCQDPMessage; only
    ''' Disconnect sets it back to False.
    ''' </summary>
    Private _IsConnected As Boolean
    Private _Connection As ThirdPartyInterfaces.CDQP.CDQPSetup

    Public Property IsConnected As Boolean
        Set(ByVal value As Boolean)
            _IsConnected = value
        End Set
        Get
            Return _IsConnected
        End Get
    End Property

    ''' <summary>
    ''' True once Setup has stored a non-null settings object; it says nothing about whether a
    ''' server connection exists.
    ''' </summary>
    Public ReadOnly Property HasInitialize As Boolean
        Get
            Return Me.Connection IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property Connection As ThirdPartyInterfaces.CDQP.CDQPSetup
        Get
            Return _Connection
        End Get
    End Property

    Public Overridable Sub Connect()
        _IsConnected = True
    End Sub

    Public Overridable Sub Disconnect()
        _IsConnected = False
    End Sub

    Public Overridable Sub Setup(Connection As CALNENIX.ThirdPartyInterfaces.CDQP.CDQPSetup)
        _Connection = Connection
    End Sub

    ''' <summary>
    ''' Returns the service's reply, or Nothing when any step throws, so errors are logged rather
    ''' than passed to the caller. Each call builds, connects and disconnects a fresh server, so
    ''' calls do not share a session.
    ''' </summary>
    Public Overridable Function ProcessCQDPMessage(ServiceName As String, Request As G1.Message) As G1.Message
        Dim server As G1.Server = Nothing
        ' Records whether server.Connect succeeded, so the error path disconnects only a server
        ' that actually connected.
        Dim serverConnected As Boolean = False
        Try
            Dim service As G1.Service
            Dim response As G1.Message

            server = New G1.Server()

            server.SetConnectionProperty("url.host", _Connection.Host)
            server.SetConnectionProperty("url.port", _Connection.Port)
            server.SetConnectionProperty("connection.type", _Connection.ConnectionType)
            server.SetConnectionProperty("account.ID", _Connection.AccountId)
            server.SetConnectionProperty("account.password", _Connection.AccountPassword)


            DiagnosticsServices.DiagnosticsLogging.Info(DiagnosticsEventCategory.Logging, "Before connecting to PBBI Server")
            server.Connect()
            serverConnected = True
            DiagnosticsServices.DiagnosticsLogging.Info(DiagnosticsEventCategory.Logging, "After connecting to PBBI Server")
            _IsConnected = True

            DiagnosticsServices.DiagnosticsLogging.Info(DiagnosticsEventCategory.Logging, "Before requesting an instance of the PBBI service")
            service = server.GetService(ServiceName)
            DiagnosticsServices.DiagnosticsLogging.Info(DiagnosticsEventCategory.Logging, "After requesting an instance of the PBBI service")

            DiagnosticsServices.DiagnosticsLogging.Info(DiagnosticsEventCategory.Logging, "Before making address validation request")
            response = service.Process(Request)
            DiagnosticsServices.DiagnosticsLogging.Info(DiagnosticsEventCategory.Logging, "After making address validation request. Request seems to have succeeded, no exception thrown.")

            If server IsNot Nothing Then
                DiagnosticsServices.DiagnosticsLogging.Info(DiagnosticsEventCategory.Logging, "Before Disconnecting from service")
                server.Disconnect()
                serverConnected = False
                DiagnosticsServices.DiagnosticsLogging.Info(DiagnosticsEventCategory.Logging, "After Disconnecting from service")
            End If

            Return response
        Catch ex As Exception
            DiagnosticsServices.DiagnosticsLogging.Error(DiagnosticsEventCategory.Logging, ex, "An error occurred while processing an address validation request. The exception reported can be found within.")
            ' The disconnect has its own Try, so a failure while closing is logged and the method
            ' still returns Nothing instead of throwing.
            If serverConnected Then
                Try
                    server.Disconnect()
                Catch disconnectEx As Exception
                    DiagnosticsServices.DiagnosticsLogging.Error(DiagnosticsEventCategory.Logging, disconnectEx, "An error occurred while disconnecting from the server.")
                End Try
            End If
            Return Nothing
        End Try
    End Function

End Class
