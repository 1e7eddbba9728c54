Imports g1client
Imports CALNENIX.Diagnostics
Imports CALNENIX.Server.CDQP.Messages
Imports CALNENIX.Server.Performance.Monitoring

''' <summary>
''' Handles ValidateAddressRequest messages synchronously. Each call sends one address row to the
''' CDQP "ValidateAddress" service and maps only the first row it returns.
''' </summary>
Public Class ValidateAddressRequestConsumer
    Inherits CALNENIX.Server.CDQP.CDQPBase
    Implements CALNENIX.Messaging.ISynchronousMessageProcessor

    Private Shared _PerfMonCounters As AddressValidationPerformanceMonitors
    ''' <summary>
    ''' The counters are Shared, so every instance reports into one set. That set is created on
    ''' first use.
    ''' </summary>
    Protected ReadOnly Property PerfMonCounters() As AddressValidationPerformanceMonitors
        Get
            If _PerfMonCounters Is Nothing Then
                _PerfMonCounters = New AddressValidationPerformanceMonitors()
            End If

            Return _PerfMonCounters
        End Get
    End Property

    ''' <summary>
    ''' Process address validation request
    ''' </summary>
    ''' <param name="message">Validate Address request</param>
    ''' <returns>Validate Address response</returns>
    Public Function ProcessSync(ByVal message As CALNENIX.Messaging.IMessage) As CALNENIX.Messaging.IMessage Implements CALNENIX.Messaging.ISynchronousMessageProcessor.ProcessSync
        ' DirectCast throws InvalidCastException for any other message type, so the dispatcher
        ' must route only ValidateAddressRequest here. Setup runs before the Try, so if it throws,
        ' Disconnect is skipped and no counters change.
        Dim ValidateAddressMessage As Server.CDQP.Messages.UniversalAddress.ValidateAddressRequest = DirectCast(message, Server.CDQP.Messages.UniversalAddress.ValidateAddressRequest)
        Dim Request As Message
        Dim Response As CALNENIX.Messaging.IMessage
        Dim tStart As DateTime
        Dim tEnd As DateTime

        'set CDQP configuration
        Setup(ValidateAddressMessage.CDQPSetupInfo)

        Try
            ' The timing covers connect, message build, the engine call and disconnect. It is
            ' measured in ticks of 100 ns, so 250 ms adds 2,500,000.
            tStart = DateTime.Now
            ' This is counted before connecting, so calls that later fail are still counted.
            PerfMonCounters.AddressValidationsPerSecond.Increment()

            'create new connection to CDQP server.
            Connect()

            'Create CDQP Message
            Request = Me.CreateCDQPMessage(ValidateAddressMessage)

            'Execute the CDQP request
            Response = Me.GetMilerelMessageResponse(ProcessCQDPMessage(Constants.Service_ValidationAddress, Request).GetDataTable())

        Finally
            ' Runs whether the engine call succeeded or threw, so a failed validation does not
            ' leave the connection open.
            Disconnect()

            tEnd = DateTime.Now
            ' The base grows by one per call and the time counter by the elapsed ticks. Keep the
            ' two paired: their ratio is the mean duration, e.g. calls of 1,000,000 and 3,000,000
            ' ticks give a mean of 2,000,000.
            PerfMonCounters.AverageAddressValidationsTimeBase.Increment()
            PerfMonCounters.AverageAddressValidationsTime.IncrementBy(tEnd.Ticks - tStart.Ticks)
        End Try

        ' This is Nothing when the engine returns no rows. If anything in the Try throws, this
        ' line is never reached.
        Return Response
    End Function

    ''' <summary>
    ''' A null or empty value leaves the option unset, so the engine's own default applies.
    ''' </summary>
    Private Sub SetCDQPOptions(ByRef Request As Message, ByVal RequestOption As String, ByVal RequestOptionValue As String)
        If String.IsNullOrEmpty(RequestOptionValue) = False Then
            Request.PutOption(RequestOption, RequestOptionValue)
        End If
    End Sub

    ''' <summary>
    ''' Create a CDQP message
    ''' </summary>
    ''' <param name="message">CDQP Message</param>
    ''' <returns></returns>
    Private Function CreateCDQPMessage(ByVal message As Server.CDQP.Messages.UniversalAddress.ValidateAddressRequest) As Message
        ' Builds a one-row input table whose column names are the engine's input field names. A
        ' caller field that is left out is not sent.
        Dim request As New Message()
        Dim resultRow As DataRow
        Dim resultTable As DataTable

        resultTable = request.GetDataTable()
        'input address info
        resultTable.Columns.Add(New DataColumn("AddressLine1", GetType(String)))
        resultTable.Columns.Add(New DataColumn("AddressLine2", GetType(String)))
        resultTable.Columns.Add(New DataColumn("AddressLine3", GetType(String)))
        resultTable.Columns.Add(New DataColumn("AddressLine4", GetType(String)))
        resultTable.Columns.Add(New DataColumn("City", GetType(String)))
        resultTable.Columns.Add(New DataColumn("StateProvince", GetType(String)))
        resultTable.Columns.Add(New DataColumn("PostalCode", GetType(String)))
        resultTable.Columns.Add(New DataColumn("Country", GetType(String)))
        resultTable.Columns.Add(New DataColumn("FirmName", GetType(String)))
        resultTable.Columns.Add(New DataColumn("USUrbanName", GetType(String)))
        resultTable.Columns.Add(New DataColumn("CanLanguage", GetType(String)))

        ' The columns above must exist before values are set by name below; an unknown column name
        ' throws.
        resultRow = resultTable.NewRow()
        With message
            'input address info
            resultRow("AddressLine1") = .AddressLine1
            resultRow("AddressLine2") = .AddressLine2
            resultRow("AddressLine3") = .AddressLine3
            resultRow("AddressLine4") = .AddressLine4
            resultRow("City") = .City
            ' The request's State property feeds the engine's StateProvince column.
            resultRow("StateProvince") = .State
            resultRow("PostalCode") = .PostalCode
            resultRow("Country") = .Country
            resultRow("FirmName") = .FirmName
            resultRow("USUrbanName") = .USUrbanName

            'canadian post code languange:
            'B = Bilingual
            'E = English
            'F = French
            resultRow("CanLanguage") = .CanLanguage
        End With
        ' Without adding the row, the engine would receive an empty table.
        resultTable.Rows.Add(resultRow)

        ' Enhancement to USPS Validation. Return the non-default residential delivery indicator (RDI) from CDQP
        Select message.Country
            ' Only these two country codes get "A P"; any other value, including an empty one,
            ' gets "A".
            Case "USA", "CAN"
                ' Enable multimatch.
                SetCDQPOptions(request, "OutputRecordType", "A P")
            Case Else
                SetCDQPOptions(request, "OutputRecordType", "A")
        End Select

        ' Fixed here rather than read from Connection, so the configured country format has no
        ' effect on this service.
        SetCDQPOptions(request, "OutputCountryFormat", "U")

        'Default is "M". "M = Mixed case. U = All upper case, Y = All lower case."
        SetCDQPOptions(request, "OutputCasing", Connection.OutputCasing)

        'Default is "J". "J = Justified matches.  Required input in the directional field.  D = Default matches.  Accepts an address with or without a directional.  We recommend Justfied"
        SetCDQPOptions(request, "DirectionalMatchingStrictness", Connection.USA_DirectionalMatchStrictness)

        'Default is "L". L = Low. Acceptance of missing secondaries such as apt, unit, ste, bldg.  DPVNoStat and DPVVacant do not contribute to success; M = Medium. Acceptance of missing secondaries such as aparment, unit, suite and building, but any DPVNoStat or DPVVacant return causes an unsuccessful result. H = High. Missing secondaries as above are unsuccessful. "
        SetCDQPOptions(request, "DPVSuccessfulStatusCondition", Connection.USA_DPVSuccessfulStatusCondition)

        SetCDQPOptions(request, "FirmMatchingStrictness", Connection.USA_FirmMatchStrictness)

        'Default is "N". "Y = Yes, N = No. Address status field can have the three following values reflecting destination point validation results: 1) Vacant (VA) 2) Not Stationed (NS) 3) Valid Delivery (AA)."
        SetCDQPOptions(request, "PerformDPV", Connection.USA_PERFORMDPV)

        'Default is "Y". "Y = Yes, N = No. Based on the address score, Enhanced String Matching (ESM) suggests a replacement for elements that contain spelling variations or minor error."
        SetCDQPOptions(request, "PerformESM", Connection.USA_PERFORMESM)

        'Default is "N". "Y = Yes, N = No. E.W.S. provides relevant alternative addresses when a match cannot be made (e.g. a new address)."
        SetCDQPOptions(request, "PerformEWS", Connection.USA_PERFORMEWS)

        'Default is "Y". "Y = Yes, N = No. Returns the Residential or Business designator for the input address.  Pre-requisite (the value of "PerformDPV" option is set as 'Y') for Residential Delivery Indicator processing. Allowed results: Residential, Business."
        SetCDQPOptions(request, "PerformRDI", Connection.USA_PERFORMRDI)

        'Default is "R". "L = Low match strictness. Fewer requirements needed for a match."
        SetCDQPOptions(request, "StreetMatchingStrictness", Connection.USA_StreeMatchStrictness)

        'Y=return multiple matches, N=return only best match; multiple matches can confuse client layer, and typically aren’t needed: default = N
        SetCDQPOptions(request, "KeepMultimatch", "N")

        ' KeepMultimatch is forced to "N", and only Rows(0) is read afterwards anyway.
        Return request
    End Function

    ''' <summary>
    ''' A column the engine did not return yields String.Empty, so an absent field and a blank field
    ''' look the same to callers.
    ''' </summary>
    Private Function GetCDQPResponse(ByVal dr As DataRow, ByVal columnName As String) As String
        If dr.Table.Columns.Contains(columnName) = True Then
            Return CStr(dr(columnName))
        End If

        Return String.Empty
    End Function

    ''' <summary>
    ''' Get MilerelDataObject from CDQP response data table
    ''' </summary>
    ''' <param name="ResponseDataTable">CDQP response data table</param>
    ''' <returns></returns>
    Private Function GetMilerelMessageResponse(ByVal ResponseDataTable As DataTable) As Server.CDQP.Messages.ValidateAddressResponse
        ' Reads only the first row of the engine result. It returns Nothing when the table has no
        ' rows.
        Dim Response As New Messages.ValidateAddressResponse()
        Dim DataRow As DataRow

        If ResponseDataTable.Rows.Count > 0 Then
            With Response
                DataRow = ResponseDataTable.Rows(0)
                .AddressLine1 = GetCDQPResponse(DataRow, "AddressLine1")
                .AddressLine2 = GetCDQPResponse(DataRow, "AddressLine2")
                .AddressLine3 = GetCDQPResponse(DataRow, "AddressLine3")
                .AddressLine4 = GetCDQPResponse(DataRow, "AddressLine4")
                .Country = GetCDQPResponse(DataRow, "Country")
                .Status = GetCDQPResponse(DataRow, "Status")

                .City = GetCDQPResponse(DataRow, "City")
                .StateProvince = GetCDQPResponse(DataRow, "StateProvince")
                .PostalCode = GetCDQPResponse(DataRow, "PostalCode")
                .PostalCodeBase = GetCDQPResponse(DataRow, "PostalCode.Base")
                .PostalCodeAddOn = GetCDQPResponse(DataRow, "PostalCode.AddOn")

                .Country = GetCDQPResponse(DataRow, "Country")
                .AdditionalInputData = GetCDQPResponse(DataRow, "AdditionalInputData")

                .Confidence = GetCDQPResponse(DataRow, "Confidence")
                .StatusCode = GetCDQPResponse(DataRow, "Status.Code")
                .StatusDescription = GetCDQPResponse(DataRow, "Status.Description")

                .ProcessedBy = GetCDQPResponse(DataRow, "ProcessedBy")
                ' Stamped with the server's local time when the result is mapped, not when the
                ' engine ran.
                .ValidatedDate = DateTime.Now

                ' Enhancement to USPS Validation. Return the non-default residential delivery indicator (RDI) from CDQP
                'Capture the Residential/Business Indicators
                .RDI = GetCDQPResponse(DataRow, "RDI")

                'Only retrieve USA specific fields if the status is fine.
                If String.IsNullOrEmpty(.Status) = True Then
                    ' An empty Status is treated as success. Any non-empty Status leaves all US,
                    ' Canadian and barcode fields below unset.
                    .USA_CongressionalDistrict = GetCDQPResponse(DataRow, "USCongressionalDistrict")
                    .USA_County = GetCDQPResponse(DataRow, "USCountyName")
                    .USA_PostalCarrierRoute = GetCDQPResponse(DataRow, "USCarrierRouteCode")
                    .USA_UrbanName = GetCDQPResponse(DataRow, "USUrbanName")
                    .USA_BCCheckDigit = GetCDQPResponse(DataRow, "USBCCheckDigit")
                    .USA_FinanceNumber = GetCDQPResponse(DataRow, "USFinanceNumber")
                    .USA_FIPSCountyNumber = GetCDQPResponse(DataRow, "USFIPSCountyNumber")
                    .USA_LACS = GetCDQPResponse(DataRow, "USLACS")
                    .USA_LastLineNumber = GetCDQPResponse(DataRow, "USLastLineNumber")
                    .USA_DPV = GetCDQPResponse(DataRow, "DPV")
                    .USA_DPVFootnote = GetCDQPResponse(DataRow, "DPVFootnote")
                    .USA_DPVCMRACode = GetCDQPResponse(DataRow, "CMRA")
                    .USA_DPV_NoStat = GetCDQPResponse(DataRow, "DPVNoStat")
                    .USA_DPV_VACANT = GetCDQPResponse(DataRow, "DPVVacant")

                    ' The Canadian fields are read for every country; for non-Canadian results
                    ' they are empty when the engine omits the columns.
                    .CAN_DeliveryInstallationAreaName = GetCDQPResponse(DataRow, "CanadianDeliveryInstallationAreaName")
                    .CAN_DeliveryInstallationQualifierName = GetCDQPResponse(DataRow, "CanadianDeliveryInstallationQualifierName")
                    .CAN_DeliveryInstallationType = GetCDQPResponse(DataRow, "CanadianDeliveryInstallationType")
                    .CAN_SERPCode = GetCDQPResponse(DataRow, "CanadianSERPCode")

                    .PostalBarCode = GetCDQPResponse(DataRow, "PostalBarCode")
                End If
            End With

            ' 11-07-14 Added additional geocode diagnostics logging
            ' US address contained attributes that were not recognized / handled during geocoding.  Log warning to help troubleshoot these scenarios.
            If Response IsNot Nothing AndAlso String.IsNullOrEmpty(Response.Status) AndAlso String.IsNullOrEmpty(Response.StatusCode) AndAlso Not String.IsNullOrEmpty(Response.StatusDescription) Then
                ' Logs only when both Status and StatusCode are empty but a StatusDescription is
                ' present, i.e. a success that still carries a note.
                DiagnosticsServices.DiagnosticsLogging.Warn(DiagnosticsEventCategory.Diagnostics, String.Format("GeocodeUSAddress has returned the StatusDescription: {0} for Address: {1}{2}{3}{4}{5}{6}{7}{8}{9}{10}{11}{12}.", Response.StatusDescription, Environment.NewLine, Response.AddressLine1, Environment.NewLine, Response.AddressLine2, Environment.NewLine, Response.City, Environment.NewLine, Response.StateProvince, Environment.NewLine, Response.PostalCode, Environment.NewLine, Response.Country))
            End If

            Return Response
        Else
            ' ProcessSync passes this Nothing straight back to its caller.
            Return Nothing
        End If
    End Function

End Class
