Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' SOAP client for the bookkeeping service. Every web method has a blocking form and an Async
''' form. The blocking form returns the service's success flag plus ByRef outputs. The Async
''' form reports through a matching Completed event. The binding name and namespace must match
''' the service description, or requests will not be recognised.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ws1_xmlSoap", [Namespace]:="https://garnebex.imuisonline.com/")>  _
Public Class ws1_xml
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' There is one completion callback per operation for the Async methods. Each callback is
    ''' built lazily and then reused.
    ''' </summary>
    Private LoginOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Stays Nothing until the first KeepSessionAsync call and then points at
    ''' OnKeepSessionOperationCompleted. The delegate carries no per-call data, so one instance
    ''' serves every pending KeepSession call.
    ''' </summary>
    Private KeepSessionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Follows the same lazy pattern for LogoutAsync. Pending Logout calls share it and are told
    ''' apart by their userState.
    ''' </summary>
    Private LogoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetStamtabelRecordsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAdmInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback for CreateJournaalpostAsync, assigned on first use. The per-call data travels in
    ''' InvokeAsync's userState, not in this field.
    ''' </summary>
    Private CreateJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CreateVerkoopOrderOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CreateStamTabelRecordOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateStamtabelRecordOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteStamtabelRecordOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback for CheckConnectionAsync. It is assigned on first use just like the twelve fields
    ''' above, even though that operation sends no parameters.
    ''' </summary>
    Private CheckConnectionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This becomes True once the caller sets UseDefaultCredentials, or when the constructor
    ''' starts with a non-local URL. While it is False, the Url setter may switch default
    ''' credentials back off.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' The endpoint comes from application settings. A localhost endpoint on port 1024 or above
    ''' gets the current Windows credentials automatically. That choice is recorded as implicit,
    ''' so a later move to a remote URL undoes it.
    ''' </summary>
    Public Sub New()
        ' Runs the SoapHttpClientProtocol constructor before anything reads or writes Url or
        ' credentials, so the shadowing setters below find the base properties already in place.
        ' If the base Url is still Nothing at that point, IsLocalFileSystemWebService returns
        ' False for it and the Url setter skips its credential branch during construction.
        MyBase.New
        ' Assigning through Me.Url runs the shadowing setter below, not only the base
        ' property.
        Me.Url = Global.ixrivex.ws1_xml.My.MySettings.Default.ixrivex_ws1_xml_ws1_xml
        ' For example, a setting that names localhost on port 8080 gives True here. The same host
        ' with no port gives False, because the scheme's default port (80 or 443) is below 1024.
        ' Any other host name, including a numeric loopback address, also gives False.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' Goes through the shadowing property, so this assignment sets
            ' useDefaultCredentialsSetExplicitly to True as a side effect.
            Me.UseDefaultCredentials = true
            ' This has to follow the assignment above. If the two lines were swapped, the flag
            ' would end up True and the Url setter could never clear these credentials on a later
            ' move to a remote host.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' A remote start URL counts as an explicit choice. UseDefaultCredentials keeps its
            ' base value, and the Url setter never clears it afterwards.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' This is Shadows, not Overrides. Code holding this object through a
    ''' SoapHttpClientProtocol or WebClientProtocol reference sets the base Url directly and
    ''' skips the credential reset below.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            ' The getter reads the base value directly and has no side effects; the credential
            ' logic lives in the setter only.
            Return MyBase.Url
        End Get
        Set
            ' MyBase.Url is read here before it is overwritten, so the test compares the old
            ' endpoint with the new value. Trace: built with localhost on port 8080 gives flag
            ' False and credentials True, and a remote value then clears the credentials. Setting
            ' localhost again later finds the old URL remote, so the credentials stay off; this
            ' setter never turns them back on.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Without this, credentials switched on automatically for a localhost endpoint
                ' would also be offered to the new remote endpoint.
                MyBase.UseDefaultCredentials = false
            End If
            ' When the old URL is local and the flag is False, a malformed value makes New Uri
            ' throw inside the check, and Url keeps its old value. In every other case the value
            ' is stored without being parsed here.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is also Shadows. Setting the value through a base-typed reference does not mark the
    ''' choice as explicit.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            ' Reads the base value, whether it was set here, by the constructor, or through a
            ' base-typed reference.
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' The base value is written first and the flag is set afterwards. A caller who sets
            ' False therefore also stops any later automatic change by the Url setter.
            MyBase.UseDefaultCredentials = value
            ' Once the value is set here, the Url setter leaves it alone for the life of the
            ' object, even when it was set to False.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' Each event is raised only from its matching On...OperationCompleted handler.
    ''' </summary>
    Public Event LoginCompleted As LoginCompletedEventHandler
    
    ''' <summary>
    ''' As with LoginCompleted, VB backs this event with a hidden KeepSessionCompletedEvent field,
    ''' and OnKeepSessionOperationCompleted checks that field before raising.
    ''' </summary>
    Public Event KeepSessionCompleted As KeepSessionCompletedEventHandler
    
    Public Event LogoutCompleted As LogoutCompletedEventHandler
    
    Public Event GetStamtabelRecordsCompleted As GetStamtabelRecordsCompletedEventHandler
    
    Public Event GetAdmInfoCompleted As GetAdmInfoCompletedEventHandler
    
    ''' <summary>
    ''' Handlers receive CreateJournaalpostCompletedEventArgs, built from the
    ''' InvokeCompletedEventArgs of the finished call.
    ''' </summary>
    Public Event CreateJournaalpostCompleted As CreateJournaalpostCompletedEventHandler
    
    Public Event CreateVerkoopOrderCompleted As CreateVerkoopOrderCompletedEventHandler
    
    Public Event CreateStamTabelRecordCompleted As CreateStamTabelRecordCompletedEventHandler
    
    Public Event UpdateJournaalpostCompleted As UpdateJournaalpostCompletedEventHandler
    
    Public Event DeleteJournaalpostCompleted As DeleteJournaalpostCompletedEventHandler
    
    Public Event UpdateStamtabelRecordCompleted As UpdateStamtabelRecordCompletedEventHandler
    
    Public Event DeleteStamtabelRecordCompleted As DeleteStamtabelRecordCompletedEventHandler
    
    ''' <summary>
    ''' The handler's argument type exposes the base Error, Cancelled and UserState properties of
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Public Event CheckConnectionCompleted As CheckConnectionCompletedEventHandler
    
    ''' <summary>
    ''' This uses wrapped literal style, so each parameter name becomes an XML element name in
    ''' the request. Renaming or reordering parameters changes what is sent. Invoke throws
    ''' SoapException on a SOAP fault and WebException on a transport failure. A False result
    ''' comes back as a normal return, with Foutmelding holding whatever text the service sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/Login", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Login(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByRef SessionId As String, ByRef Foutmelding As String) As Boolean
        ' ByRef arguments are sent in the request with their current values, even though the
        ' service fills them in the response.
        Dim results() As Object = Me.Invoke("Login", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding})
        ' results(0) is always the return value, and the ByRef outputs follow in declaration
        ' order. For Login that is (flag, SessionId, Foutmelding). These indexes must move if
        ' the output list changes.
        SessionId = CType(results(1),String)
        Foutmelding = CType(results(2),String)
        ' The flag is read last, after both ByRef outputs have been assigned. The caller's
        ' SessionId and Foutmelding are therefore filled in even when this returns False.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The Async overloads take the ByRef values ByVal. Their outputs reach the caller only
    ''' through the event arguments, never through these variables.
    ''' </summary>
    Public Overloads Sub LoginAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String)
        ' Passes Nothing as userState. Overlapping calls on one instance each need their own state
        ' object, because the base class refuses a second pending call whose state is already in
        ' use, and Nothing counts as such a state.
        Me.LoginAsync(PartnerKey, Omgevingscode, SessionId, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub LoginAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String, ByVal userState As Object)
        ' The callback delegate is created on the first LoginAsync call and reused for every
        ' later one.
        If (Me.LoginOperationCompleted Is Nothing) Then
            ' The delegate is bound to this instance's handler, so the Completed event fires on
            ' the same object that started the call.
            Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
        End If
        ' This returns at once. The callback is posted through the SynchronizationContext that
        ' was current when the call was made, for example the UI thread in a forms app.
        ' userState identifies this pending call for CancelAsync and in the event arguments.
        Me.InvokeAsync("Login", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding}, Me.LoginOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This runs once per finished LoginAsync call. With no handler attached, the result is
    ''' dropped silently, including any error.
    ''' </summary>
    Private Sub OnLoginOperationCompleted(ByVal arg As Object)
        ' VB backs each event with a hidden field named after it plus Event, and it is Nothing
        ' while no handler is attached.
        If (Not (Me.LoginCompletedEvent) Is Nothing) Then
            ' arg is the InvokeCompletedEventArgs that InvokeAsync hands to its callback.
            ' Error and Cancelled are forwarded so a handler can tell a failed or cancelled
            ' call from a completed one.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' RaiseEvent calls each attached handler in turn. An exception thrown by a handler
            ' propagates out of this method, because nothing here catches it.
            RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' SessionId is only sent here, not returned. The single output is Foutmelding at
    ''' results(1).
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/KeepSession", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function KeepSession(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Foutmelding As String) As Boolean
        ' SessionId is sent as a plain input. Foutmelding is sent as well only because it is
        ' ByRef, and the value in the reply replaces whatever the caller passed.
        Dim results() As Object = Me.Invoke("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding})
        ' Here the results array is laid out as (flag, Foutmelding). Index 1 holds the error text,
        ' whereas in Login it holds SessionId.
        Foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String)
        ' The short overload supplies Nothing as the state. Two overlapping KeepSessionAsync calls
        ' made without a state object cannot both be pending.
        Me.KeepSessionAsync(PartnerKey, Omgevingscode, SessionId, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.KeepSessionOperationCompleted Is Nothing) Then
            ' Assigned once per instance, so repeated calls reuse one delegate instead of
            ' allocating a new one each time.
            Me.KeepSessionOperationCompleted = AddressOf Me.OnKeepSessionOperationCompleted
        End If
        ' The argument array matches the one in KeepSession element for element, so both forms put
        ' the same request on the wire.
        Me.InvokeAsync("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding}, Me.KeepSessionOperationCompleted, userState)
    End Sub
    
    Private Sub OnKeepSessionOperationCompleted(ByVal arg As Object)
        ' Tests the hidden KeepSessionCompletedEvent field. When nobody is listening, a failed
        ' asynchronous call goes unreported.
        If (Not (Me.KeepSessionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The new arguments object passes the call's Error, its Cancelled flag and the
            ' caller's userState on to every handler.
            RaiseEvent KeepSessionCompleted(Me, New KeepSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This has the same shape as KeepSession: three inputs, and only Foutmelding comes back at
    ''' results(1).
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/Logout", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Logout(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Foutmelding As String) As Boolean
        ' The request body has the same four child elements as KeepSession. Only the wrapper
        ' element name, taken from the method name, and the SOAPAction from the attribute tell the
        ' two apart.
        Dim results() As Object = Me.Invoke("Logout", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding})
        ' As in KeepSession, the error text is at index 1 and no session value comes back.
        Foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub LogoutAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String)
        ' Same rule as the other short overloads: Nothing becomes the state of the pending call.
        Me.LogoutAsync(PartnerKey, Omgevingscode, SessionId, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub LogoutAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.LogoutOperationCompleted Is Nothing) Then
            Me.LogoutOperationCompleted = AddressOf Me.OnLogoutOperationCompleted
        End If
        ' Queues the request and returns. LogoutCompleted later reports whether the call failed,
        ' was cancelled or finished.
        Me.InvokeAsync("Logout", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding}, Me.LogoutOperationCompleted, userState)
    End Sub
    
    Private Sub OnLogoutOperationCompleted(ByVal arg As Object)
        If (Not (Me.LogoutCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The new arguments object is raised on the thread that the captured
            ' SynchronizationContext chose for the callback.
            RaiseEvent LogoutCompleted(Me, New LogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Selectie is input only. Records comes back as one string at results(1), with Foutmelding
    ''' at results(2).
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetStamtabelRecords", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByRef Records As String, ByRef Foutmelding As String) As Boolean
        ' The six arguments become six child elements in this order. Records and Foutmelding are
        ' sent with the caller's current values because they are ByRef.
        Dim results() As Object = Me.Invoke("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding})
        ' Records is taken as one String, and no parsing happens here. Any structure inside it is
        ' handled by the caller.
        Records = CType(results(1),String)
        Foutmelding = CType(results(2),String)
        ' Both outputs are assigned before this line, so a False result still leaves Records set
        ' to whatever the reply carried.
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String)
        ' Supplies Nothing as userState, with the same overlap rule as the other short overloads.
        Me.GetStamtabelRecordsAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.GetStamtabelRecordsOperationCompleted Is Nothing) Then
            Me.GetStamtabelRecordsOperationCompleted = AddressOf Me.OnGetStamtabelRecordsOperationCompleted
        End If
        ' Records and Foutmelding are copied into the array by value, so the caller's own
        ' variables are never changed by this asynchronous form.
        Me.InvokeAsync("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding}, Me.GetStamtabelRecordsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetStamtabelRecordsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetStamtabelRecordsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised only when a handler is attached; otherwise the finished call is dropped.
            RaiseEvent GetStamtabelRecordsCompleted(Me, New GetStamtabelRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The signature and output layout are the same as GetStamtabelRecords; only the action
    ''' name differs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetAdmInfo", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAdmInfo(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByRef Records As String, ByRef Foutmelding As String) As Boolean
        ' Sends the same argument list as GetStamtabelRecords, but under the GetAdmInfo action and
        ' wrapper element.
        Dim results() As Object = Me.Invoke("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding})
        ' Uses the same indexes as GetStamtabelRecords, with Records at 1 and Foutmelding at 2.
        Records = CType(results(1),String)
        Foutmelding = CType(results(2),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String)
        Me.GetAdmInfoAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.GetAdmInfoOperationCompleted Is Nothing) Then
            Me.GetAdmInfoOperationCompleted = AddressOf Me.OnGetAdmInfoOperationCompleted
        End If
        ' The array order must stay in step with the blocking GetAdmInfo, or the two forms would
        ' send different requests.
        Me.InvokeAsync("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding}, Me.GetAdmInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAdmInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAdmInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes on the outcome of the GetAdmInfo call identified by its userState.
            RaiseEvent GetAdmInfoCompleted(Me, New GetAdmInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Journaalpost is both sent and replaced by the returned value, so the caller's variable
    ''' can change after the call. The outputs are results(1) Journaalpost, results(2)
    ''' Primarykey and results(3) Foutmelding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As String, ByRef Primarykey() As String, ByRef Foutmelding As String) As Boolean
        ' Primarykey is a String() and goes into the argument array as a single element, not
        ' spread out, so the request carries it as one array-valued parameter.
        Dim results() As Object = Me.Invoke("CreateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding})
        ' The caller's Journaalpost is overwritten with the text in the reply. Keep a separate
        ' copy beforehand if the original text is needed afterwards.
        Journaalpost = CType(results(1),String)
        ' Primarykey here is a string array. The cast only succeeds if the response value is a
        ' String() or Nothing.
        Primarykey = CType(results(2),String())
        ' The error text is at index 3 here because two outputs, Journaalpost and Primarykey, come
        ' before it.
        Foutmelding = CType(results(3),String)
        ' All three outputs are assigned before the flag is returned, so each can be inspected
        ' after a False result.
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub CreateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As String, ByVal Primarykey() As String, ByVal Foutmelding As String)
        ' Primarykey stays a String() parameter in the asynchronous overloads, passed ByVal.
        Me.CreateJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub CreateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As String, ByVal Primarykey() As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.CreateJournaalpostOperationCompleted Is Nothing) Then
            Me.CreateJournaalpostOperationCompleted = AddressOf Me.OnCreateJournaalpostOperationCompleted
        End If
        ' Carries six elements like the blocking form, with the array in fifth position.
        Me.InvokeAsync("CreateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding}, Me.CreateJournaalpostOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateJournaalpostOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateJournaalpostCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers get the Error and Cancelled state of the CreateJournaalpost call started
            ' with this userState.
            RaiseEvent CreateJournaalpostCompleted(Me, New CreateJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' ORDNR is an Integer output at results(2). Its current value is also sent, and CType
    ''' unboxes the returned value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkoopOrder", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateVerkoopOrder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Verkooporder As String, ByRef ORDNR As Integer, ByRef Foutmelding As String) As Boolean
        ' ORDNR is boxed into the Object array, so the caller's current number is sent too; a
        ' variable left at 0 sends 0.
        Dim results() As Object = Me.Invoke("CreateVerkoopOrder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, Foutmelding})
        Verkooporder = CType(results(1),String)
        ' A reply of 1234 unboxes to 1234. In VB, CType of Nothing to Integer yields 0.
        ORDNR = CType(results(2),Integer)
        ' The error text is the third output here, at index 3.
        Foutmelding = CType(results(3),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub CreateVerkoopOrderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As String, ByVal ORDNR As Integer, ByVal Foutmelding As String)
        ' In the asynchronous overloads ORDNR is a ByVal Integer and is only sent.
        Me.CreateVerkoopOrderAsync(PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub CreateVerkoopOrderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As String, ByVal ORDNR As Integer, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.CreateVerkoopOrderOperationCompleted Is Nothing) Then
            Me.CreateVerkoopOrderOperationCompleted = AddressOf Me.OnCreateVerkoopOrderOperationCompleted
        End If
        ' The argument order matches CreateVerkoopOrder: Verkooporder, ORDNR and then Foutmelding
        ' after the three session inputs.
        Me.InvokeAsync("CreateVerkoopOrder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, Foutmelding}, Me.CreateVerkoopOrderOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateVerkoopOrderOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateVerkoopOrderCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised once per finished CreateVerkoopOrderAsync call that has a listener.
            RaiseEvent CreateVerkoopOrderCompleted(Me, New CreateVerkoopOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Stamtabel is input only. Primarykey here is a single string, unlike the array returned
    ''' by CreateJournaalpost.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateStamTabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As String, ByRef Primarykey As String, ByRef Foutmelding As String) As Boolean
        ' Primarykey is ByRef and is sent with its current value. Stamtabel is ByVal and is only
        ' sent.
        Dim results() As Object = Me.Invoke("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, Foutmelding})
        ' The new key comes back as a single String at index 1.
        Primarykey = CType(results(1),String)
        ' The error text follows at index 2.
        Foutmelding = CType(results(2),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As String, ByVal Primarykey As String, ByVal Foutmelding As String)
        ' Passes Nothing as the state of the pending call.
        Me.CreateStamTabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As String, ByVal Primarykey As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.CreateStamTabelRecordOperationCompleted Is Nothing) Then
            Me.CreateStamTabelRecordOperationCompleted = AddressOf Me.OnCreateStamTabelRecordOperationCompleted
        End If
        ' The request array mirrors the blocking form's six elements.
        Me.InvokeAsync("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, Foutmelding}, Me.CreateStamTabelRecordOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateStamTabelRecordOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateStamTabelRecordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the outcome on to CreateStamTabelRecordCompleted handlers, if any are
            ' attached.
            RaiseEvent CreateStamTabelRecordCompleted(Me, New CreateStamTabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Primarykey comes before Journaalpost in the request. Element order on the wire follows
    ''' parameter order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As String, ByRef Foutmelding As String) As Boolean
        ' The order is PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost,
        ' Foutmelding. Swapping the two middle values at a call site still compiles, because both
        ' are String.
        Dim results() As Object = Me.Invoke("UpdateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, Foutmelding})
        ' Primarykey here is one String, not the String() that CreateJournaalpost fills in.
        ' Journaalpost is not returned, so only the error text comes back.
        Foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub UpdateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As String, ByVal Foutmelding As String)
        ' Nothing becomes the userState, so only one such call without a state object can be
        ' pending at a time.
        Me.UpdateJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub UpdateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.UpdateJournaalpostOperationCompleted Is Nothing) Then
            Me.UpdateJournaalpostOperationCompleted = AddressOf Me.OnUpdateJournaalpostOperationCompleted
        End If
        ' The element order must match the blocking form, with Primarykey ahead of Journaalpost.
        Me.InvokeAsync("UpdateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, Foutmelding}, Me.UpdateJournaalpostOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateJournaalpostOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateJournaalpostCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The outcome of the UpdateJournaalpost call reaches handlers through this arguments
            ' object.
            RaiseEvent UpdateJournaalpostCompleted(Me, New UpdateJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Only Foutmelding comes back, at results(1).
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByRef Foutmelding As String) As Boolean
        ' Sends a five-element request; Primarykey is an input only.
        Dim results() As Object = Me.Invoke("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Foutmelding})
        ' The reply carries the error text at index 1.
        Foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Foutmelding As String)
        ' Supplies Nothing as userState for the pending delete.
        Me.DeleteJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.DeleteJournaalpostOperationCompleted Is Nothing) Then
            Me.DeleteJournaalpostOperationCompleted = AddressOf Me.OnDeleteJournaalpostOperationCompleted
        End If
        ' Uses the same five elements as DeleteJournaalpost.
        Me.InvokeAsync("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Foutmelding}, Me.DeleteJournaalpostOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteJournaalpostOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteJournaalpostCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers learn of failure or cancellation through Error and Cancelled.
            RaiseEvent DeleteJournaalpostCompleted(Me, New DeleteJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This carries a single Mutatie string. It has the same signature as DeleteStamtabelRecord
    ''' under a different action.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateStamtabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByRef Foutmelding As String) As Boolean
        ' Besides the three session inputs, Mutatie is the only payload sent.
        Dim results() As Object = Me.Invoke("UpdateStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding})
        ' The error text sits at index 1, the same position as in the other single-output calls.
        Foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub UpdateStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByVal Foutmelding As String)
        ' Nothing becomes the state of the pending call.
        Me.UpdateStamtabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub UpdateStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.UpdateStamtabelRecordOperationCompleted Is Nothing) Then
            Me.UpdateStamtabelRecordOperationCompleted = AddressOf Me.OnUpdateStamtabelRecordOperationCompleted
        End If
        ' The array matches the blocking form exactly.
        Me.InvokeAsync("UpdateStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding}, Me.UpdateStamtabelRecordOperationCompleted, userState)
    End Sub
    
    Private Sub OnUpdateStamtabelRecordOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStamtabelRecordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised only when an UpdateStamtabelRecordCompleted handler is attached.
            RaiseEvent UpdateStamtabelRecordCompleted(Me, New UpdateStamtabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This has the same parameters and output layout as UpdateStamtabelRecord.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteStamtabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByRef Foutmelding As String) As Boolean
        ' The array is identical to the one in UpdateStamtabelRecord. The DeleteStamtabelRecord
        ' action in the attribute is what names the operation.
        Dim results() As Object = Me.Invoke("DeleteStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding})
        ' Same layout again: the error text at index 1 and the flag at index 0.
        Foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub DeleteStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByVal Foutmelding As String)
        ' Short overload with a Nothing state.
        Me.DeleteStamtabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding, Nothing)
    End Sub
    
    Public Overloads Sub DeleteStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByVal Foutmelding As String, ByVal userState As Object)
        If (Me.DeleteStamtabelRecordOperationCompleted Is Nothing) Then
            Me.DeleteStamtabelRecordOperationCompleted = AddressOf Me.OnDeleteStamtabelRecordOperationCompleted
        End If
        ' Sends the same five elements as the blocking delete.
        Me.InvokeAsync("DeleteStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding}, Me.DeleteStamtabelRecordOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteStamtabelRecordOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteStamtabelRecordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the outcome of the delete on to its handlers.
            RaiseEvent DeleteStamtabelRecordCompleted(Me, New DeleteStamtabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This takes no key, environment code or session. The flag is the only result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CheckConnection", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckConnection() As Boolean
        ' New Object(-1) {} is a zero-length array, since the upper bound is -1. The request
        ' carries no parameters.
        Dim results() As Object = Me.Invoke("CheckConnection", New Object(-1) {})
        ' The flag is the only entry in results. With no Foutmelding, a False return carries no
        ' text, while faults and transport failures arrive as exceptions from Invoke.
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub CheckConnectionAsync()
        ' Passes Nothing as the state; cancel this call with CancelAsync(Nothing).
        Me.CheckConnectionAsync(Nothing)
    End Sub
    
    Public Overloads Sub CheckConnectionAsync(ByVal userState As Object)
        If (Me.CheckConnectionOperationCompleted Is Nothing) Then
            Me.CheckConnectionOperationCompleted = AddressOf Me.OnCheckConnectionOperationCompleted
        End If
        ' Uses the same empty argument array as the blocking form.
        Me.InvokeAsync("CheckConnection", New Object(-1) {}, Me.CheckConnectionOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckConnectionOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckConnectionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' CheckConnectionCompletedEventArgs exposes the base Error, Cancelled and UserState
            ' for the handler.
            RaiseEvent CheckConnectionCompleted(Me, New CheckConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This only forwards to the base method. It cancels the pending Async call whose userState
    ''' matches, and that call's Completed event then reports Cancelled.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Because this body only calls MyBase.CancelAsync, a call through a base-typed reference
        ' behaves the same way. A cancelled call reports Cancelled through its Completed event
        ' rather than through an exception here.
        MyBase.CancelAsync(userState)
    End Sub
    
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' A missing URL counts as not local, and the method returns before New Uri, which would
        ' throw on Nothing.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' New Uri throws UriFormatException for a relative or malformed string, so a bad
        ' setting makes the constructor or the Url setter throw.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Port is the explicit port, or the scheme's default when the URL has none: 80 for http
        ' and 443 for https, both below 1024. Only an explicit port of 1024 or above can pass this
        ' test.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            ' The host comparison is ordinal and ignores case, so LOCALHOST matches, while the
            ' machine's own name or a numeric loopback address does not.
            Return true
        End If
        ' Reached for any other host, or for localhost on a port below 1024.
        Return false
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoginCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Friend restricts construction to this assembly. OnLoginOperationCompleted is where this file
    ''' creates the object.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' AsyncCompletedEventArgs keeps exception as Error, cancelled as Cancelled and userState
        ' as UserState for the handler to read.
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
    
    ''' <summary>
    ''' Created only in OnKeepSessionOperationCompleted, from the InvokeCompletedEventArgs of the
    ''' finished call.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor records the call's Error, Cancelled flag and UserState.
        MyBase.New(exception, cancelled, userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub LogoutCompletedEventHandler(ByVal sender As Object, ByVal e As LogoutCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LogoutCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Friend, so handlers in other assemblies receive these objects but cannot create them.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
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
    ''' Built from the finished GetStamtabelRecords call's InvokeCompletedEventArgs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The handler reads the failure or cancellation state through the base properties.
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
    
    ''' <summary>
    ''' Constructed in OnGetAdmInfoOperationCompleted for each call that has a listener.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub CreateJournaalpostCompletedEventHandler(ByVal sender As Object, ByVal e As CreateJournaalpostCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateJournaalpostCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Created per finished CreateJournaalpostAsync call. UserState lets a handler match the object
    ''' to the call that started it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub CreateVerkoopOrderCompletedEventHandler(ByVal sender As Object, ByVal e As CreateVerkoopOrderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateVerkoopOrderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Built once for each CreateVerkoopOrderAsync call that completes while a handler is attached.
    ''' </summary>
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
    ''' The Error set here is the exception from the asynchronous Invoke, for example a
    ''' SoapException for a fault.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub UpdateJournaalpostCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateJournaalpostCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateJournaalpostCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Constructed in OnUpdateJournaalpostOperationCompleted.
    ''' </summary>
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
    
    ''' <summary>
    ''' Each finished DeleteJournaalpostAsync call gets its own instance.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub UpdateStamtabelRecordCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateStamtabelRecordCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateStamtabelRecordCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Created only while an UpdateStamtabelRecordCompleted handler is attached.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub DeleteStamtabelRecordCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteStamtabelRecordCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DeleteStamtabelRecordCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Carries the Cancelled state set by CancelAsync for the matching userState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
    End Sub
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
    ''' Built for CheckConnectionAsync, whose call sends no parameters.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Passes exception, cancelled and userState to AsyncCompletedEventArgs, which exposes them
        ' as Error, Cancelled and UserState.
        MyBase.New(exception, cancelled, userState)
    End Sub
End Class
