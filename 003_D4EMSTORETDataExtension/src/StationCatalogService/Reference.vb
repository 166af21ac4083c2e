' Wraps a SOAP web service that reports station and characteristic summaries, and exposes five
' remote operations that each take string arguments and return one string. Each operation can be
' called synchronously: it passes its operation name and an ordered argument array to Invoke and
' casts the first result element to String. Each can also be called asynchronously: a
' per-operation callback field is bound on first use, InvokeAsync runs the call, and on completion
' a private handler wraps the outcome in that operation's event-args class and raises its
' Completed event. The constructor takes the endpoint from application settings. The shadowed Url
' and UseDefaultCredentials properties share a flag that decides whether moving away from a local
' endpoint switches off default credentials.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace StationCatalogService
    
    ''' <summary>
    ''' Client proxy over SoapHttpClientProtocol, bound to one SOAP binding name and namespace. All
    ''' requests go to whatever Url holds when the call starts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="StationCatalogServicePortBinding", [Namespace]:="http://stationcatalogservice.storet.epa.gov/")>  _
    Public Class StationCatalogService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these five callback fields stays Nothing until its operation's first
        ''' asynchronous call. After that the same delegate is reused, so repeated calls don't
        ''' allocate a new one.
        ''' </summary>
        Private getWatershedStationCharTypeSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getWatershedOrgStationCharTypeSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getStationCharacteristicSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getStationCharTypeSummaryUsingXMLInputOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getStationCharTypeSummaryUsingStringInputOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials are treated as chosen on purpose: either the caller set
        ''' UseDefaultCredentials, or the constructor found a non-local endpoint. While it is False,
        ''' the Url setter may clear default credentials when the endpoint moves off localhost.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The order of steps matters here. When Url is assigned, the flag still holds its default
        ''' False and the base Url is still empty, so the setter's local-to-remote test cannot fire
        ''' during construction.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The endpoint comes only from the application's settings. Change that setting, or
            ' assign Url after construction, to point the proxy at another server.
            Me.Url = My.MySettings.Default.BASINS_D4EMSTORETDataExtension_StationCatalogService_StationCatalogService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint counts as explicit, so later Url changes never touch the
                ' credential setting on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that a change of endpoint can also adjust credentials. Code that
        ''' reaches the object through a SoapHttpClientProtocol reference calls the base property
        ''' and skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three conditions hold: the current
                ' endpoint is local, the credentials were turned on automatically, and the new
                ' endpoint is not local. For example, going from localhost port 8080 to a remote
                ' host with the flag False sets UseDefaultCredentials to False. Writing through
                ' MyBase leaves the flag unchanged.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment, True or False, marks the setting as
        ''' explicit. From then on Url changes leave credentials as the caller set them.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised from the matching private handler after an asynchronous
        ''' call ends. If nothing is subscribed, the outcome is dropped.
        ''' </summary>
        Public Event getWatershedStationCharTypeSummaryCompleted As getWatershedStationCharTypeSummaryCompletedEventHandler
        
        Public Event getWatershedOrgStationCharTypeSummaryCompleted As getWatershedOrgStationCharTypeSummaryCompletedEventHandler
        
        Public Event getStationCharacteristicSummaryCompleted As getStationCharacteristicSummaryCompletedEventHandler
        
        Public Event getStationCharTypeSummaryUsingXMLInputCompleted As getStationCharTypeSummaryUsingXMLInputCompletedEventHandler
        
        Public Event getStationCharTypeSummaryUsingStringInputCompleted As getStationCharTypeSummaryUsingStringInputCompletedEventHandler
        
        ''' <summary>
        ''' Blocking call. The order of the argument array must match the operation's SOAP
        ''' parameters. The return value is element 0 of the results. Transport errors and SOAP
        ''' faults from Invoke reach the caller as exceptions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://stationcatalogservice.storet.epa.gov/", ResponseNamespace:="http://stationcatalogservice.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getWatershedStationCharTypeSummary(ByVal HydrologicUnitCode As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("getWatershedStationCharTypeSummary", New Object() {HydrologicUnitCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same as the overload below, with no user state to tell concurrent calls apart or to
        ''' cancel them.
        ''' </summary>
        Public Overloads Sub getWatershedStationCharTypeSummaryAsync(ByVal HydrologicUnitCode As String)
            Me.getWatershedStationCharTypeSummaryAsync(HydrologicUnitCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the completion callback once, then starts the request. userState is handed back in
        ''' the event args and is the key that CancelAsync matches on.
        ''' </summary>
        Public Overloads Sub getWatershedStationCharTypeSummaryAsync(ByVal HydrologicUnitCode As String, ByVal userState As Object)
            If (Me.getWatershedStationCharTypeSummaryOperationCompleted Is Nothing) Then
                Me.getWatershedStationCharTypeSummaryOperationCompleted = AddressOf Me.OngetWatershedStationCharTypeSummaryOperationCompleted
            End If
            Me.InvokeAsync("getWatershedStationCharTypeSummary", New Object() {HydrologicUnitCode}, Me.getWatershedStationCharTypeSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs supplied by InvokeAsync. The test reads the event's
        ''' backing field, so with no handlers the results and any error are discarded without
        ''' notice.
        ''' </summary>
        Private Sub OngetWatershedStationCharTypeSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.getWatershedStationCharTypeSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getWatershedStationCharTypeSummaryCompleted(Me, New getWatershedStationCharTypeSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the hydrologic unit code first and the organization id second, in that order, and
        ''' returns the service's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://stationcatalogservice.storet.epa.gov/", ResponseNamespace:="http://stationcatalogservice.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getWatershedOrgStationCharTypeSummary(ByVal HydrologicUnitCode As String, ByVal OrganizationId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("getWatershedOrgStationCharTypeSummary", New Object() {HydrologicUnitCode, OrganizationId})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub getWatershedOrgStationCharTypeSummaryAsync(ByVal HydrologicUnitCode As String, ByVal OrganizationId As String)
            Me.getWatershedOrgStationCharTypeSummaryAsync(HydrologicUnitCode, OrganizationId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Works the same way as the single-argument version, with both identifiers packed into the
        ''' argument array in the order the synchronous method uses.
        ''' </summary>
        Public Overloads Sub getWatershedOrgStationCharTypeSummaryAsync(ByVal HydrologicUnitCode As String, ByVal OrganizationId As String, ByVal userState As Object)
            If (Me.getWatershedOrgStationCharTypeSummaryOperationCompleted Is Nothing) Then
                Me.getWatershedOrgStationCharTypeSummaryOperationCompleted = AddressOf Me.OngetWatershedOrgStationCharTypeSummaryOperationCompleted
            End If
            Me.InvokeAsync("getWatershedOrgStationCharTypeSummary", New Object() {HydrologicUnitCode, OrganizationId}, Me.getWatershedOrgStationCharTypeSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the outcome for this operation and raises its event only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OngetWatershedOrgStationCharTypeSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.getWatershedOrgStationCharTypeSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getWatershedOrgStationCharTypeSummaryCompleted(Me, New getWatershedOrgStationCharTypeSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three positional arguments, characteristic type, station id and organization id, sent in
        ''' that order. Swapping them in the array would send values under the wrong parameter
        ''' names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://stationcatalogservice.storet.epa.gov/", ResponseNamespace:="http://stationcatalogservice.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getStationCharacteristicSummary(ByVal CharType As String, ByVal StationId As String, ByVal OrganizationId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("getStationCharacteristicSummary", New Object() {CharType, StationId, OrganizationId})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without user state, so these calls cannot be cancelled one by one.
        ''' </summary>
        Public Overloads Sub getStationCharacteristicSummaryAsync(ByVal CharType As String, ByVal StationId As String, ByVal OrganizationId As String)
            Me.getStationCharacteristicSummaryAsync(CharType, StationId, OrganizationId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the callback, then starts the three-argument request.
        ''' </summary>
        Public Overloads Sub getStationCharacteristicSummaryAsync(ByVal CharType As String, ByVal StationId As String, ByVal OrganizationId As String, ByVal userState As Object)
            If (Me.getStationCharacteristicSummaryOperationCompleted Is Nothing) Then
                Me.getStationCharacteristicSummaryOperationCompleted = AddressOf Me.OngetStationCharacteristicSummaryOperationCompleted
            End If
            Me.InvokeAsync("getStationCharacteristicSummary", New Object() {CharType, StationId, OrganizationId}, Me.getStationCharacteristicSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base completion args into this operation's typed args before raising the
        ''' event.
        ''' </summary>
        Private Sub OngetStationCharacteristicSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.getStationCharacteristicSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getStationCharacteristicSummaryCompleted(Me, New getStationCharacteristicSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XML is sent as an ordinary string parameter, so the proxy neither parses nor checks
        ''' it. Any problems come back from the service as a fault.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://stationcatalogservice.storet.epa.gov/", ResponseNamespace:="http://stationcatalogservice.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getStationCharTypeSummaryUsingXMLInput(ByVal StationIdentifiersInputXML As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("getStationCharTypeSummaryUsingXMLInput", New Object() {StationIdentifiersInputXML})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub getStationCharTypeSummaryUsingXMLInputAsync(ByVal StationIdentifiersInputXML As String)
            Me.getStationCharTypeSummaryUsingXMLInputAsync(StationIdentifiersInputXML, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same asynchronous pattern as the others, carrying the single XML string.
        ''' </summary>
        Public Overloads Sub getStationCharTypeSummaryUsingXMLInputAsync(ByVal StationIdentifiersInputXML As String, ByVal userState As Object)
            If (Me.getStationCharTypeSummaryUsingXMLInputOperationCompleted Is Nothing) Then
                Me.getStationCharTypeSummaryUsingXMLInputOperationCompleted = AddressOf Me.OngetStationCharTypeSummaryUsingXMLInputOperationCompleted
            End If
            Me.InvokeAsync("getStationCharTypeSummaryUsingXMLInput", New Object() {StationIdentifiersInputXML}, Me.getStationCharTypeSummaryUsingXMLInputOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion event when a handler is attached.
        ''' </summary>
        Private Sub OngetStationCharTypeSummaryUsingXMLInputOperationCompleted(ByVal arg As Object)
            If (Not (Me.getStationCharTypeSummaryUsingXMLInputCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getStationCharTypeSummaryUsingXMLInputCompleted(Me, New getStationCharTypeSummaryUsingXMLInputCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the XML variant, but the station identifiers go as a plain string in whatever
        ''' layout the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://stationcatalogservice.storet.epa.gov/", ResponseNamespace:="http://stationcatalogservice.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getStationCharTypeSummaryUsingStringInput(ByVal StationIdentifiersInputString As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("getStationCharTypeSummaryUsingStringInput", New Object() {StationIdentifiersInputString})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub getStationCharTypeSummaryUsingStringInputAsync(ByVal StationIdentifiersInputString As String)
            Me.getStationCharTypeSummaryUsingStringInputAsync(StationIdentifiersInputString, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the callback on first use, then starts the request.
        ''' </summary>
        Public Overloads Sub getStationCharTypeSummaryUsingStringInputAsync(ByVal StationIdentifiersInputString As String, ByVal userState As Object)
            If (Me.getStationCharTypeSummaryUsingStringInputOperationCompleted Is Nothing) Then
                Me.getStationCharTypeSummaryUsingStringInputOperationCompleted = AddressOf Me.OngetStationCharTypeSummaryUsingStringInputOperationCompleted
            End If
            Me.InvokeAsync("getStationCharTypeSummaryUsingStringInput", New Object() {StationIdentifiersInputString}, Me.getStationCharTypeSummaryUsingStringInputOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completion event for the string-input operation.
        ''' </summary>
        Private Sub OngetStationCharTypeSummaryUsingStringInputOperationCompleted(ByVal arg As Object)
            If (Not (Me.getStationCharTypeSummaryUsingStringInputCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getStationCharTypeSummaryUsingStringInputCompleted(Me, New getStationCharTypeSummaryUsingStringInputCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes straight to the base class. Only pending calls started with this same userState
        ''' are cancelled. Their events still fire with Cancelled set, and reading Result then
        ''' throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URI whose host equals "localhost", ignoring case, and
        ''' whose port is 1024 or higher. For example, localhost:8080 gives True, while localhost on
        ''' the default HTTP port 80 gives False. A string that isn't an absolute URI makes the Uri
        ''' constructor throw, and that exception passes up through the Url setter and the
        ''' constructor.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Completion data for the watershed summary call. It keeps the raw results array alongside the
    ''' error, cancellation and user state held by the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getWatershedStationCharTypeSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only the proxy's completion handler creates these. results is stored as given
        ''' and read only by Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws InvalidOperationException if the call was cancelled and
        ''' TargetInvocationException wrapping Error if it failed. Only a successful call reaches
        ''' the cast of element 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the watershed-and-organization call. Its layout matches the other
    ''' event-args classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getWatershedOrgStationCharTypeSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results array for Result to read later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Rethrows a failure or cancellation before returning the string in element 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the station characteristic summary call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getStationCharacteristicSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results array for Result to read later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Check Error or Cancelled first to avoid the exception this getter throws in those cases.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the XML-input summary call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getStationCharTypeSummaryUsingXMLInputCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results array for Result to read later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Rethrows a failure or cancellation, otherwise returns the reply string.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the string-input summary call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getStationCharTypeSummaryUsingStringInputCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results array for Result to read later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Rethrows a failure or cancellation, otherwise returns the reply string in element 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for the matching Completed event. sender is the proxy instance that ran
    ''' the call.
    ''' </summary>
    Public Delegate Sub getWatershedStationCharTypeSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As getWatershedStationCharTypeSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for the watershed-and-organization completion event.
    ''' </summary>
    Public Delegate Sub getWatershedOrgStationCharTypeSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As getWatershedOrgStationCharTypeSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for the station characteristic summary completion event.
    ''' </summary>
    Public Delegate Sub getStationCharacteristicSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As getStationCharacteristicSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for the XML-input completion event.
    ''' </summary>
    Public Delegate Sub getStationCharTypeSummaryUsingXMLInputCompletedEventHandler(ByVal sender As Object, ByVal e As getStationCharTypeSummaryUsingXMLInputCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for the string-input completion event.
    ''' </summary>
    Public Delegate Sub getStationCharTypeSummaryUsingStringInputCompletedEventHandler(ByVal sender As Object, ByVal e As getStationCharTypeSummaryUsingStringInputCompletedEventArgs)
    
End Namespace
