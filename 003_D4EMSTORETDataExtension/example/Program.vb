Imports System.Web.Services.Protocols
Imports D4EMSTORETDataExtension

Module Program
    ' Calls one operation, on the proxy that has it, with the arguments that follow its name, and
    ' prints the service's reply.
    Function Main(ByVal args() As String) As Integer
        ' Each proxy is tried in turn; the first one whose type has a public method with this name
        ' and one parameter per remaining argument is called. The arguments are passed as strings,
        ' and any failure, such as a SOAP fault, prints its message and returns 1.
        If args.Length > 0 Then
            Dim proxies() As SoapHttpClientProtocol = {New StationCatalogService.StationCatalogService(), New WatershedSummaryService.WatershedSummaryService()}
            For Each proxy As SoapHttpClientProtocol In proxies
                Dim method = proxy.GetType().GetMethod(args(0))
                If method IsNot Nothing AndAlso method.GetParameters().Length = args.Length - 1 Then
                    Try
                        Console.WriteLine(CallByName(proxy, args(0), CallType.Method, args.Skip(1).ToArray()))
                        Return 0
                    Catch ex As Exception
                        Console.Error.WriteLine(ex.Message)
                        Return 1
                    End Try
                End If
            Next
        End If
        ' Reached when no arguments are given or no proxy has a matching method.
        Console.Error.WriteLine("usage: example.exe operation argument...")
        Return 1
    End Function
End Module
