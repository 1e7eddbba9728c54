Imports CALNENIX.Messaging
Imports CALNENIX.Messaging.Dispatching
Imports CALNENIX.Server.CDQP
Imports CALNENIX.Server.CDQP.Messages
Imports CALNENIX.Server.CDQP.Messages.DuplicateMatching
Imports CALNENIX.Server.CDQP.Messages.GeoCoding
Imports CALNENIX.Server.CDQP.Messages.UniversalAddress
Imports CALNENIX.Server.Performance.Monitoring
Imports CALNENIX.ThirdPartyInterfaces.CDQP

' The CDQP server plug-in (002) as CDQPServerHost joins it: its setup strategies register the
' consumers, the dispatcher hands each request over; the data-quality server is the g1client stand-in
' answering from cdqp-tables.xml.
Public Class CDQPTests

    ''' <summary>
    ''' xUnit builds a new instance per test, so the host setup runs before every test. It registers
    ''' the consumers that the dispatcher hands requests to.
    ''' </summary>
    Public Sub New()
        CDQPServerHost.Program.SetUp()
    End Sub

    Private Shared Function Setup(Optional casing As String = Nothing) As CDQPSetup
        Return New CDQPSetup With {.Host = "localhost", .Port = "4660", .OutputCasing = casing}
    End Function

    ''' <summary>
    ''' Each request goes through the shared dispatcher instance that the host setup filled.
    ''' </summary>
    Private Shared Function Send(request As IMessage) As IMessage
        Return DictionaryBasedMessageDispatchingStrategy.Instance.Dispatch(request)
    End Function

    Private Shared Function Validate(country As String, city As String, postalCode As String) As ValidateAddressResponse
        Return Send(New ValidateAddressRequest With {.CDQPSetupInfo = Setup(), .AddressLine1 = "1 Main St", .City = city, .PostalCode = postalCode, .Country = country})
    End Function

    <Fact>
    Public Sub ValidateAddress_CorrectsFromTheTable_SplitsTheZip_AndCounts()
        Dim counters As New AddressValidationPerformanceMonitors()
        ' These are the raw counter values before the call; the test expects each to rise by
        ' exactly one.
        Dim calls = counters.AddressValidationsPerSecond.RawValue, timed = counters.AverageAddressValidationsTimeBase.RawValue

        Dim r As ValidateAddressResponse = Send(New ValidateAddressRequest With {.CDQPSetupInfo = Setup("U"), .AddressLine1 = "123  main st", .City = "Mpls", .State = "MN", .PostalCode = "554011234", .Country = "USA"})

        Assert.Equal(("", "123 MAIN ST", "MINNEAPOLIS", "55401-1234"), (r.Status, r.AddressLine1, r.City, r.PostalCode))
        Assert.Equal(("55401", "1234", "HENNEPIN", "053"), (r.PostalCodeBase, r.PostalCodeAddOn, r.USA_County, r.USA_FIPSCountyNumber))
        Assert.Equal(calls + 1, counters.AddressValidationsPerSecond.RawValue)
        Assert.Equal(timed + 1, counters.AverageAddressValidationsTimeBase.RawValue)
    End Sub

    <Fact>
    Public Sub OutputCasingY_AnswersInLowerCase()
        Dim r As ValidateAddressResponse = Send(New ValidateAddressRequest With {.CDQPSetupInfo = Setup("Y"), .AddressLine1 = "123  Main St", .City = "Mpls", .State = "MN", .PostalCode = "55401", .Country = "USA"})

        Assert.Equal(("123 main st", "minneapolis", "hennepin"), (r.AddressLine1, r.City, r.USA_County))
    End Sub

    <Fact>
    Public Sub GeoCode_GivesThePlacesCoordinates()
        ' The coordinates are those of the Places row found for postal code 98101.
        Dim r As GeoCodeAddressResponse = Send(New GeoCodeAddressRequest With {.CDQPSetupInfo = Setup(), .AddressLine1 = "500 Pine St", .City = "Seattle", .State = "WA", .PostalCode = "98101"})

        Assert.Equal((47.6101D, -122.3344D), (r.Latitude, r.Longitude))
    End Sub

    <Fact>
    Public Sub DuplicateMatching_KeepsTheCandidatesThatMatch()
        Dim request As New DuplicateMatchingRequest With {.CDQPSetupInfo = Setup(), .RecordType = "I", .FirstName = "John", .LastName = "Smith",
            .AddressLine1 = "123 Main St.", .PostalCode = "55401", .EmailAddress = "jsmith@example.com"}
        ' This service name picks a Match service, whose candidate table and threshold come from
        ' the Services table.
        request.CDQPSetupInfo.DedupCDQPServiceName = "DedupIndividual"

        Dim r As DuplicateMatchingResponse = Send(request)

        Assert.Equal({"000101:100", "000102:80"}, r.DuplicateRecords.Select(Function(d) d.MasterCustomerId & ":" & d.MatchScore))
        Dim first = r.DuplicateRecords(0)
        Assert.Equal(("MN", "Mr.", "Jr.", "Member"), (first.State, first.NamePrefix, first.NameSuffix, first.Option1))
    End Sub

    <Fact>
    Public Sub UserDefinedValidation_TakesServiceDatabaseAndColumnsFromTheRequest()
        Dim request As New UserDefinedAddressValidationRequest With {.CDQPSetupInfo = Setup(), .City = "Chicago", .State = "IL", .Country = "USA",
            .UserDefinedAddressValidatorServiceName = "ValidateAddressZipInfo", .UserDefinedAddressValidatorDBName = "ZIPINFO", .UserNeedColumnNames = "AreaCode,TimeZone"}
        request.CDQPSetupInfo.OutputRecordType = "A P"

        Dim r As UserDefinedAddressValidationResponse = Send(request)

        ' The requested columns come back joined by a comma, in the order they were asked for.
        Assert.Equal(("60601", 41.8858D, "312,Central"), (r.PostalCode, r.Latitude, r.UserNeededColumnValues))
    End Sub

    <Fact>
    Public Sub OnlyUsaAndCanadaGetThePostalData()
        Assert.Equal("K1P 1J1", Validate("CAN", "Ottawa", "K1P 1J1").PostalCodeBase)
        Dim london = Validate("GBR", "London", "SW1A 1AA")
        ' Status "" means a place was found for London, yet no postal base is expected.
        Assert.Equal(("", "London", ""), (london.Status, london.City, london.PostalCodeBase))
    End Sub

    <Fact>
    Public Sub AStatusLeavesTheCountryFieldsAndCoordinatesUnset()
        Dim r = Validate("USA", "Faraway", "58999")
        Assert.Equal(("F", "AddressNotFound"), (r.Status, r.StatusCode))
        Assert.Null(r.USA_County)
        Assert.Null(r.PostalBarCode)
        Dim g As GeoCodeAddressResponse = Send(New GeoCodeAddressRequest With {.CDQPSetupInfo = Setup(), .City = "Duluth", .State = "MN", .PostalCode = "55802"})
        ' A geocode that ends with a status is expected to leave the latitude at 0.
        Assert.Equal(("F", 0D), (g.Status, g.Latitude))
    End Sub

    ''' <summary>
    ''' Replaces the server call with an empty message, whose table has no columns and no rows.
    ''' </summary>
    Private Class ServerWithoutRows
        Inherits ValidateAddressRequestConsumer
        Public Overrides Function ProcessCQDPMessage(ServiceName As String, Request As g1client.Message) As g1client.Message
            Return New g1client.Message()
        End Function
    End Class

    <Fact>
    Public Sub NoRowsFromTheServerGiveNothing()
        ' A reply with no rows is expected to give Nothing rather than an empty response.
        Assert.Null(New ServerWithoutRows().ProcessSync(New ValidateAddressRequest With {.CDQPSetupInfo = Setup(), .Country = "USA"}))
    End Sub

    <Fact>
    Public Sub AServerFailureGivesNothing()
        Dim unknownService As New CDQPBase()
        unknownService.Setup(Setup())
        Assert.Null(unknownService.ProcessCQDPMessage("NoSuchService", New g1client.Message()))
        Dim noPort As New CDQPBase()
        ' Without a port, Integer.TryParse fails, so Connect throws before any address lookup.
        noPort.Setup(New CDQPSetup With {.Host = "localhost"})
        Assert.Null(noPort.ProcessCQDPMessage(Constants.Service_ValidationAddress, New g1client.Message()))
        Assert.Null(New CDQPBase().ProcessCQDPMessage(Constants.Service_ValidationAddress, New g1client.Message()))
    End Sub

End Class
