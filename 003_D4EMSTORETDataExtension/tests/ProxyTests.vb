Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Web.Services.Protocols
Imports D4EMSTORETDataExtension.StationCatalogService
Imports D4EMSTORETDataExtension.WatershedSummaryService
Imports STORETServices
Imports Xunit

' Starts the stand-in services on a free port for the tests of this class.
Public Class StandInServices
    Implements IDisposable

    Public ReadOnly Listener As HttpListener
    Public ReadOnly Address As String

    Public Sub New()
        ' Port 0 makes the system choose a free port; it is read and released so the listener can
        ' take it.
        Dim port As Integer = FreePort()
        Listener = StandIn.Start(port)
        Address = "http://localhost:" & port & "/"
    End Sub

    Public Shared Function FreePort() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        ' Assigning to the function name sets its result, which the probe's Stop leaves unchanged.
        FreePort = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub
End Class

''' <summary>
''' xUnit makes one StandInServices for all tests of this class, passes it to the constructor and
''' disposes it after the last test.
''' </summary>
Public Class ProxyTests
    Implements IClassFixture(Of StandInServices)

    Private ReadOnly services As StandInServices

    Public Sub New(ByVal services As StandInServices)
        Me.services = services
    End Sub

    Private Function Catalog() As StationCatalogService
        Return New StationCatalogService() With {.Url = services.Address & "StationCatalogService"}
    End Function

    Private Function Watershed() As WatershedSummaryService
        Return New WatershedSummaryService() With {.Url = services.Address & "WatershedSummaryService"}
    End Function

    <Theory>
    <InlineData("getWatershedStationCharTypeSummary", "02070010", "StationId=""1AACO006.10"" CharType=""Nutrient"" ResultCount=""44""")>
    <InlineData("getWatershedOrgStationCharTypeSummary", "02070010|MDE_EASP", "StationId=""PXT0972"" CharType=""Metals"" ResultCount=""8"" /></Summary>")>
    <InlineData("getStationCharacteristicSummary", "Nutrient|1AACO006.10|21VASWCB", "<Group Characteristic=""Phosphorus"" ResultCount=""24"" /><Group Characteristic=""Nitrate"" ResultCount=""20"" /></Summary>")>
    <InlineData("getStationCharTypeSummaryUsingXMLInput", "<Stations><Station OrganizationId=""MDE_EASP"" StationId=""ANA0082"" /></Stations>", "<Group OrganizationId=""MDE_EASP"" StationId=""ANA0082"" CharType=""Nutrient"" ResultCount=""10"" /></Summary>")>
    <InlineData("getStationCharTypeSummaryUsingStringInput", "21VASWCB:1AACO014.57, MDE_EASP:ANA0082", "StationId=""1AACO014.57"" CharType=""Physical"" ResultCount=""15""")>
    <InlineData("getOrganizationSummary", "02070010", "<Group OrganizationId=""21VASWCB"" ResultCount=""107"" StationCount=""2"" />")>
    <InlineData("getOrganizationCharTypeSummary", "02070010", "<Group OrganizationId=""MDE_EASP"" CharType=""Nutrient"" ResultCount=""30"" StationCount=""1"" />")>
    <InlineData("getOrganizationCharTypeCharacteristicSummary", "Nutrient|21VASWCB|02070010", "<Group Characteristic=""Phosphorus"" ResultCount=""36"" StationCount=""2"" /><Group Characteristic=""Nitrate"" ResultCount=""20"" StationCount=""1"" /></Summary>")>
    <InlineData("getCharacteristicSummary", "02070010", "<Group CharType=""Nutrient"" Characteristic=""Phosphorus"" ResultCount=""66"" StationCount=""3"" />")>
    <InlineData("getCharTypeSummary", "02070010", "<Group CharType=""Nutrient"" ResultCount=""86"" StationCount=""3"" /><Group CharType=""Physical"" ResultCount=""51"" StationCount=""2"" /><Group CharType=""Metals"" ResultCount=""8"" StationCount=""1"" /></Summary>")>
    <InlineData("getCharTypeCharacteristicSummary", "Physical|02070010", "<Group Characteristic=""Temperature water"" ResultCount=""36"" StationCount=""1"" /><Group Characteristic=""pH"" ResultCount=""15"" StationCount=""1"" /></Summary>")>
    Public Sub EachOperationAnswersFromTheSampleResults(ByVal operation As String, ByVal arguments As String, ByVal expected As String)
        ' The operation goes to Catalog if StationCatalogService has it, otherwise to Watershed;
        ' CObj gives both branches the common type Object.
        Dim proxy As Object = If(GetType(StationCatalogService).GetMethod(operation) Is Nothing, CObj(Watershed()), Catalog())
        ' The arguments are split on "|" into the proxy's parameters in order, so
        ' "Nutrient|1AACO006.10|21VASWCB" passes three strings and the XML input stays one.
        Dim answer As String = CallByName(proxy, operation, CallType.Method, arguments.Split("|"c))
        Assert.StartsWith("<Summary Operation=""" & operation & """>", answer)
        Assert.Contains(expected, answer)
    End Sub

    <Fact>
    Public Sub AsyncCallDeliversTheResultThroughItsCompletedEvent()
        Dim proxy As WatershedSummaryService = Watershed()
        Dim done As New ManualResetEventSlim()
        Dim args As getCharTypeSummaryCompletedEventArgs = Nothing
        ' The handler keeps the event arguments and signals, so the test can wait with a 10-second
        ' limit and not hang on a lost reply.
        AddHandler proxy.getCharTypeSummaryCompleted, Sub(sender, e)
                                                          args = e
                                                          done.Set()
                                                      End Sub
        ' "state" is the userState and comes back as UserState; the reply holds one group for this
        ' unit code.
        proxy.getCharTypeSummaryAsync("02070005", "state")
        Assert.True(done.Wait(10000))
        Assert.Null(args.Error)
        Assert.Equal("state", args.UserState)
        Assert.Equal("<Summary Operation=""getCharTypeSummary""><Group CharType=""Physical"" ResultCount=""7"" StationCount=""1"" /></Summary>", args.Result)
    End Sub

    <Fact>
    Public Sub CancelAsyncReportsCancelled()
        ' A listener that takes the connection and never answers keeps the call pending.
        Dim silent As New TcpListener(IPAddress.Loopback, 0)
        silent.Start()
        Try
            Dim proxy As New StationCatalogService() With {.Url = "http://localhost:" & CType(silent.LocalEndpoint, IPEndPoint).Port & "/StationCatalogService"}
            Dim done As New ManualResetEventSlim()
            Dim args As getStationCharTypeSummaryUsingStringInputCompletedEventArgs = Nothing
            AddHandler proxy.getStationCharTypeSummaryUsingStringInputCompleted, Sub(sender, e)
                                                                                     args = e
                                                                                     done.Set()
                                                                                 End Sub
            Dim token As New Object()
            ' The token is the userState, which CancelAsync uses to find the pending call to
            ' cancel.
            proxy.getStationCharTypeSummaryUsingStringInputAsync("MDE_EASP:ANA0082", token)
            proxy.CancelAsync(token)
            Assert.True(done.Wait(10000))
            Assert.True(args.Cancelled)
            ' The result of a cancelled call is not there, so reading Result throws
            ' InvalidOperationException.
            Assert.Throws(Of InvalidOperationException)(Function() args.Result)
        Finally
            ' Stopped in Finally so the port is released even when an assertion fails.
            silent.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub FaultsSurfaceAsSoapException()
        Assert.Throws(Of SoapException)(Function() Catalog().getStationCharTypeSummaryUsingXMLInput("<Stations><Station"))
        Assert.Contains("without its colon", Assert.Throws(Of SoapException)(Function() Catalog().getStationCharTypeSummaryUsingStringInput("MDE_EASP")).Message)
    End Sub

    <Fact>
    Public Sub DefaultCredentialsFollowALocalAddressUnlessACallerSetThem()
        Dim catalogProxy As New StationCatalogService()
        Dim watershedProxy As New WatershedSummaryService()
        Assert.True(catalogProxy.UseDefaultCredentials)
        Assert.True(watershedProxy.UseDefaultCredentials)
        ' The test expects the default of True to turn False on moving to localhost port 80 as
        ' well as to a remote host, so a localhost name alone does not keep it.
        catalogProxy.Url = "http://localhost:80/StationCatalogService"
        watershedProxy.Url = "http://example.org:8088/WatershedSummaryService"
        Assert.False(catalogProxy.UseDefaultCredentials)
        Assert.False(watershedProxy.UseDefaultCredentials)

        Dim pinned As New WatershedSummaryService()
        ' Set before Url, so it counts as the caller's choice and the later Url change must leave
        ' it True.
        pinned.UseDefaultCredentials = True
        pinned.Url = "http://example.org/WatershedSummaryService"
        Assert.True(pinned.UseDefaultCredentials)
    End Sub
End Class
