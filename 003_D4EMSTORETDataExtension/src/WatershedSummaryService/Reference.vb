' Client proxy for a SOAP watershed summary service that exposes six remote queries. Each query is
' keyed by a hydrologic unit code, sometimes with a characteristic type or organization id, and
' returns one string. Each query has a blocking form that calls Invoke and casts the first result
' to String. It also has an asynchronous form that calls InvokeAsync with a cached completion
' callback; that callback wraps the outcome in a query-specific event-args class and raises the
' matching Completed event. The shadowed Url and UseDefaultCredentials properties share a flag, so
' that default credentials switched on automatically for a localhost endpoint are switched off
' again when the endpoint moves away from localhost. The endpoint comes from application settings
' when the proxy is constructed.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WatershedSummaryService
    
    ''' <summary>
    ''' Proxy type bound to one SOAP binding; every remote call goes through the base
    ''' SoapHttpClientProtocol Invoke or InvokeAsync, using the message names given as string
    ''' literals below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WatershedSummaryServicePortBinding", [Namespace]:="http://watershedsummary.storet.epa.gov/")>  _
    Public Class WatershedSummaryService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these six callback fields starts as Nothing and is filled on the first
        ''' asynchronous call of its operation, so later calls reuse the same delegate instead of
        ''' creating a new one.
        ''' </summary>
        Private getOrganizationSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getOrganizationCharTypeSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getOrganizationCharTypeCharacteristicSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCharacteristicSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCharTypeSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCharTypeCharacteristicSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself turned default credentials on for a localhost
        ''' endpoint. Any assignment through the shadowed UseDefaultCredentials property sets it
        ''' True, which stops the Url setter from changing credentials later.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below, not the base property
            ' directly.
            Me.Url = My.MySettings.Default.BASINS_D4EMSTORETDataExtension_WatershedSummaryService_WatershedSummaryService
            ' An endpoint on host localhost with port 8080 passes this test. Default credentials
            ' are then enabled, but marked as not chosen by the caller, so a later move to a
            ' remote URL can undo them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint counts as an explicit choice, so later Url changes leave
                ' UseDefaultCredentials exactly as the caller set it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url rather than overriding it, so code that holds this proxy
        ''' through a SoapHttpClientProtocol variable sets the base Url and skips this credential
        ''' logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is local, credentials were
                ' enabled automatically, and the new endpoint is not local. For example, moving
                ' from localhost port 8080 to a remote host clears default credentials, while
                ' moving from localhost port 8080 to localhost port 9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit-choice flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed so that any caller assignment, even one that repeats the current value, marks
        ''' the credential choice as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once True, this flag is never reset by any member shown here, so the Url setter
                ' no longer touches credentials for the rest of the proxy's life.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' These events are raised only by the private completion handlers of the asynchronous
        ''' calls, never by the blocking methods. A handler must be attached before the call
        ''' completes, or its result is dropped.
        ''' </summary>
        Public Event getOrganizationSummaryCompleted As getOrganizationSummaryCompletedEventHandler
        
        Public Event getOrganizationCharTypeSummaryCompleted As getOrganizationCharTypeSummaryCompletedEventHandler
        
        Public Event getOrganizationCharTypeCharacteristicSummaryCompleted As getOrganizationCharTypeCharacteristicSummaryCompletedEventHandler
        
        Public Event getCharacteristicSummaryCompleted As getCharacteristicSummaryCompletedEventHandler
        
        Public Event getCharTypeSummaryCompleted As getCharTypeSummaryCompletedEventHandler
        
        Public Event getCharTypeCharacteristicSummaryCompleted As getCharTypeCharacteristicSummaryCompletedEventHandler
        
        ''' <summary>
        ''' RPC-style literal SOAP call; the request and response elements take the namespace in the
        ''' attribute, and the single return value is read from an element named "return".
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://watershedsummary.storet.epa.gov/", ResponseNamespace:="http://watershedsummary.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getOrganizationSummary(ByVal HydrologicUnitCode As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error. results(0) holds the deserialized return value, and the cast to String fails
            ' if it is of another type.
            Dim results() As Object = Me.Invoke("getOrganizationSummary", New Object() {HydrologicUnitCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state, so such a call cannot be
        ''' singled out later by CancelAsync.
        ''' </summary>
        Public Overloads Sub getOrganizationSummaryAsync(ByVal HydrologicUnitCode As String)
            Me.getOrganizationSummaryAsync(HydrologicUnitCode, Nothing)
        End Sub
        
        Public Overloads Sub getOrganizationSummaryAsync(ByVal HydrologicUnitCode As String, ByVal userState As Object)
            ' Binds the completion callback lazily; see the field comments above.
            If (Me.getOrganizationSummaryOperationCompleted Is Nothing) Then
                Me.getOrganizationSummaryOperationCompleted = AddressOf Me.OngetOrganizationSummaryOperationCompleted
            End If
            ' Returns at once; the base class runs the request and later calls the cached callback
            ' with an InvokeCompletedEventArgs. The userState travels with the call so that
            ' handlers and CancelAsync can identify it.
            Me.InvokeAsync("getOrganizationSummary", New Object() {HydrologicUnitCode}, Me.getOrganizationSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' getOrganizationSummaryCompletedEvent is the hidden delegate field behind the event. When
        ''' nobody has subscribed, the outcome, including any error, is silently discarded.
        ''' </summary>
        Private Sub OngetOrganizationSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.getOrganizationSummaryCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs here, so the cast keeps
                ' Results, Error, Cancelled and UserState for the typed event args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getOrganizationSummaryCompleted(Me, New getOrganizationSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request pattern as getOrganizationSummary, under its own message name and with the
        ''' same single code argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://watershedsummary.storet.epa.gov/", ResponseNamespace:="http://watershedsummary.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getOrganizationCharTypeSummary(ByVal HydrologicUnitCode As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("getOrganizationCharTypeSummary", New Object() {HydrologicUnitCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getOrganizationCharTypeSummaryAsync(ByVal HydrologicUnitCode As String)
            Me.getOrganizationCharTypeSummaryAsync(HydrologicUnitCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-callback and InvokeAsync sequence as the other asynchronous
        ''' methods, with its own callback field and event.
        ''' </summary>
        Public Overloads Sub getOrganizationCharTypeSummaryAsync(ByVal HydrologicUnitCode As String, ByVal userState As Object)
            If (Me.getOrganizationCharTypeSummaryOperationCompleted Is Nothing) Then
                Me.getOrganizationCharTypeSummaryOperationCompleted = AddressOf Me.OngetOrganizationCharTypeSummaryOperationCompleted
            End If
            Me.InvokeAsync("getOrganizationCharTypeSummary", New Object() {HydrologicUnitCode}, Me.getOrganizationCharTypeSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Drops the outcome when no handler is attached, like every completion handler here.
        ''' </summary>
        Private Sub OngetOrganizationCharTypeSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.getOrganizationCharTypeSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getOrganizationCharTypeSummaryCompleted(Me, New getOrganizationCharTypeSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three arguments; the order CharType, OrganizationId, HydrologicUnitCode in the
        ''' argument array must match the parameter order of the remote operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://watershedsummary.storet.epa.gov/", ResponseNamespace:="http://watershedsummary.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getOrganizationCharTypeCharacteristicSummary(ByVal CharType As String, ByVal OrganizationId As String, ByVal HydrologicUnitCode As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            ' Argument positions are significant: swapping two string values still compiles but
            ' sends them under the wrong parameter.
            Dim results() As Object = Me.Invoke("getOrganizationCharTypeCharacteristicSummary", New Object() {CharType, OrganizationId, HydrologicUnitCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getOrganizationCharTypeCharacteristicSummaryAsync(ByVal CharType As String, ByVal OrganizationId As String, ByVal HydrologicUnitCode As String)
            Me.getOrganizationCharTypeCharacteristicSummaryAsync(CharType, OrganizationId, HydrologicUnitCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same three-argument order as the blocking form, followed by the optional user
        ''' state.
        ''' </summary>
        Public Overloads Sub getOrganizationCharTypeCharacteristicSummaryAsync(ByVal CharType As String, ByVal OrganizationId As String, ByVal HydrologicUnitCode As String, ByVal userState As Object)
            If (Me.getOrganizationCharTypeCharacteristicSummaryOperationCompleted Is Nothing) Then
                Me.getOrganizationCharTypeCharacteristicSummaryOperationCompleted = AddressOf Me.OngetOrganizationCharTypeCharacteristicSummaryOperationCompleted
            End If
            Me.InvokeAsync("getOrganizationCharTypeCharacteristicSummary", New Object() {CharType, OrganizationId, HydrologicUnitCode}, Me.getOrganizationCharTypeCharacteristicSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in the event args class declared for this three-argument operation.
        ''' </summary>
        Private Sub OngetOrganizationCharTypeCharacteristicSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.getOrganizationCharTypeCharacteristicSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getOrganizationCharTypeCharacteristicSummaryCompleted(Me, New getOrganizationCharTypeCharacteristicSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-code operation with the same call and cast pattern as the other summary methods.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://watershedsummary.storet.epa.gov/", ResponseNamespace:="http://watershedsummary.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getCharacteristicSummary(ByVal HydrologicUnitCode As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("getCharacteristicSummary", New Object() {HydrologicUnitCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCharacteristicSummaryAsync(ByVal HydrologicUnitCode As String)
            Me.getCharacteristicSummaryAsync(HydrologicUnitCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds its own callback before starting the asynchronous request.
        ''' </summary>
        Public Overloads Sub getCharacteristicSummaryAsync(ByVal HydrologicUnitCode As String, ByVal userState As Object)
            If (Me.getCharacteristicSummaryOperationCompleted Is Nothing) Then
                Me.getCharacteristicSummaryOperationCompleted = AddressOf Me.OngetCharacteristicSummaryOperationCompleted
            End If
            Me.InvokeAsync("getCharacteristicSummary", New Object() {HydrologicUnitCode}, Me.getCharacteristicSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getCharacteristicSummaryCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OngetCharacteristicSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCharacteristicSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCharacteristicSummaryCompleted(Me, New getCharacteristicSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-code operation; the blocking call returns the string held in results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://watershedsummary.storet.epa.gov/", ResponseNamespace:="http://watershedsummary.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getCharTypeSummary(ByVal HydrologicUnitCode As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("getCharTypeSummary", New Object() {HydrologicUnitCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCharTypeSummaryAsync(ByVal HydrologicUnitCode As String)
            Me.getCharTypeSummaryAsync(HydrologicUnitCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the asynchronous request with the cached callback and the caller's user state.
        ''' </summary>
        Public Overloads Sub getCharTypeSummaryAsync(ByVal HydrologicUnitCode As String, ByVal userState As Object)
            If (Me.getCharTypeSummaryOperationCompleted Is Nothing) Then
                Me.getCharTypeSummaryOperationCompleted = AddressOf Me.OngetCharTypeSummaryOperationCompleted
            End If
            Me.InvokeAsync("getCharTypeSummary", New Object() {HydrologicUnitCode}, Me.getCharTypeSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the base outcome in getCharTypeSummaryCompletedEventArgs and raises the event when
        ''' a handler exists.
        ''' </summary>
        Private Sub OngetCharTypeSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCharTypeSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCharTypeSummaryCompleted(Me, New getCharTypeSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two-argument operation; CharType comes first and HydrologicUnitCode second in the
        ''' argument array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://watershedsummary.storet.epa.gov/", ResponseNamespace:="http://watershedsummary.storet.epa.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)>  _
        Public Function getCharTypeCharacteristicSummary(ByVal CharType As String, ByVal HydrologicUnitCode As String) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("getCharTypeCharacteristicSummary", New Object() {CharType, HydrologicUnitCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getCharTypeCharacteristicSummaryAsync(ByVal CharType As String, ByVal HydrologicUnitCode As String)
            Me.getCharTypeCharacteristicSummaryAsync(CharType, HydrologicUnitCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps the same two-argument order as the blocking form, followed by the user state.
        ''' </summary>
        Public Overloads Sub getCharTypeCharacteristicSummaryAsync(ByVal CharType As String, ByVal HydrologicUnitCode As String, ByVal userState As Object)
            If (Me.getCharTypeCharacteristicSummaryOperationCompleted Is Nothing) Then
                Me.getCharTypeCharacteristicSummaryOperationCompleted = AddressOf Me.OngetCharTypeCharacteristicSummaryOperationCompleted
            End If
            Me.InvokeAsync("getCharTypeCharacteristicSummary", New Object() {CharType, HydrologicUnitCode}, Me.getCharTypeCharacteristicSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Last completion handler; it follows the same null-check and wrap sequence as the others.
        ''' </summary>
        Private Sub OngetCharTypeCharacteristicSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCharTypeCharacteristicSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCharTypeCharacteristicSummaryCompleted(Me, New getCharTypeCharacteristicSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base CancelAsync. The userState must be the same object passed to the
        ''' asynchronous call, and the handler then sees Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether default credentials should be switched on automatically. Nothing or an
        ''' empty string gives False before any parsing. Otherwise the string is parsed as an
        ''' absolute Uri, so a malformed or relative value throws UriFormatException.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Requires both conditions. Host localhost on port 8080 gives True. The same host on
            ' port 80 gives False, because the port is below 1024. Any other host name gives False
            ' on any port, since the host is compared as text without regard to case.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Typed completion data for getOrganizationSummaryAsync. Its constructor is Friend, so only
    ''' the proxy creates instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getOrganizationSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw result array from InvokeCompletedEventArgs; element 0 is the returned
        ''' string when the call succeeded.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the error, the cancellation flag and the user state that
            ' Result checks.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' AsyncCompletedEventArgs throws a TargetInvocationException wrapping Error when
                ' the call failed, and an InvalidOperationException when it was cancelled. Reading
                ' Result is therefore safe to attempt only after checking Error and Cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for getOrganizationCharTypeSummaryAsync, with the same shape as the class
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getOrganizationCharTypeSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws on error or cancellation before casting element 0 to String.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for getCharacteristicSummaryAsync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCharacteristicSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same guard-then-cast rule as the other Result properties.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for getCharTypeSummaryAsync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCharTypeSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Rethrows any stored failure before returning the string result.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for getCharTypeCharacteristicSummaryAsync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCharTypeCharacteristicSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded read of element 0 of the result array.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the three-argument organization operation; it is declared after the
    ''' others but used in the same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getOrganizationCharTypeCharacteristicSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same guard-then-cast rule as the other Result properties.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for getOrganizationSummaryCompleted. The sender is the proxy that raised
    ''' the event, and e carries the typed result.
    ''' </summary>
    Public Delegate Sub getOrganizationSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As getOrganizationSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for getOrganizationCharTypeSummaryCompleted.
    ''' </summary>
    Public Delegate Sub getOrganizationCharTypeSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As getOrganizationCharTypeSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for getOrganizationCharTypeCharacteristicSummaryCompleted.
    ''' </summary>
    Public Delegate Sub getOrganizationCharTypeCharacteristicSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As getOrganizationCharTypeCharacteristicSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for getCharacteristicSummaryCompleted.
    ''' </summary>
    Public Delegate Sub getCharacteristicSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As getCharacteristicSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for getCharTypeSummaryCompleted.
    ''' </summary>
    Public Delegate Sub getCharTypeSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As getCharTypeSummaryCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for getCharTypeCharacteristicSummaryCompleted.
    ''' </summary>
    Public Delegate Sub getCharTypeCharacteristicSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As getCharTypeCharacteristicSummaryCompletedEventArgs)
    
End Namespace
