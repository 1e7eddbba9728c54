' Geocodes one address synchronously. The request's address fields become a one-row table in a
' g1client message, fixed and connection-derived options are attached, and the message goes to the
' service named by Constants.Service_GeoCodeAddress. Only the first reply row is turned into a
' GeoCodeAddressResponse, and coordinates are parsed only when the reply carries no Status.
' ProcessSync follows the same Setup, Connect, send, map and Disconnect order as the
' duplicate-matching consumer. Setup must come before CreateCDQPMessage, because the options read
' Connection.
Imports CALNENIX.Diagnostics
Imports CALNENIX.Messaging

Imports G1 = g1client
Imports MSG = CALNENIX.Server.CDQP.Messages.GeoCoding

Public Class GeoCodingRequestConsumer
    Inherits CDQPBase
    Implements ISynchronousMessageProcessor

    Public Function ProcessSync(ByVal message As IMessage) As IMessage Implements ISynchronousMessageProcessor.ProcessSync
        Dim GeoCodeAddressRequest As MSG.GeoCodeAddressRequest = DirectCast(message, MSG.GeoCodeAddressRequest)

        Setup(GeoCodeAddressRequest.CDQPSetupInfo)

        Try

            Connect()

            Dim cdqpRequest As G1.Message = CreateCDQPMessage(GeoCodeAddressRequest)

            Dim CDQPResponse As G1.Message = ProcessCQDPMessage(Constants.Service_GeoCodeAddress, cdqpRequest)

            ProcessSync = GetMilerelMessageResponse(CDQPResponse.GetDataTable())
        Finally
            ' Finally clears IsConnected whether or not the call or the mapping threw.
            Me.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Attaches an option only when its value is non-empty, so a blank connection-derived setting
    ''' means the option is not sent.
    ''' </summary>
    Private Sub SetCDQPOptions(ByRef Request As G1.Message, RequestOption As String, RequestOptionValue As String)
        If Not String.IsNullOrEmpty(RequestOptionValue) Then
            Request.PutOption(RequestOption, RequestOptionValue)
        End If
    End Sub

    Private Function CreateCDQPMessage(message As MSG.GeoCodeAddressRequest) As G1.Message
        Dim Request As New G1.Message()

        Dim table As DataTable = Request.GetDataTable()

        table.Columns.Add(New DataColumn("AddressLine1", GetType(String)))
        table.Columns.Add(New DataColumn("AddressLine2", GetType(String)))
        table.Columns.Add(New DataColumn("AddressLine3", GetType(String)))
        table.Columns.Add(New DataColumn("AddressLine4", GetType(String)))
        table.Columns.Add(New DataColumn("City", GetType(String)))
        ' The request's State is sent under the column name StateProvince, which is also the name
        ' the reply is read back from.
        table.Columns.Add(New DataColumn("StateProvince", GetType(String)))
        table.Columns.Add(New DataColumn("PostalCode", GetType(String)))
        table.Columns.Add(New DataColumn("FirmName", GetType(String)))

        Dim dr As DataRow = table.NewRow()

        With message
            dr("AddressLine1") = .AddressLine1
            dr("AddressLine2") = .AddressLine2
            dr("AddressLine3") = .AddressLine3
            dr("AddressLine4") = .AddressLine4
            dr("City") = .City
            dr("StateProvince") = .State
            dr("PostalCode") = .PostalCode
            dr("FirmName") = .FirmName
        End With

        table.Rows.Add(dr)

        ' The hard-coded options are always sent because their values are non-empty; the four
        ' taken from Connection are sent only when they are configured.
        SetCDQPOptions(Request, "OutputRecordType", "A P")
        SetCDQPOptions(Request, "OutputCountryFormat", "U")
        SetCDQPOptions(Request, "OutputCasing", Me.Connection.OutputCasing)
        SetCDQPOptions(Request, "DirectionalMatchingStrictness", Me.Connection.USA_DirectionalMatchStrictness)
        SetCDQPOptions(Request, "DPVSuccessfulStatusCondition", "A")
        SetCDQPOptions(Request, "FirmMatchingStrictness", Me.Connection.USA_FirmMatchStrictness)
        SetCDQPOptions(Request, "PerformDPV", "N")
        SetCDQPOptions(Request, "PerformESM", "N")
        SetCDQPOptions(Request, "PerformEWS", "N")
        SetCDQPOptions(Request, "PerformRDI", "N")
        SetCDQPOptions(Request, "StreetMatchingStrictness", Me.Connection.USA_StreeMatchStrictness)
        SetCDQPOptions(Request, "KeepMultimatch", "N")
        SetCDQPOptions(Request, "FallbackToGeographic", "Y")

        Return Request
    End Function

    ''' <summary>
    ''' Returns an empty string when the reply lacks the column; a present column's value is
    ''' returned as stored.
    ''' </summary>
    Private Function GetCDQPResponse(dr As DataRow, columnName As String) As String
        Dim response As String = String.Empty

        If dr.Table.Columns.Contains(columnName) Then
            response = dr(columnName)
        End If

        Return response
    End Function

    Private Function GetMilerelMessageResponse(ResponseDataTable As DataTable) As Messages.GeoCodeAddressResponse
        Dim response As New Messages.GeoCodeAddressResponse()

        ' An empty reply table yields Nothing rather than a response object.
        If ResponseDataTable.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read, and any further rows are ignored.
        Dim dr As DataRow = ResponseDataTable.Rows(0)

        With response
            .AddressLine1 = GetCDQPResponse(dr, "AddressLine1")
            .AddressLine2 = GetCDQPResponse(dr, "AddressLine2")
            .AddressLine3 = GetCDQPResponse(dr, "AddressLine3")
            .AddressLine4 = GetCDQPResponse(dr, "AddressLine4")
            .Country = GetCDQPResponse(dr, "Country")
            .Status = GetCDQPResponse(dr, "Status")
            .City = GetCDQPResponse(dr, "City")
            .StateProvince = GetCDQPResponse(dr, "StateProvince")
            .PostalCode = GetCDQPResponse(dr, "PostalCode")
            .PostalCodeBase = GetCDQPResponse(dr, "PostalCode.Base")
            .PostalCodeAddOn = GetCDQPResponse(dr, "PostalCode.AddOn")
            .Country = GetCDQPResponse(dr, "Country")
            .AdditionalInputData = GetCDQPResponse(dr, "AdditionalInputData")
            .Confidence = GetCDQPResponse(dr, "Confidence")
            .StatusCode = GetCDQPResponse(dr, "Status.Code")
            .StatusDescription = GetCDQPResponse(dr, "Status.Description")
            .ProcessedBy = GetCDQPResponse(dr, "ProcessedBy")
            ' ValidatedDate is the local time of mapping on this machine, not a value from the
            ' reply.
            .ValidatedDate = Date.Now()
            ' Latitude and Longitude are read and converted with CDec only when Status is empty;
            ' otherwise they keep their default values.
            If String.IsNullOrEmpty(.Status) Then
                .Latitude = CDec(GetCDQPResponse(dr, "Latitude"))
                .Longitude = CDec(GetCDQPResponse(dr, "Longitude"))
            End If
        End With

        If response IsNot Nothing Then
            ' A warning is logged when Status and StatusCode are both empty but StatusDescription
            ' has text, and it lists the address lines, city, state, postal code and country.
            If String.IsNullOrEmpty(response.Status) AndAlso String.IsNullOrEmpty(response.StatusCode) AndAlso Not String.IsNullOrEmpty(response.StatusDescription) Then
                DiagnosticsServices.DiagnosticsLogging.Warn(DiagnosticsEventCategory.Configuration, $"GeocodeUSAddress has returned the StatusDescription: {response.StatusDescription} for Address: {Environment.NewLine}{response.AddressLine1}{Environment.NewLine}{response.AddressLine2}{Environment.NewLine}{response.City}{Environment.NewLine}{response.StateProvince}{Environment.NewLine}{response.PostalCode}{Environment.NewLine}{response.Country}.")
            End If
        End If

        Return response

    End Function

End Class
