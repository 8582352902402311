Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_dorrivex

    ''' <summary>
    ''' This is the client proxy for every operation of the garnebexSoap binding. Each operation
    ''' has a synchronous function, two Async overloads, a Completed event and a private callback.
    ''' The binding Name and Namespace must match the service description, or requests will not be
    ''' recognised.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="garnebexSoap", [Namespace]:="https://garnebex.imuisonline.com/")>  _
    Public Class garnebex
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each of these callback fields stays Nothing until the first async call of its operation
        ''' creates it.
        ''' </summary>
        Private CheckConnectionOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Once set, this points at OnGetStamtabelRecordsOperationCompleted, and
        ''' GetStamtabelRecordsAsync hands it to InvokeAsync for every request of that operation.
        ''' Each of these fields must stay paired with the callback of its own operation, because
        ''' that callback is the only place the matching Completed event is raised. Pairing it with
        ''' another callback would deliver GetStamtabelRecords replies through the wrong event and
        ''' the wrong EventArgs class.
        ''' </summary>
        Private GetStamtabelRecordsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetAdmInfoOperationCompleted As System.Threading.SendOrPostCallback

        Private KeepSessionOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' One delegate serves every CreateJournaalPost request pending on this instance, so the
        ''' callback alone cannot tell two postings apart. Only the userState passed to
        ''' CreateJournaalPostAsync, and returned as e.UserState, separates them.
        ''' </summary>
        Private CreateJournaalPostOperationCompleted As System.Threading.SendOrPostCallback

        Private CreateVerkooporderOperationCompleted As System.Threading.SendOrPostCallback

        Private DeleteVerkooporderOperationCompleted As System.Threading.SendOrPostCallback

        Private CreateVerkooporderRegelOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateVerkooporderRegelOperationCompleted As System.Threading.SendOrPostCallback

        Private DeleteVerkooporderRegelOperationCompleted As System.Threading.SendOrPostCallback

        Private CreateVerkoopContractOperationCompleted As System.Threading.SendOrPostCallback

        Private DeleteVerkoopContractOperationCompleted As System.Threading.SendOrPostCallback

        Private CreateVerkoopContractRegelOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateVerkoopContractRegelOperationCompleted As System.Threading.SendOrPostCallback

        Private DeleteVerkoopContractRegelOperationCompleted As System.Threading.SendOrPostCallback

        Private CreateStamTabelRecordOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateJournaalPostOperationCompleted As System.Threading.SendOrPostCallback

        Private DeleteJournaalpostOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateStamTabelRecordOperationCompleted As System.Threading.SendOrPostCallback

        Private DeleteStamTabelRecordOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' RunActie requests go through the same per-instance bookkeeping of pending calls as the
        ''' session-based operations. The rule of one pending call per userState object therefore
        ''' applies across RunActie and every other operation on this proxy.
        ''' </summary>
        Private RunActieOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while the constructor's automatic credentials choice for a localhost endpoint
        ''' is in force. True once the caller has set UseDefaultCredentials, or when the endpoint
        ''' was not local at construction.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' The endpoint is read from the application settings once, here. Changing the setting
        ''' later does not reach an instance that already exists. Me.Url runs through the shadowed
        ''' setter below while useDefaultCredentialsSetExplicitly still holds its default of False.
        ''' </summary>
        Public Sub New()
            ' Runs the SoapHttpClientProtocol constructor before anything else, so the base
            ' defaults are in place before the URL and credentials lines below overwrite them.
            MyBase.New
            ' The endpoint comes from the settings entry, not from an argument, so every proxy
            ' built with this constructor starts at the same endpoint. A relative or malformed
            ' value makes IsLocalFileSystemWebService throw UriFormatException from New Uri by the
            ' test on the next line at the latest, and construction then fails.
            Me.Url = Global.ixrivex.My.MySettings.Default.ixrivex_ws_dorrivex_garnebex
            ' Worked cases: host localhost with port 8080 passes this test, because the port is at
            ' least 1024 and the host matches regardless of case, so it takes the first branch.
            ' Host localhost with no port gets the scheme default, 80 for http, and takes the Else
            ' branch. So does any other host name or address, including 127.0.0.1.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials setter, which
                ' also sets useDefaultCredentialsSetExplicitly to True.
                Me.UseDefaultCredentials = true
                ' This line must stay after the line above. Otherwise the setter would leave the
                ' flag True, and a later move to another host through Url would keep sending
                ' default credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the flag starts True, so the Url setter never changes
                ' UseDefaultCredentials for this instance. The base default then applies unless
                ' the caller sets the property.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' This is Shadows, not Overrides. Code that holds the proxy as SoapHttpClientProtocol or
        ''' WebClientProtocol uses the base Url and skips the credentials check in the setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter only reads the base value, so a garnebex variable and a base-typed
                ' variable always report the same URL. The two differ only in what their setters
                ' do.
                Return MyBase.Url
            End Get
            Set
                ' The old URL is read from MyBase before the assignment below stores the new one,
                ' so this test compares where the proxy pointed with where it will point. If the
                ' assignment were moved above this check, MyBase.Url would already hold the new
                ' value. The condition would then ask for a URL that is both local and not local,
                ' and credentials would never be cleared. Default credentials are dropped only
                ' when the constructor switched them on for a localhost endpoint and the caller
                ' has not set them since.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' MyBase is assigned directly so that the shadowed setter does not run and
                    ' useDefaultCredentialsSetExplicitly stays False. Trace: a proxy built for
                    ' localhost port 8080 has credentials True and the flag False. Setting Url to
                    ' a remote host meets all three conditions and clears credentials. Setting Url
                    ' back to localhost then fails the first condition, because the old URL is no
                    ' longer local, so credentials stay False. This setter can clear default
                    ' credentials but never turns them back on.
                    MyBase.UseDefaultCredentials = false
                End If
                ' A new value is parsed only when the old URL was a localhost endpoint with
                ' automatic credentials. In that case a relative or malformed URL throws
                ' UriFormatException before it is stored. In every other case the value is stored
                ' without being parsed.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment through this property counts as explicit, even one that repeats the
        ''' current value. From then on the Url setter leaves credentials alone. Because this is
        ''' Shadows, an assignment made through a variable typed as a base class reaches MyBase
        ''' directly and does not set the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reading goes straight to the base, so the value is the same whether it was last
                ' written through this property, through a base-typed reference or by the Url
                ' setter above.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base is written before the flag. If the base setter ever threw, the flag
                ' would keep its old value and the Url setter's automatic clearing would still
                ' apply.
                MyBase.UseDefaultCredentials = value
                ' Setting the flag here is what stops the Url setter. After the caller writes True
                ' or False through this property, moving the proxy from localhost to another host
                ' keeps that choice.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Each Completed event is raised only from its matching OnXxxOperationCompleted callback.
        ''' </summary>
        Public Event CheckConnectionCompleted As CheckConnectionCompletedEventHandler

        ''' <summary>
        ''' A handler attached after GetStamtabelRecordsAsync was called, but before the reply
        ''' arrives, still receives that reply. The callback reads the event's delegate field only
        ''' at completion, so removing the last handler in that window drops the reply.
        ''' </summary>
        Public Event GetStamtabelRecordsCompleted As GetStamtabelRecordsCompletedEventHandler

        ''' <summary>
        ''' One event serves every GetAdmInfoAsync call on this instance. With several calls
        ''' pending, a handler must compare e.UserState with the object it passed, and that object
        ''' is Nothing for calls made through the six-argument overload.
        ''' </summary>
        Public Event GetAdmInfoCompleted As GetAdmInfoCompletedEventHandler

        ''' <summary>
        ''' KeepSessionCompleted is raised on the SynchronizationContext captured when
        ''' KeepSessionAsync was called. From a Windows Forms thread, that is the UI thread. Where
        ''' no context is installed, the default context runs the handler on a thread-pool thread,
        ''' at the same time as the code that started the call.
        ''' </summary>
        Public Event KeepSessionCompleted As KeepSessionCompletedEventHandler

        ''' <summary>
        ''' When CancelAsync is called with the userState of a pending CreateJournaalPost request,
        ''' the completion still arrives through this event, with e.Cancelled set to True.
        ''' </summary>
        Public Event CreateJournaalPostCompleted As CreateJournaalPostCompletedEventHandler

        Public Event CreateVerkooporderCompleted As CreateVerkooporderCompletedEventHandler

        Public Event DeleteVerkooporderCompleted As DeleteVerkooporderCompletedEventHandler

        Public Event CreateVerkooporderRegelCompleted As CreateVerkooporderRegelCompletedEventHandler

        Public Event UpdateVerkooporderRegelCompleted As UpdateVerkooporderRegelCompletedEventHandler

        Public Event DeleteVerkooporderRegelCompleted As DeleteVerkooporderRegelCompletedEventHandler

        Public Event CreateVerkoopContractCompleted As CreateVerkoopContractCompletedEventHandler

        Public Event DeleteVerkoopContractCompleted As DeleteVerkoopContractCompletedEventHandler

        Public Event CreateVerkoopContractRegelCompleted As CreateVerkoopContractRegelCompletedEventHandler

        Public Event UpdateVerkoopContractRegelCompleted As UpdateVerkoopContractRegelCompletedEventHandler

        Public Event DeleteVerkoopContractRegelCompleted As DeleteVerkoopContractRegelCompletedEventHandler

        Public Event CreateStamTabelRecordCompleted As CreateStamTabelRecordCompletedEventHandler

        Public Event UpdateJournaalPostCompleted As UpdateJournaalPostCompletedEventHandler

        Public Event DeleteJournaalpostCompleted As DeleteJournaalpostCompletedEventHandler

        Public Event UpdateStamTabelRecordCompleted As UpdateStamTabelRecordCompletedEventHandler

        Public Event DeleteStamTabelRecordCompleted As DeleteStamTabelRecordCompletedEventHandler

        ''' <summary>
        ''' Only OnRunActieOperationCompleted raises this event, and only InvokeAsync reaches that
        ''' callback. A call made through the synchronous RunActie function therefore never raises
        ''' it.
        ''' </summary>
        Public Event RunActieCompleted As RunActieCompletedEventHandler

        ''' <summary>
        ''' With Wrapped literal style, each parameter name becomes an XML element name in the
        ''' request. Renaming a parameter therefore changes the message the service receives. The
        ''' first string is the SOAPAction header. Invoke finds this method's serialization details
        ''' by the name passed to it, so that string must match the Function name exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CheckConnection", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckConnection() As Boolean
            ' New Object(-1) {} is an empty array, because this operation sends no parameters.
            ' results(0) holds the Boolean the service returns.
            Dim results() As Object = Me.Invoke("CheckConnection", New Object(-1) {})
            ' CType turns a Nothing entry into False rather than throwing, so this Boolean cannot
            ' distinguish a missing value from an explicit False. Faults and transport errors
            ' never reach this line, because Invoke throws them first.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Every call through this overload uses the same userState, Nothing. While such a call of
        ''' any operation is pending on this instance, starting another with Nothing makes the base
        ''' InvokeAsync throw InvalidOperationException. Overlapping calls therefore need the
        ''' userState overloads with distinct objects.
        ''' </summary>
        Public Overloads Sub CheckConnectionAsync()
            ' The overload without userState passes Nothing as userState.
            Me.CheckConnectionAsync(Nothing)
        End Sub

        ''' <summary>
        ''' The call returns as soon as the request has been started. userState comes back as
        ''' e.UserState and is the key CancelAsync uses to abort this call, so it should be an
        ''' object the caller keeps and can compare.
        ''' </summary>
        Public Overloads Sub CheckConnectionAsync(ByVal userState As Object)
            If (Me.CheckConnectionOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the callback to this instance, so the reply is raised as an
                ' event of the proxy that sent the request, with Me as sender.
                Me.CheckConnectionOperationCompleted = AddressOf Me.OnCheckConnectionOperationCompleted
            End If
            ' The empty argument array matches the parameterless synchronous CheckConnection. Both
            ' calls serialize through the method description found by the name "CheckConnection".
            Me.InvokeAsync("CheckConnection", New Object(-1) {}, Me.CheckConnectionOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' This runs once for each CheckConnectionAsync call that completes, fails or is cancelled,
        ''' on the context InvokeAsync captured. arg is the InvokeCompletedEventArgs that
        ''' InvokeAsync posts.
        ''' </summary>
        Private Sub OnCheckConnectionOperationCompleted(ByVal arg As Object)
            ' The field is read when the reply arrives, not when the request started, so the
            ' handlers attached at that moment decide whether anything is raised.
            If (Not (Me.CheckConnectionCompletedEvent) Is Nothing) Then
                ' The cast succeeds for the object InvokeAsync passes. Any other caller of this
                ' delegate that passed something else would get InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Of the four values, Error, Cancelled and UserState go to the
                ' AsyncCompletedEventArgs base and appear on e. Error holds any exception the
                ' request raised, such as a SoapException for a fault that the synchronous
                ' CheckConnection would have thrown.
                RaiseEvent CheckConnectionCompleted(Me, New CheckConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The SOAPAction and both namespaces must match the service exactly. In Wrapped Literal
        ''' style, the request's wrapper element is named after the operation and placed in
        ''' RequestNamespace, and the reply's elements are looked for in ResponseNamespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetStamtabelRecords", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByRef Records As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' results(0) is the return value, and the ByRef parameters follow in signature order:
            ' Records is results(1) and foutmelding is results(2). Reordering the ByRef parameters
            ' without changing these indexes gives an InvalidCastException between DataSet and
            ' String. Both ByRef values are also sent in the request with whatever they held
            ' before the call. A SOAP fault reaches the caller as a SoapException from Invoke, not
            ' as a False result.
            Dim results() As Object = Me.Invoke("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding})
            ' Records now refers to the object from results(1), so the DataSet passed in can no
            ' longer be reached through the caller's variable. A Nothing entry leaves the variable
            ' Nothing, even when the call returns True.
            Records = CType(results(1),System.Data.DataSet)
            ' foutmelding is overwritten on every call that returns normally, whether the result
            ' is True or False, so a message left from an earlier call never survives into this
            ' one.
            foutmelding = CType(results(2),String)
            ' The output assignments above run before this return, so the outputs are already set
            ' when the service answers False.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' The async overloads take the ByRef outputs ByVal. Their current values are sent, and the
        ''' replies arrive only through GetStamtabelRecordsCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByVal Records As System.Data.DataSet, ByVal foutmelding As String)
            ' This passes Nothing as userState and so shares the limit on overlapping calls that
            ' applies to every overload without userState.
            Me.GetStamtabelRecordsAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Every parameter here is ByVal, so the reply cannot change any of the caller's variables.
        ''' Selectie, Records and foutmelding are sent in the same order as in the synchronous call.
        ''' </summary>
        Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByVal Records As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            ' The callback delegate is created on the first async call and reused for every later
            ' call of this operation.
            If (Me.GetStamtabelRecordsOperationCompleted Is Nothing) Then
                Me.GetStamtabelRecordsOperationCompleted = AddressOf Me.OnGetStamtabelRecordsOperationCompleted
            End If
            ' InvokeAsync returns at once. Completion is posted to the SynchronizationContext
            ' captured here, which is the UI thread when the call starts from a Windows Forms
            ' control.
            Me.InvokeAsync("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding}, Me.GetStamtabelRecordsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' GetStamtabelRecordsCompletedEvent is the delegate field VB declares behind the event.
        ''' When no handler is attached, the result is dropped, including any error or cancellation.
        ''' </summary>
        Private Sub OnGetStamtabelRecordsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetStamtabelRecordsCompletedEvent) Is Nothing) Then
                ' The cast takes the InvokeCompletedEventArgs posted by InvokeAsync. Its Error,
                ' Cancelled and UserState values are what the handler sees on e.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation arrive in the event arguments rather than as a thrown
                ' exception. Handlers should check Error and Cancelled before reading results.
                RaiseEvent GetStamtabelRecordsCompleted(Me, New GetStamtabelRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This uses the same Literal, Wrapped layout as GetStamtabelRecords under its own
        ''' SOAPAction. The argument array below lists the parameters in signature order, which is
        ''' the order in which the wrapper's child elements are written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetAdmInfo", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdmInfo(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByRef Records As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' The layout matches GetStamtabelRecords: results(1) is Records, and results(2) is
            ' foutmelding.
            Dim results() As Object = Me.Invoke("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding})
            ' The caller's Records reference is replaced even when the call returns False. Code
            ' that still needs the DataSet it passed in must keep a second reference to it before
            ' the call.
            Records = CType(results(1),System.Data.DataSet)
            ' A reply without a message leaves foutmelding Nothing rather than keeping the value
            ' the caller sent.
            foutmelding = CType(results(2),String)
            ' The Boolean is read last. If an earlier cast throws, nothing is returned, and
            ' outputs assigned before the failure keep their new values when they were passed as
            ' plain variables.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByVal Records As System.Data.DataSet, ByVal foutmelding As String)
            ' This passes Nothing as userState, so two overlapping GetAdmInfo calls made through
            ' this overload would collide on that shared key.
            Me.GetAdmInfoAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Selectie is ByVal in the synchronous call as well. Records and foutmelding are also
        ''' ByVal here, so the reply never changes the caller's variables.
        ''' </summary>
        Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByVal Records As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.GetAdmInfoOperationCompleted Is Nothing) Then
                Me.GetAdmInfoOperationCompleted = AddressOf Me.OnGetAdmInfoOperationCompleted
            End If
            ' A SOAP fault from the service is reported through GetAdmInfoCompleted, not thrown
            ' here. A userState that is already in use by a pending call is refused at once with
            ' InvalidOperationException.
            Me.InvokeAsync("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding}, Me.GetAdmInfoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' GetAdmInfo replies arrive here through GetAdmInfoOperationCompleted, once for each
        ''' GetAdmInfoAsync call, whatever its outcome.
        ''' </summary>
        Private Sub OnGetAdmInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAdmInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives Me as sender, so a handler shared between several proxies
                ' can tell which instance sent the request.
                RaiseEvent GetAdmInfoCompleted(Me, New GetAdmInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' KeepSession sends only the three identifying strings and foutmelding, so its wrapper
        ''' element carries four children in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/KeepSession", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KeepSession(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef foutmelding As String) As Boolean
            ' KeepSession returns no data set, so foutmelding is results(1).
            Dim results() As Object = Me.Invoke("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, foutmelding})
            ' foutmelding is the only output, and no DataSet is replaced, so a KeepSession call
            ' leaves every data set the caller holds untouched.
            foutmelding = CType(results(1),String)
            ' The Boolean from the service is returned after foutmelding has been set, whatever
            ' that Boolean is.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Nothing is used as userState here, so a second KeepSession started this way before the
        ''' first completes is refused.
        ''' </summary>
        Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal foutmelding As String)
            Me.KeepSessionAsync(PartnerKey, Omgevingscode, SessionId, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' foutmelding is sent in the request even though this overload cannot receive the message
        ''' that comes back.
        ''' </summary>
        Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.KeepSessionOperationCompleted Is Nothing) Then
                Me.KeepSessionOperationCompleted = AddressOf Me.OnKeepSessionOperationCompleted
            End If
            ' The four arguments must stay in the order the synchronous KeepSession uses, since
            ' both calls serialize through the same method description.
            Me.InvokeAsync("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, foutmelding}, Me.KeepSessionOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' This runs on the captured context once for each KeepSessionAsync call, including calls
        ''' that failed or were cancelled.
        ''' </summary>
        Private Sub OnKeepSessionOperationCompleted(ByVal arg As Object)
            If (Not (Me.KeepSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.Error and e.Cancelled tell a handler whether the KeepSession request
                ' completed, and a handler should check them before acting on the call.
                RaiseEvent KeepSessionCompleted(Me, New KeepSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' CreateJournaalPost is the only operation here whose key output is a String array, so its
        ''' reply element must serialize as an array for results(2) to cast.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateJournaalPost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateJournaalPost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As System.Data.DataSet, ByRef Primarykey() As String, ByRef foutmelding As String) As Boolean
            ' Journaalpost is both sent and replaced by the DataSet in the reply. After the call,
            ' the caller's variable refers to the returned object. Primarykey is a String array
            ' here, unlike the single String used by the other journal-entry and master-record
            ' operations. results(1) is Journaalpost, results(2) is Primarykey and results(3) is
            ' foutmelding.
            Dim results() As Object = Me.Invoke("CreateJournaalPost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, foutmelding})
            ' Journaalpost now refers to the DataSet from the reply. Changes the service made are
            ' visible only through this new reference, not through the object the caller sent.
            Journaalpost = CType(results(1),System.Data.DataSet)
            ' The array arrives as results(2), and CType to String() keeps it as sent. For
            ' example, a reply carrying two keys gives Primarykey.Length = 2, and a reply with no
            ' keys element leaves Primarykey as Nothing rather than an empty array.
            Primarykey = CType(results(2),String())
            ' The message in results(3) replaces foutmelding even on success, when it may be
            ' Nothing.
            foutmelding = CType(results(3),String)
            ' The return value is read last, after all three outputs have been set from the reply.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Primarykey and Journaalpost are passed ByVal here. The returned key array and data set
        ''' are available only in CreateJournaalPostCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub CreateJournaalPostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As System.Data.DataSet, ByVal Primarykey() As String, ByVal foutmelding As String)
            ' The six-argument overload forwards Nothing as userState, so it cannot be cancelled
            ' separately from other calls started the same way.
            Me.CreateJournaalPostAsync(PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Journaalpost and Primarykey are sent as passed. The caller's variables keep their
        ''' references, because nothing is assigned back to them here.
        ''' </summary>
        Public Overloads Sub CreateJournaalPostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As System.Data.DataSet, ByVal Primarykey() As String, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.CreateJournaalPostOperationCompleted Is Nothing) Then
                Me.CreateJournaalPostOperationCompleted = AddressOf Me.OnCreateJournaalPostOperationCompleted
            End If
            ' The argument array mirrors the synchronous call in order: the three identifying
            ' strings, Journaalpost, Primarykey, then foutmelding.
            Me.InvokeAsync("CreateJournaalPost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, foutmelding}, Me.CreateJournaalPostOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of each CreateJournaalPostAsync call lands here, on the context captured when
        ''' that call started.
        ''' </summary>
        Private Sub OnCreateJournaalPostOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateJournaalPostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.UserState is the object the caller passed, or Nothing, and it is the only
                ' field that links this completion to a particular posting.
                RaiseEvent CreateJournaalPostCompleted(Me, New CreateJournaalPostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' CreateVerkooporder returns its order number as an Integer, unlike the String keys of the
        ''' journal-entry and master-record operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkooporder", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateVerkooporder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Verkooporder As System.Data.DataSet, ByRef ORDNR As Integer, ByRef foutmelding As String) As Boolean
            ' ORDNR is an Integer unboxed from results(2), after Verkooporder in results(1).
            ' foutmelding is results(3).
            Dim results() As Object = Me.Invoke("CreateVerkooporder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, foutmelding})
            ' Verkooporder is replaced by the reply's DataSet, so the caller's variable no longer
            ' refers to the object it sent.
            Verkooporder = CType(results(1),System.Data.DataSet)
            ' ORDNR arrives as a boxed Integer, and CType unboxes it. A Nothing entry would become
            ' 0, so ORDNR = 0 after the call may mean that no number came back.
            ORDNR = CType(results(2),Integer)
            ' foutmelding is taken from results(3), the last of the three outputs.
            foutmelding = CType(results(3),String)
            ' The Boolean is returned only after ORDNR and Verkooporder have been set, so they
            ' hold the reply's values even when it is False.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' ORDNR is passed ByVal and boxed into the argument array, so its current value, such as 0
        ''' for a new order, is what gets sent.
        ''' </summary>
        Public Overloads Sub CreateVerkooporderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As System.Data.DataSet, ByVal ORDNR As Integer, ByVal foutmelding As String)
            Me.CreateVerkooporderAsync(PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Because ORDNR is ByVal here, the number the service assigns never reaches the caller's
        ''' variable through this call.
        ''' </summary>
        Public Overloads Sub CreateVerkooporderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As System.Data.DataSet, ByVal ORDNR As Integer, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.CreateVerkooporderOperationCompleted Is Nothing) Then
                Me.CreateVerkooporderOperationCompleted = AddressOf Me.OnCreateVerkooporderOperationCompleted
            End If
            ' The boxed ORDNR takes the fifth slot of the array, matching its position in the
            ' synchronous signature.
            Me.InvokeAsync("CreateVerkooporder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, foutmelding}, Me.CreateVerkooporderOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Each CreateVerkooporderAsync call ends here exactly once, whether it completed, failed
        ''' or was cancelled.
        ''' </summary>
        Private Sub OnCreateVerkooporderOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateVerkooporderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler must test e.Error before treating the order as created, because a
                ' fault arrives here instead of being thrown.
                RaiseEvent CreateVerkooporderCompleted(Me, New CreateVerkooporderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' DeleteVerkooporder is the only operation here whose message element is afoutmelding
        ''' rather than foutmelding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteVerkooporder", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteVerkooporder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef afoutmelding As String) As Boolean
            ' The message parameter is named afoutmelding here. Because parameter names become
            ' element names, renaming it to match the other operations would change the XML
            ' element this service expects.
            Dim results() As Object = Me.Invoke("DeleteVerkooporder", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, afoutmelding})
            ' afoutmelding is read from results(1), the single output after the Boolean.
            afoutmelding = CType(results(1),String)
            ' False comes back as a value here, while a SOAP fault is thrown from Invoke above and
            ' never reaches this line.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This keeps the parameter name afoutmelding for the same reason as the synchronous call
        ''' above.
        ''' </summary>
        Public Overloads Sub DeleteVerkooporderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal afoutmelding As String)
            ' This forwards Nothing as userState, with the usual limit of one such pending call
            ' per instance.
            Me.DeleteVerkooporderAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, afoutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Mutatie and afoutmelding are sent as passed. Neither variable is changed when the reply
        ''' arrives.
        ''' </summary>
        Public Overloads Sub DeleteVerkooporderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal afoutmelding As String, ByVal userState As Object)
            If (Me.DeleteVerkooporderOperationCompleted Is Nothing) Then
                Me.DeleteVerkooporderOperationCompleted = AddressOf Me.OnDeleteVerkooporderOperationCompleted
            End If
            ' The array order, ending with afoutmelding, must match the synchronous call, since
            ' both calls use the same method description.
            Me.InvokeAsync("DeleteVerkooporder", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, afoutmelding}, Me.DeleteVerkooporderOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' This is the completion point for DeleteVerkooporderAsync, reached through
        ''' DeleteVerkooporderOperationCompleted.
        ''' </summary>
        Private Sub OnDeleteVerkooporderOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteVerkooporderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.Cancelled is True when CancelAsync stopped this delete, and the order's state
                ' on the service is then unknown to the caller.
                RaiseEvent DeleteVerkooporderCompleted(Me, New DeleteVerkooporderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The order lines travel as a DataSet both ways, so the element name VerkooporderRegels
        ''' must match on request and reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkooporderRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateVerkooporderRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef VerkooporderRegels As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' VerkooporderRegels is sent and replaced by the returned DataSet in results(1).
            ' foutmelding is results(2).
            Dim results() As Object = Me.Invoke("CreateVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, VerkooporderRegels, foutmelding})
            ' VerkooporderRegels is replaced by the reply's DataSet, even when the call returns
            ' False.
            VerkooporderRegels = CType(results(1),System.Data.DataSet)
            ' The message element follows the data set, so it sits at results(2).
            foutmelding = CType(results(2),String)
            ' The outputs are set before this return, so the caller sees them whatever Boolean
            ' comes back.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This passes Nothing as userState and forwards every other argument unchanged.
        ''' </summary>
        Public Overloads Sub CreateVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal VerkooporderRegels As System.Data.DataSet, ByVal foutmelding As String)
            Me.CreateVerkooporderRegelAsync(PartnerKey, Omgevingscode, SessionId, VerkooporderRegels, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' The caller's VerkooporderRegels reference is not replaced by this overload, unlike in
        ''' the synchronous call.
        ''' </summary>
        Public Overloads Sub CreateVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal VerkooporderRegels As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.CreateVerkooporderRegelOperationCompleted Is Nothing) Then
                Me.CreateVerkooporderRegelOperationCompleted = AddressOf Me.OnCreateVerkooporderRegelOperationCompleted
            End If
            Me.InvokeAsync("CreateVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, VerkooporderRegels, foutmelding}, Me.CreateVerkooporderRegelOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' This runs once for each CreateVerkooporderRegelAsync call, on the captured context.
        ''' </summary>
        Private Sub OnCreateVerkooporderRegelOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateVerkooporderRegelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Faults and cancellations for order-line creation surface only in e.Error and
                ' e.Cancelled.
                RaiseEvent CreateVerkooporderRegelCompleted(Me, New CreateVerkooporderRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' UpdateVerkooporderRegel sends its changes as Mutatie and gets back only a Boolean and a
        ''' message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateVerkooporderRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateVerkooporderRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' Mutatie is passed ByVal and is not returned. Only foutmelding comes back, in
            ' results(1).
            Dim results() As Object = Me.Invoke("UpdateVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
            ' With Mutatie ByVal, the caller's DataSet reference is the same object after the
            ' call.
            foutmelding = CType(results(1),String)
            ' The Boolean is read after foutmelding has been set.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Nothing as userState means only one such update can be pending per proxy.
        ''' </summary>
        Public Overloads Sub UpdateVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String)
            Me.UpdateVerkooporderRegelAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Every argument is ByVal, so the reply does not alter any caller variable.
        ''' </summary>
        Public Overloads Sub UpdateVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.UpdateVerkooporderRegelOperationCompleted Is Nothing) Then
                Me.UpdateVerkooporderRegelOperationCompleted = AddressOf Me.OnUpdateVerkooporderRegelOperationCompleted
            End If
            Me.InvokeAsync("UpdateVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.UpdateVerkooporderRegelOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of UpdateVerkooporderRegelAsync arrives here.
        ''' </summary>
        Private Sub OnUpdateVerkooporderRegelOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateVerkooporderRegelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler checks e.Error to learn whether the update request failed.
                RaiseEvent UpdateVerkooporderRegelCompleted(Me, New UpdateVerkooporderRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This delete takes the same five parameters as the other Mutatie-based deletes, under its
        ''' own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteVerkooporderRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteVerkooporderRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' Only foutmelding comes back, in results(1). Mutatie is sent and not replaced.
            Dim results() As Object = Me.Invoke("DeleteVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
            ' The reply's message replaces foutmelding in every normal return.
            foutmelding = CType(results(1),String)
            ' The Boolean is returned last.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String)
            Me.DeleteVerkooporderRegelAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Mutatie and foutmelding are sent as passed and left unchanged.
        ''' </summary>
        Public Overloads Sub DeleteVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.DeleteVerkooporderRegelOperationCompleted Is Nothing) Then
                Me.DeleteVerkooporderRegelOperationCompleted = AddressOf Me.OnDeleteVerkooporderRegelOperationCompleted
            End If
            Me.InvokeAsync("DeleteVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.DeleteVerkooporderRegelOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of DeleteVerkooporderRegelAsync arrives here.
        ''' </summary>
        Private Sub OnDeleteVerkooporderRegelOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteVerkooporderRegelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.Cancelled marks a delete stopped by CancelAsync.
                RaiseEvent DeleteVerkooporderRegelCompleted(Me, New DeleteVerkooporderRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' CreateVerkoopContract returns its contract key as a String, ONDERHCTR, not as an Integer
        ''' like ORDNR.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkoopContract", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateVerkoopContract(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Contracten As System.Data.DataSet, ByRef ONDERHCTR As String, ByRef foutmelding As String) As Boolean
            ' ONDERHCTR is a String returned in results(2), after the Contracten DataSet in
            ' results(1). foutmelding is results(3).
            Dim results() As Object = Me.Invoke("CreateVerkoopContract", New Object() {PartnerKey, Omgevingscode, SessionId, Contracten, ONDERHCTR, foutmelding})
            ' Contracten is replaced by the reply's DataSet, even when the call returns False.
            Contracten = CType(results(1),System.Data.DataSet)
            ' ONDERHCTR is read as a String from results(2). A Nothing entry leaves it Nothing.
            ONDERHCTR = CType(results(2),String)
            ' foutmelding comes from results(3).
            foutmelding = CType(results(3),String)
            ' All three outputs are assigned before the Boolean is returned.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateVerkoopContractAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Contracten As System.Data.DataSet, ByVal ONDERHCTR As String, ByVal foutmelding As String)
            Me.CreateVerkoopContractAsync(PartnerKey, Omgevingscode, SessionId, Contracten, ONDERHCTR, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Contracten and ONDERHCTR are ByVal, so the key the service assigns never reaches the
        ''' caller's variables through this overload.
        ''' </summary>
        Public Overloads Sub CreateVerkoopContractAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Contracten As System.Data.DataSet, ByVal ONDERHCTR As String, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.CreateVerkoopContractOperationCompleted Is Nothing) Then
                Me.CreateVerkoopContractOperationCompleted = AddressOf Me.OnCreateVerkoopContractOperationCompleted
            End If
            ' ONDERHCTR is sent in the fifth slot with whatever value the caller passed.
            Me.InvokeAsync("CreateVerkoopContract", New Object() {PartnerKey, Omgevingscode, SessionId, Contracten, ONDERHCTR, foutmelding}, Me.CreateVerkoopContractOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of CreateVerkoopContractAsync arrives here.
        ''' </summary>
        Private Sub OnCreateVerkoopContractOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateVerkoopContractCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler should test e.Error before treating the contract as created.
                RaiseEvent CreateVerkoopContractCompleted(Me, New CreateVerkoopContractCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This delete sends Mutatie and returns only a Boolean and a message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteVerkoopContract", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteVerkoopContract(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' Only foutmelding comes back, in results(1).
            Dim results() As Object = Me.Invoke("DeleteVerkoopContract", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
            ' The message replaces foutmelding on every normal return.
            foutmelding = CType(results(1),String)
            ' The Boolean is read last.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteVerkoopContractAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String)
            Me.DeleteVerkoopContractAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Both data arguments are ByVal, so the caller's variables are left unchanged by the
        ''' reply.
        ''' </summary>
        Public Overloads Sub DeleteVerkoopContractAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.DeleteVerkoopContractOperationCompleted Is Nothing) Then
                Me.DeleteVerkoopContractOperationCompleted = AddressOf Me.OnDeleteVerkoopContractOperationCompleted
            End If
            Me.InvokeAsync("DeleteVerkoopContract", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.DeleteVerkoopContractOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of DeleteVerkoopContractAsync arrives here.
        ''' </summary>
        Private Sub OnDeleteVerkoopContractOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteVerkoopContractCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.Error carries any fault from the delete.
                RaiseEvent DeleteVerkoopContractCompleted(Me, New DeleteVerkoopContractCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Contract lines travel as a DataSet named ContractRegels in both request and reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkoopContractRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateVerkoopContractRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef ContractRegels As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' ContractRegels is sent and replaced by results(1). foutmelding is results(2).
            Dim results() As Object = Me.Invoke("CreateVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, ContractRegels, foutmelding})
            ' ContractRegels is replaced by the reply's DataSet, whatever Boolean the service
            ' returns.
            ContractRegels = CType(results(1),System.Data.DataSet)
            ' foutmelding follows at results(2).
            foutmelding = CType(results(2),String)
            ' The Boolean is returned after both outputs have been set.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal ContractRegels As System.Data.DataSet, ByVal foutmelding As String)
            Me.CreateVerkoopContractRegelAsync(PartnerKey, Omgevingscode, SessionId, ContractRegels, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' ContractRegels is ByVal here, so the caller's reference stays on the DataSet it sent.
        ''' </summary>
        Public Overloads Sub CreateVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal ContractRegels As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.CreateVerkoopContractRegelOperationCompleted Is Nothing) Then
                Me.CreateVerkoopContractRegelOperationCompleted = AddressOf Me.OnCreateVerkoopContractRegelOperationCompleted
            End If
            Me.InvokeAsync("CreateVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, ContractRegels, foutmelding}, Me.CreateVerkoopContractRegelOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of CreateVerkoopContractRegelAsync arrives here.
        ''' </summary>
        Private Sub OnCreateVerkoopContractRegelOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateVerkoopContractRegelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.Cancelled is True when CancelAsync stopped the request.
                RaiseEvent CreateVerkoopContractRegelCompleted(Me, New CreateVerkoopContractRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The update sends Mutatie and returns only a Boolean and a message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateVerkoopContractRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateVerkoopContractRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' Only foutmelding comes back, in results(1). Mutatie is not replaced.
            Dim results() As Object = Me.Invoke("UpdateVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
            ' foutmelding is overwritten on every normal return.
            foutmelding = CType(results(1),String)
            ' The Boolean is read last.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String)
            Me.UpdateVerkoopContractRegelAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' All arguments are ByVal, so the reply changes no caller variable.
        ''' </summary>
        Public Overloads Sub UpdateVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.UpdateVerkoopContractRegelOperationCompleted Is Nothing) Then
                Me.UpdateVerkoopContractRegelOperationCompleted = AddressOf Me.OnUpdateVerkoopContractRegelOperationCompleted
            End If
            Me.InvokeAsync("UpdateVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.UpdateVerkoopContractRegelOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of UpdateVerkoopContractRegelAsync arrives here.
        ''' </summary>
        Private Sub OnUpdateVerkoopContractRegelOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateVerkoopContractRegelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A fault from the update appears in e.Error rather than as an exception.
                RaiseEvent UpdateVerkoopContractRegelCompleted(Me, New UpdateVerkoopContractRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The contract-line delete uses the same five parameters as the other Mutatie deletes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteVerkoopContractRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteVerkoopContractRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' Only foutmelding comes back, in results(1).
            Dim results() As Object = Me.Invoke("DeleteVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
            ' The message in results(1) replaces foutmelding.
            foutmelding = CType(results(1),String)
            ' The Boolean is returned after the message has been set.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String)
            Me.DeleteVerkoopContractRegelAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Mutatie and foutmelding are sent unchanged and not written back.
        ''' </summary>
        Public Overloads Sub DeleteVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.DeleteVerkoopContractRegelOperationCompleted Is Nothing) Then
                Me.DeleteVerkoopContractRegelOperationCompleted = AddressOf Me.OnDeleteVerkoopContractRegelOperationCompleted
            End If
            Me.InvokeAsync("DeleteVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.DeleteVerkoopContractRegelOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of DeleteVerkoopContractRegelAsync arrives here.
        ''' </summary>
        Private Sub OnDeleteVerkoopContractRegelOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteVerkoopContractRegelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler checks e.Error and e.Cancelled before relying on the delete.
                RaiseEvent DeleteVerkoopContractRegelCompleted(Me, New DeleteVerkoopContractRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' CreateStamTabelRecord returns its key as a single String, unlike the String array from
        ''' CreateJournaalPost.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateStamTabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As System.Data.DataSet, ByRef Primarykey As String, ByRef foutmelding As String) As Boolean
            ' Stamtabel is passed ByVal and is not returned. Primarykey is a single String in
            ' results(1), and foutmelding is results(2).
            Dim results() As Object = Me.Invoke("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, foutmelding})
            ' Primarykey takes results(1), because Stamtabel is ByVal and has no slot in the
            ' reply.
            Primarykey = CType(results(1),String)
            ' foutmelding is results(2).
            foutmelding = CType(results(2),String)
            ' The Boolean is returned after the key and the message have been set.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As System.Data.DataSet, ByVal Primarykey As String, ByVal foutmelding As String)
            Me.CreateStamTabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Primarykey is ByVal here, so the new record's key never reaches the caller's variable
        ''' through this overload.
        ''' </summary>
        Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As System.Data.DataSet, ByVal Primarykey As String, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.CreateStamTabelRecordOperationCompleted Is Nothing) Then
                Me.CreateStamTabelRecordOperationCompleted = AddressOf Me.OnCreateStamTabelRecordOperationCompleted
            End If
            Me.InvokeAsync("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, foutmelding}, Me.CreateStamTabelRecordOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of CreateStamTabelRecordAsync arrives here.
        ''' </summary>
        Private Sub OnCreateStamTabelRecordOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateStamTabelRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.Error reports a failed creation.
                RaiseEvent CreateStamTabelRecordCompleted(Me, New CreateStamTabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' UpdateJournaalPost identifies the entry by a single String Primarykey and sends the full
        ''' Journaalpost DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateJournaalPost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateJournaalPost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' Primarykey comes before Journaalpost in both the signature and the argument array.
            ' The two orders must match, because Wrapped style serializes the array in parameter
            ' order. Journaalpost is passed ByVal here, so only foutmelding comes back, in
            ' results(1).
            Dim results() As Object = Me.Invoke("UpdateJournaalPost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, foutmelding})
            ' foutmelding is the only output and lands at results(1).
            foutmelding = CType(results(1),String)
            ' The Boolean is read after foutmelding has been set.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateJournaalPostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As System.Data.DataSet, ByVal foutmelding As String)
            Me.UpdateJournaalPostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Primarykey still comes before Journaalpost in this signature, matching the synchronous
        ''' call.
        ''' </summary>
        Public Overloads Sub UpdateJournaalPostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.UpdateJournaalPostOperationCompleted Is Nothing) Then
                Me.UpdateJournaalPostOperationCompleted = AddressOf Me.OnUpdateJournaalPostOperationCompleted
            End If
            ' The array keeps Primarykey in the fourth slot and Journaalpost in the fifth.
            Me.InvokeAsync("UpdateJournaalPost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, foutmelding}, Me.UpdateJournaalPostOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of UpdateJournaalPostAsync arrives here.
        ''' </summary>
        Private Sub OnUpdateJournaalPostOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateJournaalPostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler tests e.Error before treating the entry as updated.
                RaiseEvent UpdateJournaalPostCompleted(Me, New UpdateJournaalPostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' DeleteJournaalpost identifies the entry only by Primarykey and sends no DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByRef foutmelding As String) As Boolean
            ' The lower-case p in "DeleteJournaalpost" matches the Function name and the
            ' SOAPAction. The name lookup in Invoke depends on that exact spelling.
            Dim results() As Object = Me.Invoke("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, foutmelding})
            ' The message in results(1) replaces foutmelding.
            foutmelding = CType(results(1),String)
            ' The Boolean is returned last.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal foutmelding As String)
            Me.DeleteJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Primarykey and foutmelding are sent as passed.
        ''' </summary>
        Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.DeleteJournaalpostOperationCompleted Is Nothing) Then
                Me.DeleteJournaalpostOperationCompleted = AddressOf Me.OnDeleteJournaalpostOperationCompleted
            End If
            Me.InvokeAsync("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, foutmelding}, Me.DeleteJournaalpostOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of DeleteJournaalpostAsync arrives here.
        ''' </summary>
        Private Sub OnDeleteJournaalpostOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteJournaalpostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.Cancelled is True when CancelAsync stopped the delete.
                RaiseEvent DeleteJournaalpostCompleted(Me, New DeleteJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This master-record update sends Mutatie and returns only a Boolean and a message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateStamTabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' Only foutmelding comes back, in results(1).
            Dim results() As Object = Me.Invoke("UpdateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
            ' foutmelding is overwritten on every normal return.
            foutmelding = CType(results(1),String)
            ' The Boolean is read after foutmelding has been set.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String)
            Me.UpdateStamTabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' All arguments are ByVal, so the reply changes no caller variable.
        ''' </summary>
        Public Overloads Sub UpdateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.UpdateStamTabelRecordOperationCompleted Is Nothing) Then
                Me.UpdateStamTabelRecordOperationCompleted = AddressOf Me.OnUpdateStamTabelRecordOperationCompleted
            End If
            Me.InvokeAsync("UpdateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.UpdateStamTabelRecordOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of UpdateStamTabelRecordAsync arrives here.
        ''' </summary>
        Private Sub OnUpdateStamTabelRecordOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateStamTabelRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.Error carries any fault from the update.
                RaiseEvent UpdateStamTabelRecordCompleted(Me, New UpdateStamTabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This master-record delete uses the same five-parameter shape as UpdateStamTabelRecord.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteStamTabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' Only foutmelding comes back, in results(1).
            Dim results() As Object = Me.Invoke("DeleteStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
            ' The message in results(1) replaces foutmelding.
            foutmelding = CType(results(1),String)
            ' The Boolean is returned last.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' This forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String)
            Me.DeleteStamTabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' Mutatie and foutmelding are sent unchanged and not written back.
        ''' </summary>
        Public Overloads Sub DeleteStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.DeleteStamTabelRecordOperationCompleted Is Nothing) Then
                Me.DeleteStamTabelRecordOperationCompleted = AddressOf Me.OnDeleteStamTabelRecordOperationCompleted
            End If
            Me.InvokeAsync("DeleteStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.DeleteStamTabelRecordOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of DeleteStamTabelRecordAsync arrives here.
        ''' </summary>
        Private Sub OnDeleteStamTabelRecordOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteStamTabelRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler checks e.Error before treating the record as deleted.
                RaiseEvent DeleteStamTabelRecordCompleted(Me, New DeleteStamTabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' RunActie takes no PartnerKey, Omgevingscode or SessionId. Only the action name and the
        ''' input data set are sent with the two outputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/RunActie", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RunActie(ByVal actie As String, ByVal ds_input As System.Data.DataSet, ByRef ds_output As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' ds_output is sent with its current value and replaced by results(1). foutmelding is
            ' results(2).
            Dim results() As Object = Me.Invoke("RunActie", New Object() {actie, ds_input, ds_output, foutmelding})
            ' ds_output now refers to the reply's DataSet, even when RunActie returns False.
            ds_output = CType(results(1),System.Data.DataSet)
            ' foutmelding is results(2), after the output data set.
            foutmelding = CType(results(2),String)
            ' The Boolean is returned after both outputs have been set.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' ds_output and foutmelding are passed ByVal here. Their results come only through
        ''' RunActieCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub RunActieAsync(ByVal actie As String, ByVal ds_input As System.Data.DataSet, ByVal ds_output As System.Data.DataSet, ByVal foutmelding As String)
            ' The overload without userState passes Nothing as userState.
            Me.RunActieAsync(actie, ds_input, ds_output, foutmelding, Nothing)
        End Sub

        ''' <summary>
        ''' All four arguments are ByVal, so ds_output keeps the reference the caller passed.
        ''' </summary>
        Public Overloads Sub RunActieAsync(ByVal actie As String, ByVal ds_input As System.Data.DataSet, ByVal ds_output As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            If (Me.RunActieOperationCompleted Is Nothing) Then
                Me.RunActieOperationCompleted = AddressOf Me.OnRunActieOperationCompleted
            End If
            ' The argument order is actie, ds_input, ds_output, foutmelding, the same as in the
            ' synchronous call.
            Me.InvokeAsync("RunActie", New Object() {actie, ds_input, ds_output, foutmelding}, Me.RunActieOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion of RunActieAsync arrives here, on the context captured when the call started.
        ''' </summary>
        Private Sub OnRunActieOperationCompleted(ByVal arg As Object)
            If (Not (Me.RunActieCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' e.UserState is the object given to RunActieAsync, or Nothing when the
                ' four-argument overload was used.
                RaiseEvent RunActieCompleted(Me, New RunActieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The base CancelAsync is not public. This method makes it callable from outside the
        ''' proxy. It cancels the pending call that was started with the same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Nothing cancels the pending call that was started without a userState. A userState
            ' with no pending call on this instance is ignored.
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Only a URL whose host is localhost and whose port is 1024 or higher counts as local.
        ''' This test alone drives the credentials logic in the constructor and in the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL returns False before New Uri is reached, so a proxy whose URL is unset
            ' counts as not local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed URL, and that
            ' exception reaches whoever called the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every URL that parses but misses either condition falls through to False.
            Return false
        End Function
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CheckConnectionCompletedEventHandler(ByVal sender As Object, ByVal e As CheckConnectionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckConnectionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly, so outside code receives these objects
        ''' only through CheckConnectionCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' exception, cancelled and userState go to AsyncCompletedEventArgs, which exposes them
            ' as Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetStamtabelRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As GetStamtabelRecordsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetStamtabelRecordsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only exception, cancelled and userState are handed to the base, so these three are what
        ''' a GetStamtabelRecordsCompleted handler reads on e.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetAdmInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetAdmInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAdmInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub KeepSessionCompletedEventHandler(ByVal sender As Object, ByVal e As KeepSessionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class KeepSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CreateJournaalPostCompletedEventHandler(ByVal sender As Object, ByVal e As CreateJournaalPostCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateJournaalPostCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' For a cancelled CreateJournaalPost call, cancelled arrives as True and is exposed as
        ''' e.Cancelled.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CreateVerkooporderCompletedEventHandler(ByVal sender As Object, ByVal e As CreateVerkooporderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateVerkooporderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' userState here is the object the caller gave CreateVerkooporderAsync, or Nothing from
        ''' the six-argument overload.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeleteVerkooporderCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteVerkooporderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteVerkooporderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CreateVerkooporderRegelCompletedEventHandler(ByVal sender As Object, ByVal e As CreateVerkooporderRegelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateVerkooporderRegelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdateVerkooporderRegelCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateVerkooporderRegelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateVerkooporderRegelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeleteVerkooporderRegelCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteVerkooporderRegelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteVerkooporderRegelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CreateVerkoopContractCompletedEventHandler(ByVal sender As Object, ByVal e As CreateVerkoopContractCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateVerkoopContractCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeleteVerkoopContractCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteVerkoopContractCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteVerkoopContractCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CreateVerkoopContractRegelCompletedEventHandler(ByVal sender As Object, ByVal e As CreateVerkoopContractRegelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateVerkoopContractRegelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdateVerkoopContractRegelCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateVerkoopContractRegelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateVerkoopContractRegelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeleteVerkoopContractRegelCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteVerkoopContractRegelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteVerkoopContractRegelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CreateStamTabelRecordCompletedEventHandler(ByVal sender As Object, ByVal e As CreateStamTabelRecordCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateStamTabelRecordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' exception holds any fault from CreateStamTabelRecord and becomes e.Error.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdateJournaalPostCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateJournaalPostCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateJournaalPostCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeleteJournaalpostCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteJournaalpostCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteJournaalpostCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdateStamTabelRecordCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateStamTabelRecordCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateStamTabelRecordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub DeleteStamTabelRecordCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteStamTabelRecordCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteStamTabelRecordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub RunActieCompletedEventHandler(ByVal sender As Object, ByVal e As RunActieCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RunActieCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This follows the same pattern as every other EventArgs class in the file: the three base
        ''' values for a RunActie completion are set once, when the object is constructed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
End Namespace
