' Handles a duplicate-matching request synchronously. The request's fields become a one-row table
' in a g1client message, and that message goes to the service named in the request's own setup
' info. The rows the service marks as duplicates are copied back into a DuplicateMatchingResponse.
' ProcessSync runs Setup, Connect, CreateCDQPMessage, ProcessCQDPMessage and
' GetMilerelMessageResponse in that order, and its Finally clears the connected flag whatever
' happens. Some field names differ between what is sent and what is read back, so the request and
' response mappings must change together.
Imports CALNENIX.Diagnostics
Imports CALNENIX.Messaging

Imports G1 = g1client
Imports MSG = CALNENIX.Server.CDQP.Messages.DuplicateMatching

Public Class DuplicateMatchingRequestConsumer
    Inherits CDQPBase
    Implements ISynchronousMessageProcessor

    ''' <summary>
    ''' DuplicateMatching_SetupStrategy registers this consumer under the DuplicateMatchingRequest
    ''' type name, so DirectCast expects that type and throws InvalidCastException for any other.
    ''' </summary>
    Public Function ProcessSync(ByVal message As IMessage) As IMessage Implements ISynchronousMessageProcessor.ProcessSync
        Dim DuplicateMatchingRequest As MSG.DuplicateMatchingRequest = DirectCast(message, MSG.DuplicateMatchingRequest)

        ' Setup runs before the Try so that Connection holds this request's settings before
        ' ProcessCQDPMessage reads them.
        Setup(DuplicateMatchingRequest.CDQPSetupInfo)


        Try

            Connect()

            Dim cdqpRequest As G1.Message = CreateCDQPMessage(DuplicateMatchingRequest)

            ' The service name comes from the request's setup info rather than from Constants, so
            ' each request can target its own dedup service.
            Dim CDQPResponse As G1.Message = ProcessCQDPMessage(DuplicateMatchingRequest.CDQPSetupInfo.DedupCDQPServiceName, cdqpRequest)

            ProcessSync = GetMilerelMessageResponse(CDQPResponse.GetDataTable())
        Finally
            Me.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Adds an option only when its value is non-empty, so blank settings are not sent at all.
    ''' </summary>
    Private Sub SetCDQPOptions(ByRef Request As G1.Message, RequestOption As String, RequestOptionValue As String)
        If Not String.IsNullOrEmpty(RequestOptionValue) Then
            Request.PutOption(RequestOption, RequestOptionValue)
        End If
    End Sub

    ''' <summary>
    ''' Builds a message whose table has one string column per request field and exactly one row
    ''' holding this record; the column names here are what the service receives.
    ''' </summary>
    Private Function CreateCDQPMessage(message As MSG.DuplicateMatchingRequest) As G1.Message
        Dim Request As New G1.Message()

        Dim table As DataTable = Request.GetDataTable()

        table.Columns.Add(New DataColumn("MasterCustomerId", GetType(String)))
        table.Columns.Add(New DataColumn("SubCustomerId", GetType(String)))
        table.Columns.Add(New DataColumn("AddressLine1", GetType(String)))
        table.Columns.Add(New DataColumn("AddressLine2", GetType(String)))
        table.Columns.Add(New DataColumn("AddressLine3", GetType(String)))
        table.Columns.Add(New DataColumn("AddressLine4", GetType(String)))
        table.Columns.Add(New DataColumn("City", GetType(String)))
        table.Columns.Add(New DataColumn("State", GetType(String)))
        table.Columns.Add(New DataColumn("PostalCode", GetType(String)))
        table.Columns.Add(New DataColumn("Country", GetType(String)))
        table.Columns.Add(New DataColumn("FirmName", GetType(String)))
        table.Columns.Add(New DataColumn("EmailAddress", GetType(String)))
        table.Columns.Add(New DataColumn("JobTitle", GetType(String)))
        table.Columns.Add(New DataColumn("PersonalLine", GetType(String)))
        table.Columns.Add(New DataColumn("MailStop", GetType(String)))
        table.Columns.Add(New DataColumn("NamePrefix", GetType(String)))
        table.Columns.Add(New DataColumn("FirstName", GetType(String)))
        table.Columns.Add(New DataColumn("MiddleName", GetType(String)))
        table.Columns.Add(New DataColumn("LastName", GetType(String)))
        table.Columns.Add(New DataColumn("NameSuffix", GetType(String)))
        table.Columns.Add(New DataColumn("RecordType", GetType(String)))
        table.Columns.Add(New DataColumn("Option1", GetType(String)))
        table.Columns.Add(New DataColumn("Option2", GetType(String)))
        table.Columns.Add(New DataColumn("Option3", GetType(String)))
        table.Columns.Add(New DataColumn("Option4", GetType(String)))
        table.Columns.Add(New DataColumn("Option5", GetType(String)))

        Dim dr As DataRow = table.NewRow()

        With message
            dr("MasterCustomerId") = .MasterCustomerId
            dr("SubCustomerId") = .SubCustomerId
            dr("AddressLine1") = .AddressLine1
            dr("AddressLine2") = .AddressLine2
            dr("AddressLine3") = .AddressLine3
            dr("AddressLine4") = .AddressLine4
            dr("City") = .City
            dr("State") = .State
            dr("PostalCode") = .PostalCode
            dr("Country") = .Country
            dr("FirmName") = .FirmName
            dr("EmailAddress") = .EmailAddress
            dr("JobTitle") = .JobTitle
            dr("PersonalLine") = .PersonalLine
            dr("MailStop") = .MailStop
            dr("NamePrefix") = .NamePrefix
            dr("FirstName") = .FirstName
            dr("MiddleName") = .MiddleName
            dr("LastName") = .LastName
            dr("NameSuffix") = .NameSuffix
            dr("RecordType") = .RecordType
            dr("Option1") = .Option1
            dr("Option2") = .Option2
            dr("Option3") = .Option3
            dr("Option4") = .Option4
            dr("Option5") = .Option5
        End With

        table.Rows.Add(dr)

        Return Request
    End Function

    ''' <summary>
    ''' Returns an empty string when the reply lacks the column or holds DBNull, so a missing value
    ''' never reaches the record as Nothing.
    ''' </summary>
    Private Function GetCDQPResponse(dr As DataRow, columnName As String) As String
        Dim response As String = String.Empty

        If dr.Table.Columns.Contains(columnName) AndAlso dr(columnName) IsNot DBNull.Value Then
            response = dr(columnName)
        End If

        Return response
    End Function

    Private Function GetMilerelMessageResponse(ResponseDataTable As DataTable) As Messages.DuplicateMatchingResponse
        Dim response As New Messages.DuplicateMatchingResponse()
        ' Only rows whose MatchRecordType equals 'Duplicate' become records, and DataTable.Select
        ' throws if the reply has no MatchRecordType column. An empty selection yields a response
        ' with nothing added to DuplicateRecords.
        Dim recordRows() As DataRow = ResponseDataTable.Select("MatchRecordType = 'Duplicate'")

        For Each dr As DataRow In recordRows
            Dim record As New Messages.DuplicateRecord()

            With record
                .MasterCustomerId = GetCDQPResponse(dr, "MasterCustomerId")
                .SubCustomerId = GetCDQPResponse(dr, "SubCustomerId")

                .AddressLine1 = GetCDQPResponse(dr, "AddressLine1")
                .AddressLine2 = GetCDQPResponse(dr, "AddressLine2")
                .AddressLine3 = GetCDQPResponse(dr, "AddressLine3")
                .AddressLine4 = GetCDQPResponse(dr, "AddressLine4")

                .City = GetCDQPResponse(dr, "City")
                ' Several reply columns have different names from the request columns: State is
                ' read from StateProvince, NamePrefix from TitleOfRespect, NameSuffix from
                ' MaturitySuffix, and the options from upper-case OPTION1 to OPTION5.
                .State = GetCDQPResponse(dr, "StateProvince")
                .PostalCode = GetCDQPResponse(dr, "PostalCode")
                .Country = GetCDQPResponse(dr, "Country")
                .FirmName = GetCDQPResponse(dr, "FirmName")
                .EmailAddress = GetCDQPResponse(dr, "EmailAddress")
                .JobTitle = GetCDQPResponse(dr, "JobTitle")
                .PersonalLine = GetCDQPResponse(dr, "PersonalLine")
                .MailStop = GetCDQPResponse(dr, "MailStop")
                .NamePrefix = GetCDQPResponse(dr, "TitleOfRespect")
                .FirstName = GetCDQPResponse(dr, "FirstName")
                .MiddleName = GetCDQPResponse(dr, "MiddleName")
                .LastName = GetCDQPResponse(dr, "LastName")
                .NameSuffix = GetCDQPResponse(dr, "MaturitySuffix")
                .RecordType = GetCDQPResponse(dr, "RecordType")
                .Option1 = GetCDQPResponse(dr, "OPTION1")
                .Option2 = GetCDQPResponse(dr, "OPTION2")
                .Option3 = GetCDQPResponse(dr, "OPTION3")
                .Option4 = GetCDQPResponse(dr, "OPTION4")
                .Option5 = GetCDQPResponse(dr, "OPTION5")
                ' MatchScore and MatchRecordType exist only in the reply and are kept as strings.
                .MatchScore = GetCDQPResponse(dr, "MatchScore")
                .MatchRecordType = GetCDQPResponse(dr, "MatchRecordType")
            End With

            response.DuplicateRecords.Add(record)
        Next

        Return response
    End Function

End Class
