Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace webautorun
    
    ''' <summary>
    ''' Client proxy for the SOAP binding named ServiceSoap. Each of the eight operations follows
    ''' one pattern: a blocking function that calls Invoke, and two Async overloads that call
    ''' InvokeAsync with a cached completion delegate. A private callback turns the base class's
    ''' InvokeCompletedEventArgs into a typed arguments object, and a Completed event carries that
    ''' object to handlers. This class keeps only the callback cache and the credentials flag
    ''' itself. Url, Timeout, Credentials and the like live in SoapHttpClientProtocol.
    ''' DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these eight delegate fields stays Nothing until the first Async call of its
        ''' operation. From then on it holds a delegate bound to this instance. Nothing here clears
        ''' them, so one proxy reuses them for its whole life.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private registrar_serialOperationCompleted As System.Threading.SendOrPostCallback
        
        Private liberacaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private liberacao_versaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private listanegraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private listanegra_versaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private validacao_segflexOperationCompleted As System.Threading.SendOrPostCallback
        
        Private instalacao_demoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True when the caller has chosen UseDefaultCredentials through this class's property, or
        ''' when the constructor found a remote URL. It is false only after the constructor turned
        ''' default credentials on for a local URL. The Url setter reads it to decide whether it may
        ''' turn them off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This assignment runs through the shadowed Url setter. The base URL is still unset at
            ' this point, so the setter's local check sees no URL and leaves credentials
            ' untouched.
            Me.Url = Global.PrisaTec.My.MySettings.Default.PrisaTec_webautorun_Service
            ' The endpoint comes from application settings, so it can be changed in configuration
            ' without touching this class. If that setting is not an absolute URI, the Uri
            ' constructor inside IsLocalFileSystemWebService throws here and the proxy cannot be
            ' created.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, which marks the flag as explicit. The
                ' next line must run after it to clear that mark again.
                Me.UseDefaultCredentials = true
                ' Clearing the flag means this default came from the local URL, not from the
                ' caller. A later move to a remote URL will then turn default credentials off
                ' again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote URL, the base default for credentials is kept, and the flag is set
                ' so that later Url changes never alter it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: code that sets Url through a SoapHttpClientProtocol reference
        ''' skips the credential logic here.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reading adds no logic. The value is whatever the base class holds, whether it
                ' was set here or through a base-class reference.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the old URL
                ' is local, the caller never set credentials explicitly, and the new URL is not
                ' local. Whatever the caller chose explicitly is left alone.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Example: a proxy built on a localhost URL with port 8080 starts with default
                    ' credentials on and the flag false. Setting Url to a remote host name then
                    ' passes all three tests, and this line turns them off. If the caller had
                    ' assigned UseDefaultCredentials in between, the flag would be true and the
                    ' value would stay as chosen.
                    MyBase.UseDefaultCredentials = false
                End If
                ' This assignment must stay after the check above, because the check reads the old
                ' URL from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows, like Url: assignments made through a base-class reference do not set the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' The mark is one-way: nothing after the constructor sets it back to false. Even
                ' assigning the value it already had makes every later Url change leave
                ' credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event is raised only from its operation's private callback, once per Async call. A
        ''' handler attached after that call has completed receives nothing for it.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        Public Event registrar_serialCompleted As registrar_serialCompletedEventHandler
        
        Public Event liberacaoCompleted As liberacaoCompletedEventHandler
        
        Public Event liberacao_versaoCompleted As liberacao_versaoCompletedEventHandler
        
        Public Event listanegraCompleted As listanegraCompletedEventHandler
        
        Public Event listanegra_versaoCompleted As listanegra_versaoCompletedEventHandler
        
        Public Event validacao_segflexCompleted As validacao_segflexCompletedEventHandler
        
        Public Event instalacao_demoCompleted As instalacao_demoCompletedEventHandler
        
        ''' <summary>
        ''' The action string, the namespaces and the wrapped literal style together fix the request
        ''' XML. They must match the service exactly, or the server will not recognise the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' The string passed to Invoke must equal this method's own name, because the base
            ' class looks up the SOAP metadata by that name. Renaming the function alone breaks
            ' the call.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            ' Invoke returns only when the call succeeds. A SOAP fault from the server surfaces as
            ' a SoapException thrown from Invoke, and a transport failure as a WebException, so
            ' callers of HelloWorld must be ready for both.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' With no userState, the base class tracks the call under one shared token per proxy.
        ''' Starting another state-less Async call on this proxy before the first has completed
        ''' therefore makes the base class throw instead of sending. Pass distinct userState objects
        ''' to run calls side by side.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            ' The callback delegate is created on first use and then reused for every later async
            ' call of this operation.
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance, so the callback reaches this
                ' proxy's event fields.
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' This starts the request and returns at once. Completion is later posted through the
            ' synchronization context captured here, so under Windows Forms the event fires on the
            ' thread that started the call.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called once per HelloWorldAsync call, on success and on failure or cancellation alike.
        ''' The outcome travels inside arg rather than as an exception, so nothing here throws for a
        ''' failed call.
        ''' </summary>
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the result and any error of the call are discarded
            ' silently. VB provides the HelloWorldCompletedEvent field as the backing field of the
            ' event.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs here, so this cast holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, error, cancel flag and userState are passed on unchanged.
                ' Reading the typed Result is left to the handler, where a failed call throws.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as HelloWorld, with one DataSet argument. The action string and both
        ''' namespaces must match the service's operation; among the eight operations only the
        ''' trailing operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/registrar_serial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function registrar_serial(ByVal dsSerial As System.Data.DataSet) As String
            ' In wrapped style the parameter name becomes the request element name, so renaming
            ' dsSerial changes what the service receives. The DataSet is serialised into the
            ' request body.
            Dim results() As Object = Me.Invoke("registrar_serial", New Object() {dsSerial})
            ' The single return value is always at index 0 of the results array.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so the one-pending-call limit described for
        ''' HelloWorldAsync applies here too.
        ''' </summary>
        Public Overloads Sub registrar_serialAsync(ByVal dsSerial As System.Data.DataSet)
            Me.registrar_serialAsync(dsSerial, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array below must list values in the SOAP method's parameter order. Here it
        ''' holds the single dsSerial element, matching registrar_serial.
        ''' </summary>
        Public Overloads Sub registrar_serialAsync(ByVal dsSerial As System.Data.DataSet, ByVal userState As Object)
            If (Me.registrar_serialOperationCompleted Is Nothing) Then
                Me.registrar_serialOperationCompleted = AddressOf Me.Onregistrar_serialOperationCompleted
            End If
            ' The same Object array shape as the blocking call is used, so the base class
            ' serialises both paths identically.
            Me.InvokeAsync("registrar_serial", New Object() {dsSerial}, Me.registrar_serialOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Follows the HelloWorld callback: silent without a handler, otherwise raises the typed
        ''' event.
        ''' </summary>
        Private Sub Onregistrar_serialOperationCompleted(ByVal arg As Object)
            If (Not (Me.registrar_serialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' registrar_serialCompletedEventArgs reads element 0 of these results as a String.
                RaiseEvent registrar_serialCompleted(Me, New registrar_serialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' liberacao, liberacao_versao, listanegra, listanegra_versao and validacao_segflex all
        ''' take a DataSet named dsSerial and return a String. Each therefore sends a request
        ''' element named dsSerial; they differ only in action string and operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/liberacao", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function liberacao(ByVal dsSerial As System.Data.DataSet) As String
            ' The single argument goes in a one-element array; Invoke serialises it under the
            ' operation's wrapper element.
            Dim results() As Object = Me.Invoke("liberacao", New Object() {dsSerial})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState leaves this call under the shared state-less token.
        ''' </summary>
        Public Overloads Sub liberacaoAsync(ByVal dsSerial As System.Data.DataSet)
            Me.liberacaoAsync(dsSerial, Nothing)
        End Sub
        
        ''' <summary>
        ''' The first call caches the callback; later calls reuse it.
        ''' </summary>
        Public Overloads Sub liberacaoAsync(ByVal dsSerial As System.Data.DataSet, ByVal userState As Object)
            If (Me.liberacaoOperationCompleted Is Nothing) Then
                Me.liberacaoOperationCompleted = AddressOf Me.OnliberacaoOperationCompleted
            End If
            ' Returns as soon as the request is started; the result arrives only through
            ' liberacaoCompleted.
            Me.InvokeAsync("liberacao", New Object() {dsSerial}, Me.liberacaoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without an attached handler, the outcome of liberacao is dropped.
        ''' </summary>
        Private Sub OnliberacaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.liberacaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent liberacaoCompleted(Me, New liberacaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The liberacao_versao action string is distinct from liberacao's, so the two reach
        ''' different server operations despite identical parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/liberacao_versao", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function liberacao_versao(ByVal dsSerial As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("liberacao_versao", New Object() {dsSerial})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing, so only one state-less call may be pending per proxy.
        ''' </summary>
        Public Overloads Sub liberacao_versaoAsync(ByVal dsSerial As System.Data.DataSet)
            Me.liberacao_versaoAsync(dsSerial, Nothing)
        End Sub
        
        Public Overloads Sub liberacao_versaoAsync(ByVal dsSerial As System.Data.DataSet, ByVal userState As Object)
            If (Me.liberacao_versaoOperationCompleted Is Nothing) Then
                Me.liberacao_versaoOperationCompleted = AddressOf Me.Onliberacao_versaoOperationCompleted
            End If
            ' Completion is delivered through Onliberacao_versaoOperationCompleted.
            Me.InvokeAsync("liberacao_versao", New Object() {dsSerial}, Me.liberacao_versaoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the base-class arguments in liberacao_versaoCompletedEventArgs for typed handlers.
        ''' </summary>
        Private Sub Onliberacao_versaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.liberacao_versaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent liberacao_versaoCompleted(Me, New liberacao_versaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same DataSet-in, String-out contract as liberacao; only the action string and operation
        ''' name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/listanegra", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function listanegra(ByVal dsSerial As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("listanegra", New Object() {dsSerial})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as userState for callers that do not need to tell calls apart.
        ''' </summary>
        Public Overloads Sub listanegraAsync(ByVal dsSerial As System.Data.DataSet)
            Me.listanegraAsync(dsSerial, Nothing)
        End Sub
        
        Public Overloads Sub listanegraAsync(ByVal dsSerial As System.Data.DataSet, ByVal userState As Object)
            If (Me.listanegraOperationCompleted Is Nothing) Then
                Me.listanegraOperationCompleted = AddressOf Me.OnlistanegraOperationCompleted
            End If
            ' The operation name string must equal the function name listanegra for the metadata
            ' lookup.
            Me.InvokeAsync("listanegra", New Object() {dsSerial}, Me.listanegraOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises listanegraCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnlistanegraOperationCompleted(ByVal arg As Object)
            If (Not (Me.listanegraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent listanegraCompleted(Me, New listanegraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Distinct action string from listanegra; the DataSet argument and String result are the
        ''' same.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/listanegra_versao", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function listanegra_versao(ByVal dsSerial As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("listanegra_versao", New Object() {dsSerial})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub listanegra_versaoAsync(ByVal dsSerial As System.Data.DataSet)
            Me.listanegra_versaoAsync(dsSerial, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate cache means repeated async calls allocate no new callback.
        ''' </summary>
        Public Overloads Sub listanegra_versaoAsync(ByVal dsSerial As System.Data.DataSet, ByVal userState As Object)
            If (Me.listanegra_versaoOperationCompleted Is Nothing) Then
                Me.listanegra_versaoOperationCompleted = AddressOf Me.Onlistanegra_versaoOperationCompleted
            End If
            Me.InvokeAsync("listanegra_versao", New Object() {dsSerial}, Me.listanegra_versaoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the results through to listanegra_versaoCompletedEventArgs without reading them.
        ''' </summary>
        Private Sub Onlistanegra_versaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.listanegra_versaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent listanegra_versaoCompleted(Me, New listanegra_versaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DataSet in, String out, like the other dsSerial operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/validacao_segflex", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function validacao_segflex(ByVal dsSerial As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("validacao_segflex", New Object() {dsSerial})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub validacao_segflexAsync(ByVal dsSerial As System.Data.DataSet)
            Me.validacao_segflexAsync(dsSerial, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState given here is what CancelAsync must receive to cancel this call.
        ''' </summary>
        Public Overloads Sub validacao_segflexAsync(ByVal dsSerial As System.Data.DataSet, ByVal userState As Object)
            If (Me.validacao_segflexOperationCompleted Is Nothing) Then
                Me.validacao_segflexOperationCompleted = AddressOf Me.Onvalidacao_segflexOperationCompleted
            End If
            Me.InvokeAsync("validacao_segflex", New Object() {dsSerial}, Me.validacao_segflexOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Silent when no handler is attached; otherwise raises validacao_segflexCompleted with
        ''' typed arguments.
        ''' </summary>
        Private Sub Onvalidacao_segflexOperationCompleted(ByVal arg As Object)
            If (Not (Me.validacao_segflexCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent validacao_segflexCompleted(Me, New validacao_segflexCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation that takes a String and returns a Boolean. A Nothing wc_prefixo is
        ''' left out of the request body rather than sent as an empty element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/instalacao_demo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function instalacao_demo(ByVal wc_prefixo As String) As Boolean
            Dim results() As Object = Me.Invoke("instalacao_demo", New Object() {wc_prefixo})
            ' The boxed Boolean in results(0) is unboxed here. If the slot held Nothing, VB would
            ' convert it to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, under the same one-pending-call limit as the other
        ''' state-less overloads.
        ''' </summary>
        Public Overloads Sub instalacao_demoAsync(ByVal wc_prefixo As String)
            Me.instalacao_demoAsync(wc_prefixo, Nothing)
        End Sub
        
        Public Overloads Sub instalacao_demoAsync(ByVal wc_prefixo As String, ByVal userState As Object)
            If (Me.instalacao_demoOperationCompleted Is Nothing) Then
                Me.instalacao_demoOperationCompleted = AddressOf Me.Oninstalacao_demoOperationCompleted
            End If
            ' The argument array holds wc_prefixo; the name must match the service's parameter
            ' element.
            Me.InvokeAsync("instalacao_demo", New Object() {wc_prefixo}, Me.instalacao_demoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the results in instalacao_demoCompletedEventArgs, whose Result reads element 0 as
        ''' Boolean.
        ''' </summary>
        Private Sub Oninstalacao_demoOperationCompleted(ByVal arg As Object)
            If (Not (Me.instalacao_demoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent instalacao_demoCompleted(Me, New instalacao_demoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The userState given here must be the same object that was passed to the Async call being
        ''' cancelled. Calls started without a userState cannot be singled out this way.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' A cancelled call still raises its Completed event, with Cancelled set to true.
            ' Handlers must check Cancelled before reading Result, which would throw.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null URL counts as not local. Any other text goes to the Uri constructor, which
            ' throws UriFormatException if the text is not an absolute URI.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning early keeps empty input away from the Uri constructor.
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
    ''' Typed arguments for HelloWorldCompleted. Error, Cancelled and UserState come from the base
    ''' class; the only addition is the results array, exposed through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array reference given by the proxy; Result reads only element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend: only the proxy in this assembly creates these arguments, from the results array
        ''' the base class returns.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as given, with no check for Nothing. Result relies on the error check to
            ' avoid reading it after a failure.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This throws instead of returning when the call failed or was cancelled. It must
                ' come before reading results, which may hold nothing in those cases.
                Me.RaiseExceptionIfNecessary
                ' An empty response element yields Nothing here rather than an exception.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as HelloWorldCompletedEventArgs, typed for registrar_serial.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class registrar_serialCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' From the base class: when Error is set this throws a TargetInvocationException
                ' wrapping it, and when Cancelled is true it throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for liberacaoCompleted, with the same String Result pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class liberacaoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Safe to index only because the check above has already thrown for failed or
                ' cancelled calls.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for liberacao_versaoCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class liberacao_versaoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for listanegraCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class listanegraCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for listanegra_versaoCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class listanegra_versaoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for validacao_segflexCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class validacao_segflexCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads element 0 as String, matching validacao_segflex's return type.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for instalacao_demoCompleted; unlike the others, Result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class instalacao_demoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' The check runs before the cast, so a failed call raises its error instead of
                ' yielding a default Boolean.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each Completed event has its own handler type, so handlers receive typed arguments and need
    ''' no cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)
    
    ''' <summary>
    ''' The sender is the Service proxy that raised the event; e carries the typed registrar_serial
    ''' result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905")>  _
    Public Delegate Sub registrar_serialCompletedEventHandler(ByVal sender As Object, ByVal e As registrar_serialCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for liberacaoCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905")>  _
    Public Delegate Sub liberacaoCompletedEventHandler(ByVal sender As Object, ByVal e As liberacaoCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for liberacao_versaoCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905")>  _
    Public Delegate Sub liberacao_versaoCompletedEventHandler(ByVal sender As Object, ByVal e As liberacao_versaoCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for listanegraCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905")>  _
    Public Delegate Sub listanegraCompletedEventHandler(ByVal sender As Object, ByVal e As listanegraCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for listanegra_versaoCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905")>  _
    Public Delegate Sub listanegra_versaoCompletedEventHandler(ByVal sender As Object, ByVal e As listanegra_versaoCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for validacao_segflexCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905")>  _
    Public Delegate Sub validacao_segflexCompletedEventHandler(ByVal sender As Object, ByVal e As validacao_segflexCompletedEventArgs)
    
    ''' <summary>
    ''' Handler type for instalacao_demoCompleted; e.Result is the Boolean answer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.7905")>  _
    Public Delegate Sub instalacao_demoCompletedEventHandler(ByVal sender As Object, ByVal e As instalacao_demoCompletedEventArgs)
    
End Namespace
