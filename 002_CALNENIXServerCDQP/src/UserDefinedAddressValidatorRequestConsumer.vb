' Validates one user-defined address request synchronously. It applies the request's setup info,
' opens a connection, builds a one-row request from the address fields and the connection's
' options, sends it to the service named in the request, and maps the first reply row into a
' response. The connection is closed in a Finally block, so it closes whether the call returns or
' throws after Setup. Reply columns that are absent read as empty strings. The detail fields,
' coordinates and user-requested columns are filled only when Status is empty, and an empty reply
' table yields Nothing.
Imports g1client
Imports CALNENIX.Diagnostics
Imports CALNENIX.Server.CDQP.Messages.GeoCoding

''' <summary>
''' Public Service to validate address
''' </summary>
''' <remarks>
''' 	Add a new method to getting city, state info for such as OTTAWA, ON
''' </remarks>
Public Class UserDefinedAddressValidatorRequestConsumer
    Inherits CALNENIX.Server.CDQP.CDQPBase
    Implements CALNENIX.Messaging.ISynchronousMessageProcessor

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()

    End Sub


    ''' <summary>
    ''' Setup runs before the Try, so if it throws, Disconnect is not called; everything from
    ''' Connect onward is covered by the Finally block.
    ''' </summary>
    Public Function ProcessSync(ByVal message As CALNENIX.Messaging.IMessage) As CALNENIX.Messaging.IMessage Implements CALNENIX.Messaging.ISynchronousMessageProcessor.ProcessSync
        ' DirectCast throws InvalidCastException for any other message type; the setup strategy
        ' registers this consumer under the full name of UserDefinedAddressValidationRequest.
        Dim ValidateAddressMessage As UserDefinedAddressValidationRequest = DirectCast(message, UserDefinedAddressValidationRequest)
        Dim Request As Message

        'set CDQP configuration
        Setup(ValidateAddressMessage.CDQPSetupInfo)

        Try
            'create new connection to CDQP server.
            Connect()

            'Create CDQP Message
            Request = Me.CreateCDQPMessage(ValidateAddressMessage)

            'Execute the CDQP request
            Return Me.GetMilerelMessageResponse(MyBase.ProcessCQDPMessage(ValidateAddressMessage.UserDefinedAddressValidatorServiceName, Request).GetDataTable(), ValidateAddressMessage.UserDefinedAddressValidatorDBName, ValidateAddressMessage.UserNeedColumnNames)

        Finally
            ' Runs both after the return value has been built and when Connect, message creation,
            ' the service call or the mapping throws.
            Disconnect()
        End Try

    End Function

    ''' <summary>
    ''' A null or empty value skips PutOption entirely, so that option is left off the request
    ''' rather than sent blank.
    ''' </summary>
    Private Sub SetCDQPOptions(ByRef Request As Message, ByVal RequestOption As String, ByVal RequestOptionValue As String)
        If String.IsNullOrEmpty(RequestOptionValue) = False Then
            Request.PutOption(RequestOption, RequestOptionValue)
        End If
    End Sub

    ''' <summary>
    ''' Defines eleven string columns, fills a single row from the request, then attaches options
    ''' read from the Connection settings.
    ''' </summary>
    Private Function CreateCDQPMessage(ByVal message As UserDefinedAddressValidationRequest) As Message
        Dim request As New Message()
        Dim resultRow As DataRow
        Dim resultTable As DataTable

        ' Columns and the row are written into the table obtained from the message itself, which
        ' is the message returned at the end.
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

        ' NewRow gives a detached row with the eleven-column schema; it joins the table only at
        ' Rows.Add below.
        resultRow = resultTable.NewRow()
        With message
            'input address info
            resultRow("AddressLine1") = .AddressLine1
            resultRow("AddressLine2") = .AddressLine2
            resultRow("AddressLine3") = .AddressLine3
            resultRow("AddressLine4") = .AddressLine4
            resultRow("City") = .City
            ' The request's State property feeds the column named StateProvince, which is also the
            ' name read back from the reply.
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
        ' Without this Add the message would carry the schema but no input record.
        resultTable.Rows.Add(resultRow)


        ' These values come from the base class Connection settings after Setup; each one that is
        ' null or empty is omitted by SetCDQPOptions.
        SetCDQPOptions(request, "OutputRecordType", Connection.OutputRecordType)
        SetCDQPOptions(request, "OutputCountryFormat", Connection.OutputCountryFormat)
        SetCDQPOptions(request, "OutputCasing", Connection.OutputCasing)

        SetCDQPOptions(request, "DirectionalMatchingStrictness", Connection.USA_DirectionalMatchStrictness)
        SetCDQPOptions(request, "DPVSuccessfulStatusCondition", Connection.USA_DPVSuccessfulStatusCondition)
        SetCDQPOptions(request, "FirmMatchingStrictness", Connection.USA_FirmMatchStrictness)
        SetCDQPOptions(request, "PerformDPV", Connection.USA_PERFORMDPV)
        SetCDQPOptions(request, "PerformESM", Connection.USA_PERFORMESM)
        SetCDQPOptions(request, "PerformEWS", Connection.USA_PERFORMEWS)
        SetCDQPOptions(request, "PerformRDI", Connection.USA_PERFORMRDI)
        SetCDQPOptions(request, "StreetMatchingStrictness", Connection.USA_StreeMatchStrictness)
        'Y=return multiple matches, N=return only best match; multiple matches can confuse client layer, and typically aren’t needed: default = N
        SetCDQPOptions(request, "KeepMultimatch", Connection.KeepMultimatch)

        Return request
    End Function

    ''' <summary>
    ''' Looks the column up by exact name, including dotted names such as PostalCode.Base, and
    ''' returns an empty string when the reply lacks it. A present column holding DBNull would make
    ''' CStr throw, so present values are expected to be non-null.
    ''' </summary>
    Private Function GetCDQPResponse(ByVal dr As DataRow, ByVal columnName As String) As String
        If dr.Table.Columns.Contains(columnName) = True Then
            Return CStr(dr(columnName))
        End If

        Return String.Empty
    End Function



    ''' <summary>
    ''' Get UserDefinedAddressValidationResponse from CDQP response data table
    ''' Add a new method to getting city, state info for such as OTTAWA, ON
    ''' </summary>
    ''' <param name="ResponseDataTable">CDQP response data table</param>
    ''' <returns></returns>
    Private Function GetMilerelMessageResponse(ByVal ResponseDataTable As DataTable, ByVal dbName As String, ByVal UserNeedColumnNames As String) As Messages.UserDefinedAddressValidationResponse
        ' Returns Nothing when the reply table has no rows. Otherwise only row 0 is read, so any
        ' further rows are ignored.
        Dim Response As New Messages.UserDefinedAddressValidationResponse()
        Dim DataRow As DataRow

        If ResponseDataTable.Rows.Count > 0 Then
            With Response
                DataRow = ResponseDataTable.Rows(0)
                If ResponseDataTable.Rows.Count > 0 Then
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
                    ' The timestamp is the local server clock at mapping time, not a value taken
                    ' from the reply.
                    .ValidatedDate = DateTime.Now

                    'Capture the Residential/Business Indicators
                    .RDI = GetCDQPResponse(DataRow, "RDI")


                    'Only retrieve USA specific fields if the status is fine.
                    If String.IsNullOrEmpty(.Status) = True Then
                        ' Reached only when Status is empty or the Status column is absent. The
                        ' Canadian fields and PostalBarCode share this gate, so any non-empty
                        ' Status leaves all of them at their defaults.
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

                        .CAN_DeliveryInstallationAreaName = GetCDQPResponse(DataRow, "CanadianDeliveryInstallationAreaName")
                        .CAN_DeliveryInstallationQualifierName = GetCDQPResponse(DataRow, "CanadianDeliveryInstallationQualifierName")
                        .CAN_DeliveryInstallationType = GetCDQPResponse(DataRow, "CanadianDeliveryInstallationType")
                        .CAN_SERPCode = GetCDQPResponse(DataRow, "CanadianSERPCode")

                        .PostalBarCode = GetCDQPResponse(DataRow, "PostalBarCode")
                    End If

                    ' Uses the same gate as above, so latitude, longitude and the user-requested
                    ' values are also skipped whenever Status is non-empty.
                    If String.IsNullOrEmpty(.Status) = True Then
                        'User define column names
                        ' Parsed with the current culture. A missing column, an empty value or
                        ' unparsable text leaves 0, e.g. "45.4215" gives 45.4215, but "" gives 0.
                        Decimal.TryParse(GetCDQPResponse(DataRow, "Latitude"), .Latitude)

                        Decimal.TryParse(GetCDQPResponse(DataRow, "Longitude"), .Longitude)

                        ' Both names are required; whitespace-only counts as absent, leaving
                        ' UserNeededColumnValues at its default.
                        If String.IsNullOrWhiteSpace(UserNeedColumnNames) = False AndAlso String.IsNullOrWhiteSpace(dbName) = False Then
                            ' Each comma-separated name is prefixed with dbName and a dot, without
                            ' trimming. For example, dbName "DB" with "Lat,Lon" reads columns
                            ' "DB.Lat" and "DB.Lon", while "Lat, Lon" would look up "DB. Lon".
                            Dim columnNames As String() = UserNeedColumnNames.Split(",")
                            Dim UserNeededColumnValues As String = String.Empty
                            If columnNames.Length > 0 Then
                                ' index counts the items processed so far and is used to put a
                                ' comma after every value except the last.
                                Dim index As Int16 = 0
                                For Each item In columnNames
                                    index = index + 1
                                    ' A missing column appends an empty string, so positions are
                                    ' kept: values a, missing, c give "a,,c".
                                    UserNeededColumnValues = UserNeededColumnValues & GetCDQPResponse(DataRow, String.Format("{0}.{1}", dbName, item))

                                    ' Trace for three names with values a, b, c: after item 1 the
                                    ' text is "a,", after item 2 "a,b,", and after item 3, where
                                    ' index equals the length, it is "a,b,c" with no trailing
                                    ' comma.
                                    If index < columnNames.Length Then
                                        UserNeededColumnValues = String.Format("{0},", UserNeededColumnValues)
                                    End If
                                Next
                            End If

                            ' Assigned only inside both gates; otherwise the response keeps
                            ' whatever default the property has.
                            .UserNeededColumnValues = UserNeededColumnValues
                        End If
                    End If
                End If
            End With

            ' 11-07-14 Added additional geocode diagnostics logging
            ' US address contained attributes that were not recognized / handled during geocoding.  Log warning to help troubleshoot these scenarios.
            If Response IsNot Nothing AndAlso String.IsNullOrEmpty(Response.Status) AndAlso String.IsNullOrEmpty(Response.StatusCode) AndAlso Not String.IsNullOrEmpty(Response.StatusDescription) Then
                ' Logs a warning when Status and StatusCode are both empty but a StatusDescription
                ' came back. The warning text lists the description, then AddressLine1,
                ' AddressLine2, City, StateProvince, PostalCode and Country, each on its own line.
                DiagnosticsServices.DiagnosticsLogging.Warn(DiagnosticsEventCategory.Diagnostics, String.Format("GeocodeUSAddress has returned the StatusDescription: {0} for Address: {1}{2}{3}{4}{5}{6}{7}{8}{9}{10}{11}{12}.", Response.StatusDescription, Environment.NewLine, Response.AddressLine1, Environment.NewLine, Response.AddressLine2, Environment.NewLine, Response.City, Environment.NewLine, Response.StateProvince, Environment.NewLine, Response.PostalCode, Environment.NewLine, Response.Country))
            End If

            Return Response
        Else
            Return Nothing
        End If
    End Function
End Class
