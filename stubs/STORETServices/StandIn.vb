' Stand-in for the station catalog and watershed summary SOAP services, which can't be reached
' here. It serves both on localhost over HttpListener and answers each operation from the
' sample results in results.txt; it is not the real service.
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Xml.Linq

Public Module StandIn
    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    ' The columns of a line of results.txt.
    Private ReadOnly Columns() As String = {"OrganizationId", "StationId", "HydrologicUnitCode", "CharType", "Characteristic", "ResultCount"}

    ' Each operation: its service's path, its parameters (each filters the column of its name) and
    ' the columns it groups by.
    Private ReadOnly Operations As New Dictionary(Of String, String()) From {
        {"getWatershedStationCharTypeSummary", {"StationCatalogService", "HydrologicUnitCode", "OrganizationId StationId CharType"}},
        {"getWatershedOrgStationCharTypeSummary", {"StationCatalogService", "HydrologicUnitCode OrganizationId", "OrganizationId StationId CharType"}},
        {"getStationCharacteristicSummary", {"StationCatalogService", "CharType StationId OrganizationId", "Characteristic"}},
        {"getStationCharTypeSummaryUsingXMLInput", {"StationCatalogService", "StationIdentifiersInputXML", "OrganizationId StationId CharType"}},
        {"getStationCharTypeSummaryUsingStringInput", {"StationCatalogService", "StationIdentifiersInputString", "OrganizationId StationId CharType"}},
        {"getOrganizationSummary", {"WatershedSummaryService", "HydrologicUnitCode", "OrganizationId"}},
        {"getOrganizationCharTypeSummary", {"WatershedSummaryService", "HydrologicUnitCode", "OrganizationId CharType"}},
        {"getOrganizationCharTypeCharacteristicSummary", {"WatershedSummaryService", "CharType OrganizationId HydrologicUnitCode", "Characteristic"}},
        {"getCharacteristicSummary", {"WatershedSummaryService", "HydrologicUnitCode", "CharType Characteristic"}},
        {"getCharTypeSummary", {"WatershedSummaryService", "HydrologicUnitCode", "CharType"}},
        {"getCharTypeCharacteristicSummary", {"WatershedSummaryService", "CharType HydrologicUnitCode", "Characteristic"}}}

    Private ReadOnly Namespaces As New Dictionary(Of String, String) From {
        {"StationCatalogService", "http://stationcatalogservice.storet.epa.gov/"},
        {"WatershedSummaryService", "http://watershedsummary.storet.epa.gov/"}}

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 8088)
        Start(port)
        Console.WriteLine("Stand-in services on http://localhost:" & port & "/StationCatalogService and /WatershedSummaryService")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Starts serving on the port and returns at once; stopping the listener ends the service.
    ''' </summary>
    Public Function Start(ByVal port As Integer) As HttpListener
        Dim rows As List(Of String()) = ReadResults(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "results.txt"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://localhost:" & port & "/")
        listener.Start()
        Dim serving As New Thread(Sub()
                                      While listener.IsListening
                                          Dim context As HttpListenerContext
                                          Try
                                              context = listener.GetContext()
                                          Catch ex As Exception
                                              Exit While
                                          End Try
                                          Reply(context, rows)
                                      End While
                                  End Sub)
        serving.IsBackground = True
        serving.Start()
        Return listener
    End Function

    Private Function ReadResults(ByVal fileName As String) As List(Of String())
        Return File.ReadAllLines(fileName).Where(Function(line) line.Trim() <> "" AndAlso Not line.StartsWith("#")).Select(Function(line) line.Split(","c).Select(Function(value) value.Trim()).ToArray()).ToList()
    End Function

    Private Sub Reply(ByVal context As HttpListenerContext, ByVal rows As List(Of String()))
        Dim body As XElement
        Try
            Dim request As XElement = XElement.Load(context.Request.InputStream).Element(Soap + "Body").Elements().First()
            Dim operation As String = request.Name.LocalName
            Dim service As String = context.Request.Url.AbsolutePath.Trim("/"c)
            If Not Operations.ContainsKey(operation) OrElse Operations(operation)(0) <> service Then
                Throw New ArgumentException("Unknown operation " & operation & " at /" & service)
            End If
            Dim ns As XNamespace = Namespaces(service)
            body = New XElement(ns + (operation & "Response"), New XAttribute(XNamespace.Xmlns + "ns", ns),
                                New XElement("return", Answer(operation, request, rows).ToString(SaveOptions.DisableFormatting)))
            context.Response.StatusCode = 200
        Catch ex As Exception
            body = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Client"), New XElement("faultstring", ex.Message), New XElement("detail"))
            context.Response.StatusCode = 500
        End Try
        Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", body))
        Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(envelope.ToString(SaveOptions.DisableFormatting))
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    ''' <summary>
    ''' Keeps the rows that match every parameter, then gives one Group element per distinct value
    ''' of the grouping columns, with its result count and, where the operation does not name a
    ''' station, its station count.
    ''' </summary>
    Private Function Answer(ByVal operation As String, ByVal request As XElement, ByVal rows As List(Of String())) As XElement
        Dim selected As IEnumerable(Of String()) = rows
        For Each parameter As String In Operations(operation)(1).Split(" "c)
            Dim value As String = If(request.Elements().FirstOrDefault(Function(e) e.Name.LocalName = parameter)?.Value, "")
            If parameter.StartsWith("StationIdentifiers") Then
                Dim stations As HashSet(Of String) = ReadStations(parameter, value)
                selected = selected.Where(Function(row) stations.Contains(row(0) & ":" & row(1)))
            Else
                Dim column As Integer = Array.IndexOf(Columns, parameter)
                selected = selected.Where(Function(row) row(column) = value.Trim())
            End If
        Next
        Dim groupBy() As Integer = Operations(operation)(2).Split(" "c).Select(Function(name) Array.IndexOf(Columns, name)).ToArray()
        Dim summary As New XElement("Summary", New XAttribute("Operation", operation))
        For Each group In selected.GroupBy(Function(row) String.Join(vbTab, groupBy.Select(Function(i) row(i))))
            Dim element As New XElement("Group", groupBy.Select(Function(i) New XAttribute(Columns(i), group.First()(i))))
            element.Add(New XAttribute("ResultCount", group.Sum(Function(row) Long.Parse(row(5)))))
            If Not String.Join(" ", Operations(operation)).Contains("StationId") Then
                element.Add(New XAttribute("StationCount", group.Select(Function(row) row(0) & ":" & row(1)).Distinct().Count()))
            End If
            summary.Add(element)
        Next
        Return summary
    End Function

    ''' <summary>
    ''' The stations of the input as "organizationId:stationId": from XML, Station elements with
    ''' OrganizationId and StationId attributes; from a string, pairs separated by commas.
    ''' </summary>
    Private Function ReadStations(ByVal parameter As String, ByVal value As String) As HashSet(Of String)
        Dim stations As New HashSet(Of String)
        If parameter.EndsWith("XML") Then
            For Each station As XElement In XElement.Parse(value).Descendants("Station")
                stations.Add(station.@OrganizationId & ":" & station.@StationId)
            Next
        Else
            For Each pair As String In value.Split(","c)
                Dim parts() As String = pair.Trim().Split(":"c)
                If parts.Length <> 2 Then Throw New FormatException("Station pair without its colon: " & pair.Trim())
                stations.Add(parts(0).Trim() & ":" & parts(1).Trim())
            Next
        End If
        Return stations
    End Function
End Module
