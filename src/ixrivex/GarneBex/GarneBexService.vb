Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace GarneBex
    
    ''' <summary>
    ''' Client for the SOAP service. Each operation has a blocking method that returns the service's
    ''' Boolean plus its ByRef outputs, and Async overloads that report through the matching
    ''' Completed event. The binding name and namespace here, and the SOAP action on each method,
    ''' must match what the service publishes, or requests are refused or replies fail to
    ''' deserialize.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ws1Soap", [Namespace]:="https://garnebex.imuisonline.com/")>  _
    Public Class GarneBexService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One callback per operation, created on the first Async call of that operation and reused
        ''' for every later call.
        ''' </summary>
        Private GetURLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the callback LoginAsync creates on first use. InvokeAsync calls it when a Login
        ''' request ends, and it forwards to OnLoginOperationCompleted.
        ''' </summary>
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Login2Async, created once and handed to every later InvokeAsync call for
        ''' Login2.
        ''' </summary>
        Private Login2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for KeepSessionAsync. It stays Nothing until the first asynchronous KeepSession
        ''' call.
        ''' </summary>
        Private KeepSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for LogoutAsync, pointing at OnLogoutOperationCompleted once it is set.
        ''' </summary>
        Private LogoutOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for GetStamtabelRecordsAsync, reused so that later calls do not build a new
        ''' delegate.
        ''' </summary>
        Private GetStamtabelRecordsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for GetAdmInfoAsync, set lazily on the first asynchronous GetAdmInfo call.
        ''' </summary>
        Private GetAdmInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for CreateJournaalpostAsync. InvokeAsync runs it once for each call that
        ''' finishes.
        ''' </summary>
        Private CreateJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for CreateVerkoopOrderAsync, bound to OnCreateVerkoopOrderOperationCompleted.
        ''' </summary>
        Private CreateVerkoopOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for CreateStamTabelRecordAsync. It is Nothing until that method first runs.
        ''' </summary>
        Private CreateStamTabelRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for UpdateJournaalpostAsync, created on first use and kept for the life of the
        ''' client object.
        ''' </summary>
        Private UpdateJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for DeleteJournaalpostAsync, bound to its own completion handler so its outcome
        ''' raises only DeleteJournaalpostCompleted.
        ''' </summary>
        Private DeleteJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for UpdateStamtabelRecordAsync. It is kept apart from the delete callback, so
        ''' each of the two same-shaped operations raises its own event.
        ''' </summary>
        Private UpdateStamtabelRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for DeleteStamtabelRecordAsync, set lazily in the same way as the others.
        ''' </summary>
        Private DeleteStamtabelRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for CheckConnectionAsync, the one operation whose request carries an empty
        ''' argument array.
        ''' </summary>
        Private CheckConnectionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set the credential mode, and also when the starting URL was not
        ''' local. While it is False, the Url setter may switch default credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Starts at the URL from application settings. Default credentials are turned on only for
        ''' a localhost service on port 1024 or above. That choice is marked as implicit, so a later
        ''' move to a remote URL undoes it.
        ''' </summary>
        Public Sub New()
            ' Runs the SoapHttpClientProtocol constructor first, so the base Url and credential
            ' properties exist before the shadowed setters below read or write them.
            MyBase.New
            ' Assigning Me.Url runs the shadowed setter below, with its credential rule, not just
            ' the base property.
            Me.Url = My.MySettings.Default.ixrivex_ws1_ws1
            ' The local check builds a System.Uri, so a malformed settings value makes this
            ' constructor throw UriFormatException.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This line is reached only for a localhost address on port 1024 or above. While
                ' this is True, requests carry the credentials of the account the process runs
                ' under.
                Me.UseDefaultCredentials = true
                ' Must come after the line above, because assigning through the shadowed
                ' UseDefaultCredentials property sets the flag to True. This line puts it back to
                ' False so the choice stays marked as implicit.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Remote starting URL: marking the mode as explicit means later Url changes never
                ' alter default credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows, not Overrides. Code that holds this object as SoapHttpClientProtocol
        ''' or WebClientProtocol sets the base Url directly and skips the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Adds nothing to the base getter, so reading Url through this class or through a
                ' base-typed reference gives the same text.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three hold: the current URL is
                ' local, no caller set the credential mode, and the new URL is not local. Moving
                ' from local to local, or away from a remote URL, leaves them as they are. This
                ' setter never turns them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Goes through MyBase so the flag stays False. Using Me.UseDefaultCredentials
                    ' here would mark the mode as set by a caller.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The checks above read MyBase.Url before this assignment, so they compare the old
                ' URL with the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Shadows caveat as Url: a base-typed reference bypasses the flag update.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads the base value. The Url setter may have cleared it through MyBase without
                ' touching the explicit flag, so this can differ from the last value a caller
                ' assigned.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Writes the base property directly, so even assigning the value it already holds
                ' still marks the mode as explicit on the next line.
                MyBase.UseDefaultCredentials = value
                ' Any assignment, True or False, counts as explicit. From then on Url changes
                ' leave the credential mode untouched.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' These events are raised only for Async calls; the blocking methods never raise them.
        ''' Visual Basic gives each event a hidden backing field named after it plus "Event", such
        ''' as GetURLCompletedEvent, and the On...OperationCompleted handlers test that field.
        ''' </summary>
        Public Event GetURLCompleted As GetURLCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnLoginOperationCompleted when a LoginAsync call finishes, fails or is
        ''' cancelled, but only if a handler is attached at that moment.
        ''' </summary>
        Public Event LoginCompleted As LoginCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnLogin2OperationCompleted. The handler receives Login2CompletedEventArgs
        ''' built from the InvokeCompletedEventArgs of that call.
        ''' </summary>
        Public Event Login2Completed As Login2CompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnKeepSessionOperationCompleted after a KeepSessionAsync call ends in any way.
        ''' </summary>
        Public Event KeepSessionCompleted As KeepSessionCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnLogoutOperationCompleted after a LogoutAsync call ends in any way.
        ''' </summary>
        Public Event LogoutCompleted As LogoutCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnGetStamtabelRecordsOperationCompleted for each finished
        ''' GetStamtabelRecordsAsync call.
        ''' </summary>
        Public Event GetStamtabelRecordsCompleted As GetStamtabelRecordsCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnGetAdmInfoOperationCompleted for each finished GetAdmInfoAsync call.
        ''' </summary>
        Public Event GetAdmInfoCompleted As GetAdmInfoCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnCreateJournaalpostOperationCompleted for each finished
        ''' CreateJournaalpostAsync call.
        ''' </summary>
        Public Event CreateJournaalpostCompleted As CreateJournaalpostCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnCreateVerkoopOrderOperationCompleted for each finished
        ''' CreateVerkoopOrderAsync call.
        ''' </summary>
        Public Event CreateVerkoopOrderCompleted As CreateVerkoopOrderCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnCreateStamTabelRecordOperationCompleted. The capital T in StamTabel differs
        ''' from the Stamtabel events below, so handlers must use this exact name.
        ''' </summary>
        Public Event CreateStamTabelRecordCompleted As CreateStamTabelRecordCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnUpdateJournaalpostOperationCompleted for each finished
        ''' UpdateJournaalpostAsync call.
        ''' </summary>
        Public Event UpdateJournaalpostCompleted As UpdateJournaalpostCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnDeleteJournaalpostOperationCompleted for each finished
        ''' DeleteJournaalpostAsync call.
        ''' </summary>
        Public Event DeleteJournaalpostCompleted As DeleteJournaalpostCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnUpdateStamtabelRecordOperationCompleted. It is separate from the delete
        ''' event even though both operations send the same arguments.
        ''' </summary>
        Public Event UpdateStamtabelRecordCompleted As UpdateStamtabelRecordCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnDeleteStamtabelRecordOperationCompleted for each finished
        ''' DeleteStamtabelRecordAsync call.
        ''' </summary>
        Public Event DeleteStamtabelRecordCompleted As DeleteStamtabelRecordCompletedEventHandler
        
        ''' <summary>
        ''' Raised by OnCheckConnectionOperationCompleted, whatever the outcome of the parameterless
        ''' check.
        ''' </summary>
        Public Event CheckConnectionCompleted As CheckConnectionCompletedEventHandler
        
        ''' <summary>
        ''' Invoke finds this method by the name string passed to it and reads the SOAP details from
        ''' this attribute. Renaming the method without also changing that string breaks the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetURL", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetURL(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByRef ds_settings As System.Data.DataSet, ByRef foutmelding As String) As Boolean
            ' The array must list every parameter in signature order, ByRef ones included, so
            ' their current values are sent too.
            Dim results() As Object = Me.Invoke("GetURL", New Object() {PartnerKey, Omgevingscode, ds_settings, foutmelding})
            ' Invoke returns the service's return value at index 0, then the ByRef parameters in
            ' signature order: index 1 is ds_settings and index 2 is foutmelding. Reordering the
            ' parameters shifts these indices.
            ds_settings = CType(results(1),System.Data.DataSet)
            ' foutmelding is at index 2 because ds_settings takes index 1. If the reply carries no
            ' value, the conversion gives Nothing rather than throwing.
            foutmelding = CType(results(2),String)
            ' The Boolean at index 0 is read last, after both ByRef outputs are set, so the caller
            ' sees them even when the result is False. A Nothing entry converts to False here.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call has no distinct state object that CancelAsync
        ''' could match.
        ''' </summary>
        Public Overloads Sub GetURLAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal ds_settings As System.Data.DataSet, ByVal foutmelding As String)
            ' Forwards with Nothing as userState, so every call made through this overload shares
            ' that same state value.
            Me.GetURLAsync(PartnerKey, Omgevingscode, ds_settings, foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' ds_settings and foutmelding are ByVal here, so their values are only sent. The returned
        ''' values arrive in the event args, built from Results in the same order as Invoke's array.
        ''' </summary>
        Public Overloads Sub GetURLAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal ds_settings As System.Data.DataSet, ByVal foutmelding As String, ByVal userState As Object)
            ' Checked on every call, so the delegate is built only once per client object.
            If (Me.GetURLOperationCompleted Is Nothing) Then
                ' Binds the shared callback to OnGetURLOperationCompleted, which turns the raw
                ' InvokeCompletedEventArgs into GetURLCompletedEventArgs.
                Me.GetURLOperationCompleted = AddressOf Me.OnGetURLOperationCompleted
            End If
            ' InvokeAsync returns at once. Completion is posted through the synchronization
            ' context of the calling thread, so a call started on the Windows Forms UI thread
            ' raises GetURLCompleted on that thread.
            Me.InvokeAsync("GetURL", New Object() {PartnerKey, Omgevingscode, ds_settings, foutmelding}, Me.GetURLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached, the outcome is dropped without a trace, including any error
        ''' or cancellation.
        ''' </summary>
        Private Sub OnGetURLOperationCompleted(ByVal arg As Object)
            ' GetURLCompletedEvent is Nothing while no handler is attached. Testing it first also
            ' skips building the event args when nobody would receive them.
            If (Not (Me.GetURLCompletedEvent) Is Nothing) Then
                ' Results, Error, Cancelled and UserState pass through unchanged. A failure during
                ' the call is delivered in Error, not thrown to the caller.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The cast relies on InvokeAsync passing an InvokeCompletedEventArgs to this
                ' callback; any other object would make it throw InvalidCastException.
                RaiseEvent GetURLCompleted(Me, New GetURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SessionId is ByRef, but the value the caller sends is only carried along. What counts is
        ''' the returned value: results(1) is SessionId and results(2) is Foutmelding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/Login", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByRef SessionId As String, ByRef Foutmelding As String) As Boolean
            ' Sends four values in signature order. SessionId and Foutmelding go out with whatever
            ' the caller's variables hold at the time of the call.
            Dim results() As Object = Me.Invoke("Login", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding})
            ' Overwrites the caller's SessionId with the value from the reply. That value may be
            ' Nothing if the reply carried none.
            SessionId = CType(results(1),String)
            ' Foutmelding is read from index 2 unconditionally, whether the service's Boolean is
            ' True or False.
            Foutmelding = CType(results(2),String)
            ' Returned after both ByRef outputs are written, so a False result still leaves
            ' SessionId and Foutmelding set from the reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Short form without userState; the next line forwards Nothing in its place.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String)
            Me.LoginAsync(PartnerKey, Omgevingscode, SessionId, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' SessionId and Foutmelding are ByVal in this overload. The caller's variables are never
        ''' updated, and the reply reaches only the LoginCompleted handler.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.LoginOperationCompleted Is Nothing) Then
                ' Lazily binds the callback to OnLoginOperationCompleted; later LoginAsync calls
                ' reuse it.
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            ' The operation name "Login" must match the blocking method's name, because the base
            ' class looks up the SOAP attribute of that method by this string.
            Me.InvokeAsync("Login", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding}, Me.LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            ' No handler means the result, including any failure, is dropped.
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are taken from the async machinery, so a transport failure
                ' reaches the handler in Error instead of being thrown.
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Username and Password are plain ByVal inputs. The reply holds four entries: index 0 is
        ''' the Boolean, 1 is SessionId, 2 is ds_sessie and 3 is Foutmelding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/Login2", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login2(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal Username As String, ByVal Password As String, ByRef SessionId As String, ByRef ds_sessie As System.Data.DataSet, ByRef Foutmelding As String) As Boolean
            ' Sends seven values. The ByVal Username and Password travel together with the three
            ' ByRef values, all in signature order.
            Dim results() As Object = Me.Invoke("Login2", New Object() {PartnerKey, Omgevingscode, Username, Password, SessionId, ds_sessie, Foutmelding})
            ' Index 1 is SessionId, the first ByRef parameter in the signature.
            SessionId = CType(results(1),String)
            ' ds_sessie is replaced by the DataSet from the reply at index 2, so any DataSet the
            ' caller passed in is no longer referenced by that variable.
            ds_sessie = CType(results(2),System.Data.DataSet)
            ' Foutmelding sits at index 3 here, not 2, because ds_sessie comes between it and
            ' SessionId.
            Foutmelding = CType(results(3),String)
            ' The Boolean is returned only after all three outputs are assigned.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState, like every short async overload in this class.
        ''' </summary>
        Public Overloads Sub Login2Async(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal Username As String, ByVal Password As String, ByVal SessionId As String, ByVal ds_sessie As System.Data.DataSet, ByVal Foutmelding As String)
            Me.Login2Async(PartnerKey, Omgevingscode, Username, Password, SessionId, ds_sessie, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' The output parameters are ByVal in this overload. Read SessionId and ds_sessie from
        ''' Login2CompletedEventArgs, not from the variables passed in.
        ''' </summary>
        Public Overloads Sub Login2Async(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal Username As String, ByVal Password As String, ByVal SessionId As String, ByVal ds_sessie As System.Data.DataSet, ByVal Foutmelding As String, ByVal userState As Object)
            ' Builds the Login2 callback on the first asynchronous call only.
            If (Me.Login2OperationCompleted Is Nothing) Then
                Me.Login2OperationCompleted = AddressOf Me.OnLogin2OperationCompleted
            End If
            ' The argument array has the same seven entries, in the same order, as the blocking
            ' Login2 call.
            Me.InvokeAsync("Login2", New Object() {PartnerKey, Omgevingscode, Username, Password, SessionId, ds_sessie, Foutmelding}, Me.Login2OperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin2OperationCompleted(ByVal arg As Object)
            ' Skips all work when no Login2Completed handler is attached.
            If (Not (Me.Login2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender passed to handlers is this client object, so one handler can serve
                ' several clients and tell them apart.
                RaiseEvent Login2Completed(Me, New Login2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SessionId is ByVal here, so only Foutmelding comes back, at index 1. Logout has the same
        ''' shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/KeepSession", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KeepSession(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Foutmelding As String) As Boolean
            ' SessionId is sent but, being ByVal, is never written back to the caller.
            Dim results() As Object = Me.Invoke("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding})
            ' The reply has only two entries: the Boolean at 0 and Foutmelding at 1.
            Foutmelding = CType(results(1),String)
            ' A Nothing entry at index 0 converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String)
            Me.KeepSessionAsync(PartnerKey, Omgevingscode, SessionId, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' All four parameters are ByVal here, so only the KeepSessionCompleted handler sees the
        ''' outcome.
        ''' </summary>
        Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.KeepSessionOperationCompleted Is Nothing) Then
                ' Binds the KeepSession callback once.
                Me.KeepSessionOperationCompleted = AddressOf Me.OnKeepSessionOperationCompleted
            End If
            ' Sends the same four values as the blocking KeepSession call.
            Me.InvokeAsync("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding}, Me.KeepSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnKeepSessionOperationCompleted(ByVal arg As Object)
            ' Raises nothing if no handler is attached.
            If (Not (Me.KeepSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Error, Cancelled and UserState through to KeepSessionCompletedEventArgs.
                RaiseEvent KeepSessionCompleted(Me, New KeepSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as KeepSession; only the SOAP action and operation name differ, so
        ''' swapping them would send the request to the other operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/Logout", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logout(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Foutmelding As String) As Boolean
            ' Sends the key, environment code, session and current Foutmelding in signature order.
            Dim results() As Object = Me.Invoke("Logout", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding})
            ' Foutmelding is the only ByRef output, taken from index 1.
            Foutmelding = CType(results(1),String)
            ' Returns the service's Boolean from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Short form; passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub LogoutAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String)
            Me.LogoutAsync(PartnerKey, Omgevingscode, SessionId, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' All parameters are ByVal, so results arrive only through LogoutCompleted.
        ''' </summary>
        Public Overloads Sub LogoutAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.LogoutOperationCompleted Is Nothing) Then
                ' Binds the Logout callback on first use.
                Me.LogoutOperationCompleted = AddressOf Me.OnLogoutOperationCompleted
            End If
            ' Same argument array as the blocking Logout call.
            Me.InvokeAsync("Logout", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding}, Me.LogoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogoutOperationCompleted(ByVal arg As Object)
            ' Drops the outcome when no handler is attached.
            If (Not (Me.LogoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds LogoutCompletedEventArgs from the async call's error, cancel flag and
                ' user state.
                RaiseEvent LogoutCompleted(Me, New LogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Selectie is only sent. Records is sent, then replaced by results(1), so the caller's
        ''' variable ends up pointing at the DataSet from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetStamtabelRecords", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByRef Records As System.Data.DataSet, ByRef Foutmelding As String) As Boolean
            ' Sends six values: Selectie and the caller's current Records DataSet both go out in
            ' the request.
            Dim results() As Object = Me.Invoke("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding})
            ' Records now refers to the DataSet from the reply, or to Nothing if the reply had
            ' none.
            Records = CType(results(1),System.Data.DataSet)
            ' Foutmelding at index 2 follows Records at index 1.
            Foutmelding = CType(results(2),String)
            ' Returns the Boolean after both outputs are written.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByVal Records As System.Data.DataSet, ByVal Foutmelding As String)
            Me.GetStamtabelRecordsAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' Records and Foutmelding are ByVal here, so the caller's variables are not replaced; use
        ''' the GetStamtabelRecordsCompleted handler instead.
        ''' </summary>
        Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByVal Records As System.Data.DataSet, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.GetStamtabelRecordsOperationCompleted Is Nothing) Then
                ' Binds the GetStamtabelRecords callback once per client.
                Me.GetStamtabelRecordsOperationCompleted = AddressOf Me.OnGetStamtabelRecordsOperationCompleted
            End If
            ' Sends the same six values as the blocking call.
            Me.InvokeAsync("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding}, Me.GetStamtabelRecordsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetStamtabelRecordsOperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is attached.
            If (Not (Me.GetStamtabelRecordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetStamtabelRecordsCompleted with this client as sender.
                RaiseEvent GetStamtabelRecordsCompleted(Me, New GetStamtabelRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter and result layout as GetStamtabelRecords: Records at index 1 and
        ''' Foutmelding at index 2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetAdmInfo", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdmInfo(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByRef Records As System.Data.DataSet, ByRef Foutmelding As String) As Boolean
            ' Sends the same six-value layout as GetStamtabelRecords, under the GetAdmInfo name.
            Dim results() As Object = Me.Invoke("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding})
            ' Records is replaced by the DataSet from the reply at index 1.
            Records = CType(results(1),System.Data.DataSet)
            ' Foutmelding comes from index 2.
            Foutmelding = CType(results(2),String)
            ' Returns the Boolean from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Short form; forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByVal Records As System.Data.DataSet, ByVal Foutmelding As String)
            Me.GetAdmInfoAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' Records and Foutmelding are only sent in this overload; the reply reaches
        ''' GetAdmInfoCompleted.
        ''' </summary>
        Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As System.Data.DataSet, ByVal Records As System.Data.DataSet, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.GetAdmInfoOperationCompleted Is Nothing) Then
                ' Binds the GetAdmInfo callback on first use.
                Me.GetAdmInfoOperationCompleted = AddressOf Me.OnGetAdmInfoOperationCompleted
            End If
            ' The "GetAdmInfo" string must match the blocking method's name for the SOAP attribute
            ' lookup.
            Me.InvokeAsync("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding}, Me.GetAdmInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAdmInfoOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.GetAdmInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the error, cancel flag and user state to GetAdmInfoCompletedEventArgs.
                RaiseEvent GetAdmInfoCompleted(Me, New GetAdmInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Journaalpost is ByRef, unlike Stamtabel in CreateStamTabelRecord, so the caller's
        ''' reference is replaced by the DataSet in the reply. Primarykey is a String array here but
        ''' a single String in the other create call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As System.Data.DataSet, ByRef Primarykey() As String, ByRef Foutmelding As String) As Boolean
            ' Sends six values, including the caller's Journaalpost DataSet and current Primarykey
            ' array.
            Dim results() As Object = Me.Invoke("CreateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding})
            ' Journaalpost now refers to the DataSet from the reply at index 1.
            Journaalpost = CType(results(1),System.Data.DataSet)
            ' With Option Strict Off, a reply of another shape fails only at this cast, at run
            ' time, as InvalidCastException.
            Primarykey = CType(results(2),String())
            ' Foutmelding is at index 3 because the Primarykey array takes index 2.
            Foutmelding = CType(results(3),String)
            ' Returns the Boolean after all three outputs are assigned.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As System.Data.DataSet, ByVal Primarykey() As String, ByVal Foutmelding As String)
            Me.CreateJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' Journaalpost, Primarykey and Foutmelding are ByVal here; the caller's array and DataSet
        ''' references are not replaced.
        ''' </summary>
        Public Overloads Sub CreateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As System.Data.DataSet, ByVal Primarykey() As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.CreateJournaalpostOperationCompleted Is Nothing) Then
                ' Binds the CreateJournaalpost callback once.
                Me.CreateJournaalpostOperationCompleted = AddressOf Me.OnCreateJournaalpostOperationCompleted
            End If
            ' Same six-value array as the blocking call.
            Me.InvokeAsync("CreateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding}, Me.CreateJournaalpostOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateJournaalpostOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.CreateJournaalpostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds CreateJournaalpostCompletedEventArgs from the async call's outcome.
                RaiseEvent CreateJournaalpostCompleted(Me, New CreateJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ORDNR is a ByRef Integer. Its returned value sits at index 2, between the DataSet and
        ''' Foutmelding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkoopOrder", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateVerkoopOrder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Verkooporder As System.Data.DataSet, ByRef ORDNR As Integer, ByRef Foutmelding As String) As Boolean
            ' Sends six values. ORDNR is boxed into the Object array with its current value.
            Dim results() As Object = Me.Invoke("CreateVerkoopOrder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, Foutmelding})
            ' Verkooporder is replaced by the DataSet from the reply at index 1.
            Verkooporder = CType(results(1),System.Data.DataSet)
            ' If results(2) were Nothing, CType would give 0 here rather than throw.
            ORDNR = CType(results(2),Integer)
            ' Foutmelding is at index 3, after the order number at index 2.
            Foutmelding = CType(results(3),String)
            ' Returns the Boolean from index 0 after all outputs are set.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateVerkoopOrderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As System.Data.DataSet, ByVal ORDNR As Integer, ByVal Foutmelding As String)
            Me.CreateVerkoopOrderAsync(PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' ORDNR is a ByVal Integer here, so the caller's variable keeps its value; the reply goes
        ''' to CreateVerkoopOrderCompleted.
        ''' </summary>
        Public Overloads Sub CreateVerkoopOrderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As System.Data.DataSet, ByVal ORDNR As Integer, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.CreateVerkoopOrderOperationCompleted Is Nothing) Then
                ' Binds the CreateVerkoopOrder callback on first use.
                Me.CreateVerkoopOrderOperationCompleted = AddressOf Me.OnCreateVerkoopOrderOperationCompleted
            End If
            ' Same six-value array as the blocking call.
            Me.InvokeAsync("CreateVerkoopOrder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, Foutmelding}, Me.CreateVerkoopOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateVerkoopOrderOperationCompleted(ByVal arg As Object)
            ' No handler means the outcome is dropped.
            If (Not (Me.CreateVerkoopOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises CreateVerkoopOrderCompleted with this client as sender.
                RaiseEvent CreateVerkoopOrderCompleted(Me, New CreateVerkoopOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Stamtabel is ByVal, so only Primarykey (index 1) and Foutmelding (index 2) come back.
        ''' Any change the service makes to the DataSet is not seen by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateStamTabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As System.Data.DataSet, ByRef Primarykey As String, ByRef Foutmelding As String) As Boolean
            ' Sends six values; Stamtabel goes out but is not read back.
            Dim results() As Object = Me.Invoke("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, Foutmelding})
            ' Primarykey here is a single String at index 1, unlike the String array that
            ' CreateJournaalpost returns.
            Primarykey = CType(results(1),String)
            ' Foutmelding comes from index 2.
            Foutmelding = CType(results(2),String)
            ' Returns the Boolean after both outputs are written.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As System.Data.DataSet, ByVal Primarykey As String, ByVal Foutmelding As String)
            Me.CreateStamTabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' Primarykey and Foutmelding are ByVal here; the returned key reaches only the
        ''' CreateStamTabelRecordCompleted handler.
        ''' </summary>
        Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As System.Data.DataSet, ByVal Primarykey As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.CreateStamTabelRecordOperationCompleted Is Nothing) Then
                ' Binds the CreateStamTabelRecord callback once.
                Me.CreateStamTabelRecordOperationCompleted = AddressOf Me.OnCreateStamTabelRecordOperationCompleted
            End If
            ' The operation name keeps the capital T, matching the blocking method's name for the
            ' attribute lookup.
            Me.InvokeAsync("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, Foutmelding}, Me.CreateStamTabelRecordOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateStamTabelRecordOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.CreateStamTabelRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds CreateStamTabelRecordCompletedEventArgs from the outcome.
                RaiseEvent CreateStamTabelRecordCompleted(Me, New CreateStamTabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The key and the DataSet are only sent. Foutmelding is the sole output, at index 1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As System.Data.DataSet, ByRef Foutmelding As String) As Boolean
            ' Sends Primarykey before Journaalpost, which reverses the order used by
            ' CreateJournaalpost's outputs.
            Dim results() As Object = Me.Invoke("UpdateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, Foutmelding})
            ' Foutmelding is the only value written back.
            Foutmelding = CType(results(1),String)
            ' Returns the Boolean from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As System.Data.DataSet, ByVal Foutmelding As String)
            Me.UpdateJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' All parameters are ByVal; the outcome arrives through UpdateJournaalpostCompleted.
        ''' </summary>
        Public Overloads Sub UpdateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As System.Data.DataSet, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.UpdateJournaalpostOperationCompleted Is Nothing) Then
                ' Binds the UpdateJournaalpost callback on first use.
                Me.UpdateJournaalpostOperationCompleted = AddressOf Me.OnUpdateJournaalpostOperationCompleted
            End If
            ' Same argument array as the blocking call.
            Me.InvokeAsync("UpdateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, Foutmelding}, Me.UpdateJournaalpostOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateJournaalpostOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.UpdateJournaalpostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the error, cancel flag and user state through.
                RaiseEvent UpdateJournaalpostCompleted(Me, New UpdateJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The entry is identified by one Primarykey string. Only Foutmelding returns, at index 1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByRef Foutmelding As String) As Boolean
            ' Sends five values; no DataSet is part of this request.
            Dim results() As Object = Me.Invoke("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Foutmelding})
            ' Foutmelding from index 1 is the only output.
            Foutmelding = CType(results(1),String)
            ' Returns the service's Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Foutmelding As String)
            Me.DeleteJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' All parameters are ByVal, so only DeleteJournaalpostCompleted sees the reply.
        ''' </summary>
        Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.DeleteJournaalpostOperationCompleted Is Nothing) Then
                ' Binds the DeleteJournaalpost callback once.
                Me.DeleteJournaalpostOperationCompleted = AddressOf Me.OnDeleteJournaalpostOperationCompleted
            End If
            ' Same five-value array as the blocking call.
            Me.InvokeAsync("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Foutmelding}, Me.DeleteJournaalpostOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteJournaalpostOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.DeleteJournaalpostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds DeleteJournaalpostCompletedEventArgs from the outcome.
                RaiseEvent DeleteJournaalpostCompleted(Me, New DeleteJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update and DeleteStamtabelRecord take the same Mutatie DataSet and return only
        ''' Foutmelding. They differ solely in the operation name sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateStamtabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef Foutmelding As String) As Boolean
            ' Sends the Mutatie DataSet and current Foutmelding with the usual key, environment
            ' and session.
            Dim results() As Object = Me.Invoke("UpdateStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding})
            ' Foutmelding from index 1 is the only value written back.
            Foutmelding = CType(results(1),String)
            ' Returns the Boolean from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal Foutmelding As String)
            Me.UpdateStamtabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' All parameters are ByVal here; read the outcome in UpdateStamtabelRecordCompleted.
        ''' </summary>
        Public Overloads Sub UpdateStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.UpdateStamtabelRecordOperationCompleted Is Nothing) Then
                ' Binds the UpdateStamtabelRecord callback on first use.
                Me.UpdateStamtabelRecordOperationCompleted = AddressOf Me.OnUpdateStamtabelRecordOperationCompleted
            End If
            ' Same five-value array as the blocking call.
            Me.InvokeAsync("UpdateStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding}, Me.UpdateStamtabelRecordOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateStamtabelRecordOperationCompleted(ByVal arg As Object)
            ' No handler means the outcome is dropped.
            If (Not (Me.UpdateStamtabelRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateStamtabelRecordCompleted with this client as sender.
                RaiseEvent UpdateStamtabelRecordCompleted(Me, New UpdateStamtabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only the last segment of the SOAP action differs from UpdateStamtabelRecord's, so an
        ''' edit that mixes up the two sends the same Mutatie DataSet to the other operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteStamtabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByRef Foutmelding As String) As Boolean
            ' Identical argument layout to UpdateStamtabelRecord, under the DeleteStamtabelRecord
            ' name.
            Dim results() As Object = Me.Invoke("DeleteStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding})
            ' Foutmelding from index 1 is the only output.
            Foutmelding = CType(results(1),String)
            ' Returns the Boolean from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal Foutmelding As String)
            Me.DeleteStamtabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' All parameters are ByVal; the reply reaches DeleteStamtabelRecordCompleted.
        ''' </summary>
        Public Overloads Sub DeleteStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As System.Data.DataSet, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.DeleteStamtabelRecordOperationCompleted Is Nothing) Then
                ' Binds the DeleteStamtabelRecord callback once.
                Me.DeleteStamtabelRecordOperationCompleted = AddressOf Me.OnDeleteStamtabelRecordOperationCompleted
            End If
            ' Same five-value array as the blocking call.
            Me.InvokeAsync("DeleteStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding}, Me.DeleteStamtabelRecordOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteStamtabelRecordOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.DeleteStamtabelRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds DeleteStamtabelRecordCompletedEventArgs from the outcome.
                RaiseEvent DeleteStamtabelRecordCompleted(Me, New DeleteStamtabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no key, environment or session, so it can run before Login. Only the Boolean comes
        ''' back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CheckConnection", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckConnection() As Boolean
            ' New Object(-1) {} has upper bound -1, which makes an empty array for the
            ' parameterless operation.
            Dim results() As Object = Me.Invoke("CheckConnection", New Object(-1) {})
            ' Index 0 is the only entry, since the operation has no ByRef outputs. A Nothing value
            ' converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub CheckConnectionAsync()
            Me.CheckConnectionAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the only argument, so a caller that wants to cancel this check must pass
        ''' its own object here.
        ''' </summary>
        Public Overloads Sub CheckConnectionAsync(ByVal userState As Object)
            If (Me.CheckConnectionOperationCompleted Is Nothing) Then
                ' Binds the CheckConnection callback on first use.
                Me.CheckConnectionOperationCompleted = AddressOf Me.OnCheckConnectionOperationCompleted
            End If
            ' Same empty argument array as the blocking call. The result arrives only through
            ' CheckConnectionCompleted.
            Me.InvokeAsync("CheckConnection", New Object(-1) {}, Me.CheckConnectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckConnectionOperationCompleted(ByVal arg As Object)
            ' Drops the outcome when no handler is attached.
            If (Not (Me.CheckConnectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result Boolean is not copied onto CheckConnectionCompletedEventArgs by this
                ' line; only Error, Cancelled and UserState are passed alongside Results.
                RaiseEvent CheckConnectionCompleted(Me, New CheckConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class unchanged. A pending call is found by its userState, so only
        ''' calls started with their own state object can be singled out.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Passing Nothing targets the calls started through the short overloads, which all use
            ' Nothing as their state.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Local means the host text is "localhost" in any letter case and the port is 1024 or
        ''' above. Example: localhost on port 8080 gives True. Localhost on the default HTTP port 80
        ''' gives False, and so does a loopback IP address on 8080, because only the host name text
        ''' is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or empty counts as not local. That makes the setter's check on an unset
            ' current URL False without building a Uri.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Also covers an unset base Url, which is how the constructor's first assignment
                ' reaches the setter without parsing anything.
                Return false
            End If
            ' Relative or malformed text throws UriFormatException here, out of the constructor or
            ' the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' A URL with no explicit port takes its scheme's default, 80 for http and 443 for
            ' https. Both are below 1024, so such addresses never count as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both conditions hold. Example: a localhost URL on port 5000 gives Port 5000 and
                ' a matching host, so this returns True.
                Return true
            End If
            ' Any other host or a port below 1024 ends here. Example: a named remote host on port
            ' 8080 fails the host comparison.
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetURLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetURLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as OnGetURLOperationCompleted, can build
        ''' these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, cancel flag and user state to AsyncCompletedEventArgs, which
            ' exposes them as Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
        End Sub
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
        ''' Friend constructor, called only from OnLoginOperationCompleted in the shown code.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the exception, cancel flag and state. Its
            ' RaiseExceptionIfNecessary rethrows a stored error when called.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub Login2CompletedEventHandler(ByVal sender As Object, ByVal e As Login2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Login2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Friend constructor, called from OnLogin2OperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the completion outcome to the AsyncCompletedEventArgs base constructor.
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
        ''' Friend constructor, called from OnKeepSessionOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the error, cancel flag and user state through the base class.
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
        ''' Friend constructor, called from OnLogoutOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the outcome of the Logout call to AsyncCompletedEventArgs.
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
        ''' Friend constructor, called from OnGetStamtabelRecordsOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState in the base class.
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
        ''' Friend constructor, called from OnGetAdmInfoOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the completion outcome to the base constructor.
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
        ''' Friend constructor, called from OnCreateJournaalpostOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the error, cancel flag and user state through AsyncCompletedEventArgs.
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
        ''' Friend constructor, called from OnCreateVerkoopOrderOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the outcome of the CreateVerkoopOrder call to the base class.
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
        ''' Friend constructor, called from OnCreateStamTabelRecordOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState in the base class.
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
        ''' Friend constructor, called from OnUpdateJournaalpostOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the completion outcome to the base constructor.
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
        ''' Friend constructor, called from OnDeleteJournaalpostOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the error, cancel flag and user state through AsyncCompletedEventArgs.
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
        ''' Friend constructor, called from OnUpdateStamtabelRecordOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the outcome of the UpdateStamtabelRecord call to the base class.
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
        ''' Friend constructor, called from OnDeleteStamtabelRecordOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState in the base class.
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
        ''' Friend constructor, called from OnCheckConnectionOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the completion outcome of the connection check to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
End Namespace
