' Stand-in: the data-quality server behind g1client. It answers each request from the request's
' records and options and from the tables of the DataSet XML file that the setting
' "g1client.TableFile" names: Services (Name, Kind = Address or Match, Database, Threshold),
' Countries (Code, ISO2, Name), Places (Country, PostalCode, City, State, County, CountyFIPS,
' Latitude, Longitude), and each table that a service's Database names.
Imports System.Configuration
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace g1client.StandIn

    Friend Module Settings
        ''' <summary>The setting "g1client.TableFile" (cdqp-tables.xml when unset); a relative path starts at the program's folder.</summary>
        Friend ReadOnly Property TableFile As String
            Get
                Dim file As String = ConfigurationManager.AppSettings("g1client.TableFile")
                Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, If(String.IsNullOrEmpty(file), "cdqp-tables.xml", file))
            End Get
        End Property
    End Module

    Friend Class DataQualityServer

        Private ReadOnly _data As New DataSet()

        Friend Sub New(ByVal file As String)
            _data.ReadXml(file)
        End Sub

        Friend Function GetService(ByVal name As String) As Service
            Dim row As DataRow = _data.Tables("Services").Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) String.Equals(Text(r, "Name"), name, StringComparison.OrdinalIgnoreCase))
            If row Is Nothing Then Throw New InvalidOperationException(String.Format("The server has no service '{0}'.", name))
            Dim database As String = Text(row, "Database")
            If Text(row, "Kind") = "Match" Then
                Return New Service(Function(request) Match(request, _data.Tables(database), CInt(Text(row, "Threshold"))))
            End If
            Return New Service(Function(request) ToMessage(request.GetDataTable().Rows.Cast(Of DataRow)().Select(Function(r) Validate(r, request, database)).ToList()))
        End Function

        ''' <summary>
        ''' One address: the place is found by country and postal code, else by country, city and
        ''' state. OutputRecordType "A" returns the address, "P" the postal data (code split into base
        ''' and add-on, coordinates, US county); a record with no place gets Status "F".
        ''' </summary>
        Private Function Validate(ByVal input As DataRow, ByVal request As Message, ByVal database As String) As Dictionary(Of String, String)
            Dim output As New Dictionary(Of String, String)()
            Dim recordType As String = request.GetOption("OutputRecordType", "A")
            Dim casing As String = request.GetOption("OutputCasing", "M")
            Dim country As String = Text(input, "Country").ToUpperInvariant()
            If country = "" Then country = "USA"
            Dim city As String = Text(input, "City"), state As String = Text(input, "StateProvince")
            Dim postal As String = Text(input, "PostalCode").ToUpperInvariant()
            Dim base As String = postal, addOn As String = ""
            If country = "USA" Then
                Dim digits As String = Regex.Replace(postal, "[^0-9]", "")
                base = Left(digits, 5)
                addOn = If(digits.Length = 9, digits.Substring(5), "")
            End If

            Dim places = _data.Tables("Places").Rows.Cast(Of DataRow)().Where(Function(r) Text(r, "Country") = country)
            Dim place As DataRow = places.FirstOrDefault(Function(r) base <> "" AndAlso Text(r, "PostalCode") = base)
            Dim byPostal As Boolean = place IsNot Nothing
            If Not byPostal Then
                addOn = ""
                place = places.FirstOrDefault(Function(r) Same(Text(r, "City"), city) AndAlso Same(Text(r, "State"), state))
            End If

            If recordType.Contains("A") Then
                For Each column In {"AddressLine1", "AddressLine2", "AddressLine3", "AddressLine4", "FirmName"}
                    output(column) = Cased(Regex.Replace(Text(input, column), "\s+", " "), casing)
                Next
                output("City") = Cased(If(place Is Nothing, city, Text(place, "City")), casing)
                output("StateProvince") = If(place Is Nothing, state, Text(place, "State"))
                output("PostalCode") = If(place Is Nothing, postal, Text(place, "PostalCode") & If(addOn = "", "", "-" & addOn))
                output("Country") = CountryName(country, request.GetOption("OutputCountryFormat", ""))
            End If
            output("ProcessedBy") = country

            If place Is Nothing Then
                output("Status") = "F"
                output("Status.Code") = "AddressNotFound"
                output("Status.Description") = String.Format("No place with postal code '{0}' or city '{1}, {2}' in {3}.", postal, city, state, country)
                output("Confidence") = "0"
                Return output
            End If
            output("Status") = ""
            output("Confidence") = If(Not byPostal, "60", If(Same(Text(place, "City"), city), "100", "80"))
            If recordType.Contains("P") Then
                output("PostalCode.Base") = Text(place, "PostalCode")
                output("PostalCode.AddOn") = addOn
                output("Latitude") = Text(place, "Latitude")
                output("Longitude") = Text(place, "Longitude")
                If country = "USA" Then
                    output("USCountyName") = Cased(Text(place, "County"), casing)
                    output("USFIPSCountyNumber") = Text(place, "CountyFIPS")
                End If
            End If
            If country = "USA" AndAlso request.GetOption("PerformRDI", "Y") = "Y" Then
                output("RDI") = If(Text(input, "FirmName") = "", "R", "B")
            End If
            If database <> "" Then
                ' A service with a database adds that table's row for the place as "Database.Column".
                Dim extra As DataRow = _data.Tables(database).Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) Text(r, "PostalCode") = Text(place, "PostalCode"))
                If extra IsNot Nothing Then
                    For Each column As DataColumn In extra.Table.Columns
                        output(database & "." & column.ColumnName) = Text(extra, column.ColumnName)
                    Next
                End If
            End If
            Return output
        End Function

        ''' <summary>"E" English name, "U" English name in upper case, "I" two-letter code, else the code given.</summary>
        Private Function CountryName(ByVal code As String, ByVal format As String) As String
            Dim row As DataRow = _data.Tables("Countries").Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) Text(r, "Code") = code)
            If row Is Nothing Then Return code
            Select Case format.ToUpperInvariant()
                Case "E" : Return Text(row, "Name")
                Case "U" : Return Text(row, "Name").ToUpperInvariant()
                Case "I" : Return Text(row, "ISO2")
                Case Else : Return code
            End Select
        End Function

        ''' <summary>
        ''' Each request record comes back as "Suspect", followed by every candidate row of the same
        ''' record type: "Duplicate" when it scores at least the threshold, else "Unique".
        ''' </summary>
        Private Shared Function Match(ByVal request As Message, ByVal candidates As DataTable, ByVal threshold As Integer) As Message
            Dim records As New List(Of Dictionary(Of String, String))()
            For Each input As DataRow In request.GetDataTable().Rows
                records.Add(Record(input, 100, "Suspect"))
                For Each candidate As DataRow In candidates.Rows
                    If Key(candidate, "RecordType") = Key(input, "RecordType") Then
                        Dim points As Integer = Score(input, candidate)
                        records.Add(Record(candidate, points, If(points >= threshold, "Duplicate", "Unique")))
                    End If
                Next
            Next
            Return ToMessage(records)
        End Function

        ''' <summary>Out of 100: address 25, postal code (first 5) 15, e-mail 10, and firm name 50 for a company ("C"), else last name 30 and first name 20 (its initial 10).</summary>
        Private Shared Function Score(ByVal a As DataRow, ByVal b As DataRow) As Integer
            Dim points As Integer = 0
            If Same(Key(a, "AddressLine1"), Key(b, "AddressLine1")) Then points += 25
            If Same(Left(Key(a, "PostalCode"), 5), Left(Key(b, "PostalCode"), 5)) Then points += 15
            If Same(Key(a, "EmailAddress"), Key(b, "EmailAddress")) Then points += 10
            If Key(a, "RecordType") = "C" Then
                If Same(Key(a, "FirmName"), Key(b, "FirmName")) Then points += 50
            Else
                If Same(Key(a, "LastName"), Key(b, "LastName")) Then points += 30
                If Same(Key(a, "FirstName"), Key(b, "FirstName")) Then
                    points += 20
                ElseIf Same(Left(Key(a, "FirstName"), 1), Left(Key(b, "FirstName"), 1)) Then
                    points += 10
                End If
            End If
            Return points
        End Function

        ''' <summary>A record under the server's output names.</summary>
        Private Shared Function Record(ByVal row As DataRow, ByVal points As Integer, ByVal type As String) As Dictionary(Of String, String)
            Dim output As New Dictionary(Of String, String)()
            For Each column As DataColumn In row.Table.Columns
                Dim name As String = column.ColumnName
                Select Case name
                    Case "State" : name = "StateProvince"
                    Case "NamePrefix" : name = "TitleOfRespect"
                    Case "NameSuffix" : name = "MaturitySuffix"
                    Case Else : If name.StartsWith("Option") Then name = name.ToUpperInvariant()
                End Select
                output(name) = Text(row, column.ColumnName)
            Next
            output("MatchScore") = points.ToString()
            output("MatchRecordType") = type
            Return output
        End Function

        Private Shared Function ToMessage(ByVal records As IEnumerable(Of Dictionary(Of String, String))) As Message
            Dim response As New Message()
            Dim table As DataTable = response.GetDataTable()
            For Each name In records.SelectMany(Function(r) r.Keys).Distinct()
                table.Columns.Add(name, GetType(String)).DefaultValue = ""
            Next
            For Each values In records
                Dim row As DataRow = table.NewRow()
                For Each pair In values
                    row(pair.Key) = pair.Value
                Next
                table.Rows.Add(row)
            Next
            Return response
        End Function

        Private Shared Function Text(ByVal row As DataRow, ByVal column As String) As String
            If Not row.Table.Columns.Contains(column) OrElse row.IsNull(column) Then Return ""
            Return CStr(row(column)).Trim()
        End Function

        Private Shared Function Key(ByVal row As DataRow, ByVal column As String) As String
            Return Regex.Replace(Text(row, column).ToUpperInvariant(), "[^A-Z0-9]", "")
        End Function

        Private Shared Function Same(ByVal a As String, ByVal b As String) As Boolean
            Return a <> "" AndAlso String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function Cased(ByVal value As String, ByVal casing As String) As String
            Select Case casing.ToUpperInvariant()
                Case "U" : Return value.ToUpperInvariant()
                Case "Y" : Return value.ToLowerInvariant()
                Case Else : Return CultureInfo.InvariantCulture.TextInfo.ToTitleCase(value.ToLowerInvariant())
            End Select
        End Function

    End Class

End Namespace
