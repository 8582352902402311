Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws1_xml
    
    ''' <summary>
    ''' Debugger stepping passes over the members of this class. The binding name and namespace
    ''' identify the SOAP binding that every operation below uses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ws1_xmlSoap", [Namespace]:="https://garnebex.imuisonline.com/")>  _
    Public Class ws1_xml
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has its own callback field, filled the first time that operation's Async
        ''' method runs.
        ''' </summary>
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Only KeepSessionAsync reads or writes KeepSessionOperationCompleted. The synchronous
        ''' KeepSession never touches it, so it stays Nothing on an instance that only makes
        ''' synchronous calls.
        ''' </summary>
        Private KeepSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Once set, LogoutOperationCompleted holds a delegate bound to this instance. A Logout
        ''' completion therefore runs OnLogoutOperationCompleted on the proxy that started the call
        ''' and raises that proxy's LogoutCompleted, not another instance's.
        ''' </summary>
        Private LogoutOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback fields are not shared between operations. GetStamtabelRecordsAsync fills
        ''' only this one, so starting it leaves the callback fields of the other operations as they
        ''' were.
        ''' </summary>
        Private GetStamtabelRecordsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAdmInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreateJournaalpostOperationCompleted follows the same pattern. Its delegate is created
        ''' once and then reused for every later CreateJournaalpostAsync call, including calls that
        ''' overlap.
        ''' </summary>
        Private CreateJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateVerkoopOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateStamTabelRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateStamtabelRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteStamtabelRecordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CheckConnectionOperationCompleted is the callback for the only operation that sends an
        ''' empty parameter array. It is wired the same way as the other twelve callback fields.
        ''' </summary>
        Private CheckConnectionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is true once the caller has picked credentials, or when the constructor found a
        ''' non-local URL. While it is false, moving Url from a local to a remote service turns
        ''' default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' No arguments are taken. The endpoint and the credential setting are both decided here,
        ''' so a new instance can make calls with no further setup as long as the configured URL
        ''' parses as an absolute URI.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first. Until the lines below replace them,
            ' UseDefaultCredentials and the base Url hold the base class defaults.
            MyBase.New
            ' The endpoint comes from application settings, so every call goes to the URL
            ' configured there unless Url is reassigned later. This assignment goes through the
            ' hiding Url setter below.
            Me.Url = Global.ixrivex.My.MySettings.Default.ixrivex_ws1_xml_ws1_xml
            ' A local endpoint starts with default credentials on but the flag left false, so a
            ' later switch to a remote URL can turn them off again. A non-local endpoint sets the
            ' flag true, which keeps the Url setter from ever changing credentials for this
            ' instance.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the hiding UseDefaultCredentials setter, which also
                ' sets useDefaultCredentialsSetExplicitly to True. The flag is therefore reset on
                ' the next line, after this one and not before it.
                Me.UseDefaultCredentials = true
                ' If these two lines were swapped, the flag would end up True, and a later move of
                ' Url to a remote host would leave default credentials on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' UseDefaultCredentials is not touched on this branch, so it keeps the base
                ' default and only the flag changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This hides the base property instead of overriding it, so the credential check runs only
        ''' when Url is assigned through a reference typed as ws1_xml. Assigning through a
        ''' SoapHttpClientProtocol reference goes straight to the base property and skips that
        ''' check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter adds nothing. The URL lives only in the base property, so a read
                ' through either type returns the same value.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when three things hold: the old URL is a
                ' local service, no one assigned UseDefaultCredentials by hand, and the new URL is
                ' not local. The logon the constructor turned on for a local endpoint is then not
                ' carried to a remote host. A choice made explicitly by the caller survives any
                ' URL change.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writing MyBase.UseDefaultCredentials here, and not Me.UseDefaultCredentials,
                    ' keeps the flag False. This automatic change is then not taken for a caller's
                    ' explicit choice, and the rule keeps applying to later URL changes.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored only after the check, because the check has to read the
                ' old URL from MyBase.Url. For example, an instance built with a localhost URL on
                ' port 8080 starts with default credentials on and the flag False. Assigning a URL
                ' on a remote host then passes all three tests, so credentials are turned off
                ' before the new URL is stored.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Url, this hides the base property, so the explicit-choice flag is recorded only
        ''' when the value is assigned through a ws1_xml reference.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' This returns the base value, whoever set it last: the constructor, this setter,
                ' the Url setter, or code holding a base-typed reference.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base is written before the flag. Assigning the value the property already
                ' has still sets the flag, so even an assignment that changes nothing stops the
                ' Url setter from changing credentials later.
                MyBase.UseDefaultCredentials = value
                ' Any explicit assignment, true or false, pins the choice, and the Url setter
                ' never clears it afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' These events fire only for calls started through the matching Async method. The
        ''' synchronous methods never raise them.
        ''' </summary>
        Public Event LoginCompleted As LoginCompletedEventHandler
        
        ''' <summary>
        ''' KeepSessionCompleted is raised only from OnKeepSessionOperationCompleted, and only when
        ''' at least one handler is attached at the moment the call finishes.
        ''' </summary>
        Public Event KeepSessionCompleted As KeepSessionCompletedEventHandler
        
        ''' <summary>
        ''' A handler added after a LogoutAsync call has finished does not see that call's result.
        ''' The check for handlers happens when the completion callback runs, not when the call
        ''' starts.
        ''' </summary>
        Public Event LogoutCompleted As LogoutCompletedEventHandler
        
        Public Event GetStamtabelRecordsCompleted As GetStamtabelRecordsCompletedEventHandler
        
        Public Event GetAdmInfoCompleted As GetAdmInfoCompletedEventHandler
        
        Public Event CreateJournaalpostCompleted As CreateJournaalpostCompletedEventHandler
        
        ''' <summary>
        ''' CreateVerkoopOrderCompleted handlers receive a CreateVerkoopOrderCompletedEventArgs
        ''' built from the InvokeCompletedEventArgs of the finished call, with sender set to this
        ''' proxy.
        ''' </summary>
        Public Event CreateVerkoopOrderCompleted As CreateVerkoopOrderCompletedEventHandler
        
        Public Event CreateStamTabelRecordCompleted As CreateStamTabelRecordCompletedEventHandler
        
        Public Event UpdateJournaalpostCompleted As UpdateJournaalpostCompletedEventHandler
        
        Public Event DeleteJournaalpostCompleted As DeleteJournaalpostCompletedEventHandler
        
        Public Event UpdateStamtabelRecordCompleted As UpdateStamtabelRecordCompletedEventHandler
        
        Public Event DeleteStamtabelRecordCompleted As DeleteStamtabelRecordCompletedEventHandler
        
        ''' <summary>
        ''' CheckConnectionCompleted belongs to the only operation with no inputs. Its handlers get
        ''' the error, the cancel state and the user state of that call.
        ''' </summary>
        Public Event CheckConnectionCompleted As CheckConnectionCompletedEventHandler
        
        ''' <summary>
        ''' The SOAPAction URI and both namespaces must match the service exactly. In wrapped
        ''' literal style the parameter names become the XML element names, so renaming a parameter
        ''' changes the message on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/Login", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByRef SessionId As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("LoginResult")> Boolean
            ' Invoke returns the result at index 0 and then each ByRef parameter in declaration
            ' order: SessionId at 1 and Foutmelding at 2. The incoming values of SessionId and
            ' Foutmelding are sent too. SOAP faults and transport errors are thrown as exceptions
            ' and are not caught here.
            Dim results() As Object = Me.Invoke("Login", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding})
            ' SessionId is overwritten with slot 1, so the value passed in is lost. If that slot
            ' holds Nothing, CType gives Nothing for a String, and SessionId comes back as
            ' Nothing. The other operations of this class take SessionId as a plain input, which
            ' is where this returned value can be passed on.
            SessionId = CType(results(1),String)
            ' Foutmelding is overwritten whatever the result, so any text the caller left in it
            ' before the call is gone afterwards.
            Foutmelding = CType(results(2),String)
            ' The Boolean is read last, so by the time Login returns, both ByRef arguments already
            ' hold the reply values. CType(Nothing, Boolean) gives False, so an empty slot at
            ' index 0 reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String)
            ' This userState reaches LoginCompletedEventArgs.UserState. Handlers therefore see
            ' Nothing for every call started through this overload and cannot tell those calls
            ' apart by their state.
            Me.LoginAsync(PartnerKey, Omgevingscode, SessionId, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' The ByRef parameters of Login become plain inputs here. Their values are still sent, and
        ''' anything the service returns arrives only through LoginCompleted.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String, ByVal userState As Object)
            ' The completion delegate is created on first use and reused for every later Login
            ' call on this instance.
            If (Me.LoginOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the delegate to this instance. The field keeps the delegate
                ' for the proxy's lifetime, and the same delegate serves overlapping Login calls.
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            ' This returns at once. The callback is posted to the synchronization context that was
            ' current when the call started, which is the UI thread under Windows Forms if the
            ' call was started there.
            Me.InvokeAsync("Login", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding}, Me.LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' OnLoginOperationCompleted is reached only through the delegate stored in
        ''' LoginOperationCompleted and is never called directly.
        ''' </summary>
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            ' LoginCompletedEvent is the hidden field that Visual Basic declares behind the
            ' LoginCompleted event. With no handler attached, the results are discarded silently,
            ' including any error.
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes an InvokeCompletedEventArgs. Its Results array uses
                ' the same layout as the synchronous call, with the return value at index 0.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' sender is Me, so a handler shared by several proxies can tell which one
                ' finished. Error, Cancelled and UserState are passed on from the invoke arguments
                ' as they came.
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The KeepSession attributes differ from the Login attributes only in the SOAPAction and
        ''' the result element name. Every operation of this class uses the same request and
        ''' response namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/KeepSession", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KeepSession(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("KeepSessionResult")> Boolean
            ' Only Foutmelding comes back, at index 1. SessionId is sent but never returned, so
            ' the session value held by the caller stays as it is.
            Dim results() As Object = Me.Invoke("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding})
            ' Foutmelding is replaced by slot 1 whether the result is True or False.
            Foutmelding = CType(results(1),String)
            ' As in Login, a result slot holding Nothing converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Like LoginAsync, this short overload passes Nothing on as userState.
        ''' </summary>
        Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String)
            Me.KeepSessionAsync(PartnerKey, Omgevingscode, SessionId, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' KeepSession has no ByRef parameter other than Foutmelding, so in this overload only
        ''' Foutmelding changes from ByRef to ByVal.
        ''' </summary>
        Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.KeepSessionOperationCompleted Is Nothing) Then
                Me.KeepSessionOperationCompleted = AddressOf Me.OnKeepSessionOperationCompleted
            End If
            ' All four values are sent, including the initial Foutmelding. The reply reaches the
            ' caller only through KeepSessionCompleted.
            Me.InvokeAsync("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding}, Me.KeepSessionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once for each finished KeepSessionAsync call, on the context that InvokeAsync
        ''' captured when the call began.
        ''' </summary>
        Private Sub OnKeepSessionOperationCompleted(ByVal arg As Object)
            If (Not (Me.KeepSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent KeepSessionCompleted(Me, New KeepSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Logout takes the same four parameters as KeepSession, in the same order. On the wire the
        ''' two requests differ only in operation name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/Logout", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logout(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("LogoutResult")> Boolean
            ' This has the same layout as KeepSession: the result at index 0 and Foutmelding at
            ' index 1.
            Dim results() As Object = Me.Invoke("Logout", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding})
            ' As in KeepSession, Foutmelding is replaced even when the result is True.
            Foutmelding = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This passes Nothing as userState to the overload below.
        ''' </summary>
        Public Overloads Sub LogoutAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String)
            Me.LogoutAsync(PartnerKey, Omgevingscode, SessionId, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' SessionId is ByVal in both Logout and LogoutAsync, so neither form changes the caller's
        ''' session variable.
        ''' </summary>
        Public Overloads Sub LogoutAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.LogoutOperationCompleted Is Nothing) Then
                Me.LogoutOperationCompleted = AddressOf Me.OnLogoutOperationCompleted
            End If
            ' The reply, including Foutmelding, arrives only through LogoutCompleted.
            Me.InvokeAsync("Logout", New Object() {PartnerKey, Omgevingscode, SessionId, Foutmelding}, Me.LogoutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no LogoutCompleted handler is attached when the call finishes, its reply, including
        ''' any error, is dropped here.
        ''' </summary>
        Private Sub OnLogoutOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LogoutCompleted(Me, New LogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Selectie is the only input beyond PartnerKey, Omgevingscode and SessionId. Records is a
        ''' ByRef string that travels in both directions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetStamtabelRecords", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByRef Records As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("GetStamtabelRecordsResult")> Boolean
            ' Records is ByRef, so its incoming value is sent as well and then replaced by index
            ' 1. Foutmelding comes back at index 2.
            Dim results() As Object = Me.Invoke("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding})
            ' For example, a reply array of {True, r, m} sets Records to r and Foutmelding to m,
            ' then returns True. The Records value passed in is gone after the call.
            Records = CType(results(1),String)
            Foutmelding = CType(results(2),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Records and Foutmelding are ByVal here, so the ByRef behaviour of the synchronous method
        ''' does not carry over to this form.
        ''' </summary>
        Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String)
            Me.GetStamtabelRecordsAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding, Nothing)
        End Sub
        
        Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.GetStamtabelRecordsOperationCompleted Is Nothing) Then
                Me.GetStamtabelRecordsOperationCompleted = AddressOf Me.OnGetStamtabelRecordsOperationCompleted
            End If
            ' Records and Foutmelding are sent as given. Their returned values arrive only in
            ' GetStamtabelRecordsCompleted.
            Me.InvokeAsync("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding}, Me.GetStamtabelRecordsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Nothing from the reply is stored on this proxy. It goes only to
        ''' GetStamtabelRecordsCompleted handlers, if any are attached.
        ''' </summary>
        Private Sub OnGetStamtabelRecordsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetStamtabelRecordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStamtabelRecordsCompleted(Me, New GetStamtabelRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetAdmInfo takes the same six parameters as GetStamtabelRecords, in the same order. The
        ''' two differ only in operation name, SOAPAction and result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetAdmInfo", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdmInfo(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByRef Records As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("GetAdmInfoResult")> Boolean
            ' This has the same layout as GetStamtabelRecords, and it also sends the incoming
            ' Records.
            Dim results() As Object = Me.Invoke("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding})
            ' Records is overwritten by slot 1 and Foutmelding by slot 2, exactly as in
            ' GetStamtabelRecords.
            Records = CType(results(1),String)
            Foutmelding = CType(results(2),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String)
            Me.GetAdmInfoAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels with the call and comes back in
        ''' GetAdmInfoCompletedEventArgs.UserState. It is not sent to the service.
        ''' </summary>
        Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.GetAdmInfoOperationCompleted Is Nothing) Then
                Me.GetAdmInfoOperationCompleted = AddressOf Me.OnGetAdmInfoOperationCompleted
            End If
            ' Returned values arrive only through GetAdmInfoCompleted.
            Me.InvokeAsync("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding}, Me.GetAdmInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAdmInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAdmInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAdmInfoCompleted(Me, New GetAdmInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Journaalpost and Primarykey are both ByRef, and both are sent. Primarykey is a String
        ''' array, so the serializer writes it as a list of items under one Primarykey element, not
        ''' as a single value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As String, ByRef Primarykey() As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("CreateJournaalpostResult")> Boolean
            ' Journaalpost is both sent and overwritten by index 1. Primarykey comes back as a
            ' string array at index 2, and Foutmelding at index 3. Primarykey is replaced by the
            ' deserialized array, so an older reference to the array passed in does not see the
            ' returned keys.
            Dim results() As Object = Me.Invoke("CreateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding})
            Journaalpost = CType(results(1),String)
            ' CType to String() needs slot 2 to hold a String array or Nothing, and any other
            ' object there throws InvalidCastException. A reply carrying three keys replaces the
            ' caller's variable with a new three-element array.
            Primarykey = CType(results(2),String())
            Foutmelding = CType(results(3),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Primarykey is ByVal here but holds an array reference. The same array object the caller
        ''' holds is therefore placed in the parameter array for sending.
        ''' </summary>
        Public Overloads Sub CreateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As String, ByVal Primarykey() As String, ByVal Foutmelding As String)
            Me.CreateJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding, Nothing)
        End Sub
        
        Public Overloads Sub CreateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As String, ByVal Primarykey() As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.CreateJournaalpostOperationCompleted Is Nothing) Then
                Me.CreateJournaalpostOperationCompleted = AddressOf Me.OnCreateJournaalpostOperationCompleted
            End If
            ' Journaalpost and Primarykey are sent as given. Returned values, including the key
            ' array, arrive only through CreateJournaalpostCompleted.
            Me.InvokeAsync("CreateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding}, Me.CreateJournaalpostOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Nothing from the reply is kept in a field of this proxy. The completion goes only to
        ''' CreateJournaalpostCompleted handlers.
        ''' </summary>
        Private Sub OnCreateJournaalpostOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateJournaalpostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateJournaalpostCompleted(Me, New CreateJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Verkooporder and ORDNR are both ByRef, and both are sent. ORDNR is the only Integer
        ''' parameter in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkoopOrder", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateVerkoopOrder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Verkooporder As String, ByRef ORDNR As Integer, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("CreateVerkoopOrderResult")> Boolean
            ' ORDNR is sent with its current value and comes back as an Integer at index 2.
            ' Verkooporder is at index 1 and Foutmelding at index 3.
            Dim results() As Object = Me.Invoke("CreateVerkoopOrder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, Foutmelding})
            Verkooporder = CType(results(1),String)
            ' CType(Nothing, Integer) gives 0, so an empty slot at index 2 sets ORDNR to 0 instead
            ' of throwing. For example, a reply of {True, v, 1234, Nothing} sets Verkooporder to
            ' v, ORDNR to 1234 and Foutmelding to Nothing.
            ORDNR = CType(results(2),Integer)
            Foutmelding = CType(results(3),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This passes Nothing as userState to the overload below.
        ''' </summary>
        Public Overloads Sub CreateVerkoopOrderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As String, ByVal ORDNR As Integer, ByVal Foutmelding As String)
            Me.CreateVerkoopOrderAsync(PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' ORDNR is boxed into the parameter array as it stands. Whatever the caller holds, for
        ''' example 0, is what goes out in the request.
        ''' </summary>
        Public Overloads Sub CreateVerkoopOrderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As String, ByVal ORDNR As Integer, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.CreateVerkoopOrderOperationCompleted Is Nothing) Then
                Me.CreateVerkoopOrderOperationCompleted = AddressOf Me.OnCreateVerkoopOrderOperationCompleted
            End If
            ' ORDNR is passed by value here, so the returned order number is available only in
            ' CreateVerkoopOrderCompleted.
            Me.InvokeAsync("CreateVerkoopOrder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, Foutmelding}, Me.CreateVerkoopOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateVerkoopOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateVerkoopOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateVerkoopOrderCompleted(Me, New CreateVerkoopOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Stamtabel is ByVal and only sent. Primarykey and Foutmelding are ByRef and come back
        ''' from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateStamTabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As String, ByRef Primarykey As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("CreateStamTabelRecordResult")> Boolean
            ' Stamtabel is input only. Primarykey here is a single string at index 1, unlike the
            ' array that CreateJournaalpost returns.
            Dim results() As Object = Me.Invoke("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, Foutmelding})
            ' Primarykey takes slot 1 as a single String and overwrites whatever key the caller
            ' passed in.
            Primarykey = CType(results(1),String)
            Foutmelding = CType(results(2),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As String, ByVal Primarykey As String, ByVal Foutmelding As String)
            Me.CreateStamTabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, Foutmelding, Nothing)
        End Sub
        
        ''' <summary>
        ''' Primarykey is sent as given, although the synchronous form would replace it with the
        ''' returned key.
        ''' </summary>
        Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As String, ByVal Primarykey As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.CreateStamTabelRecordOperationCompleted Is Nothing) Then
                Me.CreateStamTabelRecordOperationCompleted = AddressOf Me.OnCreateStamTabelRecordOperationCompleted
            End If
            ' The returned key arrives only through CreateStamTabelRecordCompleted.
            Me.InvokeAsync("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, Foutmelding}, Me.CreateStamTabelRecordOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateStamTabelRecordOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateStamTabelRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateStamTabelRecordCompleted(Me, New CreateStamTabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here Primarykey comes before Journaalpost, the reverse of CreateJournaalpost. In wrapped
        ''' style the element order follows the parameter order, so this order has to stay as it is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("UpdateJournaalpostResult")> Boolean
            ' Primarykey and Journaalpost are input only. Foutmelding is the only returned value,
            ' at index 1.
            Dim results() As Object = Me.Invoke("UpdateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, Foutmelding})
            ' Only slot 1 is read. Primarykey and Journaalpost stay as the caller passed them.
            Foutmelding = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As String, ByVal Foutmelding As String)
            Me.UpdateJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, Foutmelding, Nothing)
        End Sub
        
        Public Overloads Sub UpdateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.UpdateJournaalpostOperationCompleted Is Nothing) Then
                Me.UpdateJournaalpostOperationCompleted = AddressOf Me.OnUpdateJournaalpostOperationCompleted
            End If
            ' All six values go out in the same order as in the synchronous UpdateJournaalpost.
            Me.InvokeAsync("UpdateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, Foutmelding}, Me.UpdateJournaalpostOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateJournaalpostOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateJournaalpostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateJournaalpostCompleted(Me, New UpdateJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteJournaalpost sends five values. Primarykey is the only input beyond PartnerKey,
        ''' Omgevingscode and SessionId, and Foutmelding is the only one that comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("DeleteJournaalpostResult")> Boolean
            ' Primarykey is input only. Only Foutmelding comes back, at index 1.
            Dim results() As Object = Me.Invoke("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Foutmelding})
            ' Foutmelding from slot 1 replaces the caller's value, whatever the result.
            Foutmelding = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Foutmelding As String)
            Me.DeleteJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, Foutmelding, Nothing)
        End Sub
        
        Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.DeleteJournaalpostOperationCompleted Is Nothing) Then
                Me.DeleteJournaalpostOperationCompleted = AddressOf Me.OnDeleteJournaalpostOperationCompleted
            End If
            ' The parameter array has five elements here, which matches the synchronous
            ' DeleteJournaalpost.
            Me.InvokeAsync("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Foutmelding}, Me.DeleteJournaalpostOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteJournaalpostOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteJournaalpostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteJournaalpostCompleted(Me, New DeleteJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mutatie is the only input beyond PartnerKey, Omgevingscode and SessionId, and it is not
        ''' changed by the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateStamtabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("UpdateStamtabelRecordResult")> Boolean
            ' Mutatie is input only. Foutmelding comes back at index 1.
            Dim results() As Object = Me.Invoke("UpdateStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding})
            Foutmelding = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByVal Foutmelding As String)
            Me.UpdateStamtabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding, Nothing)
        End Sub
        
        Public Overloads Sub UpdateStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.UpdateStamtabelRecordOperationCompleted Is Nothing) Then
                Me.UpdateStamtabelRecordOperationCompleted = AddressOf Me.OnUpdateStamtabelRecordOperationCompleted
            End If
            Me.InvokeAsync("UpdateStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding}, Me.UpdateStamtabelRecordOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateStamtabelRecordOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateStamtabelRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateStamtabelRecordCompleted(Me, New UpdateStamtabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpdateStamtabelRecord and DeleteStamtabelRecord have identical parameter lists. Swapping
        ''' the two calls still compiles, but it sends the same Mutatie to the other operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteStamtabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByRef Foutmelding As String) As <System.Xml.Serialization.XmlElementAttribute("DeleteStamtabelRecordResult")> Boolean
            ' This has the same layout as UpdateStamtabelRecord: Mutatie is sent, and Foutmelding
            ' comes back at index 1.
            Dim results() As Object = Me.Invoke("DeleteStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding})
            ' As in UpdateStamtabelRecord, slot 1 replaces Foutmelding.
            Foutmelding = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This passes Nothing as userState to the overload below.
        ''' </summary>
        Public Overloads Sub DeleteStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByVal Foutmelding As String)
            Me.DeleteStamtabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding, Nothing)
        End Sub
        
        Public Overloads Sub DeleteStamtabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByVal Foutmelding As String, ByVal userState As Object)
            If (Me.DeleteStamtabelRecordOperationCompleted Is Nothing) Then
                Me.DeleteStamtabelRecordOperationCompleted = AddressOf Me.OnDeleteStamtabelRecordOperationCompleted
            End If
            ' Five values go out, in the same layout as UpdateStamtabelRecordAsync.
            Me.InvokeAsync("DeleteStamtabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, Foutmelding}, Me.DeleteStamtabelRecordOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteStamtabelRecordOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteStamtabelRecordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteStamtabelRecordCompleted(Me, New DeleteStamtabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CheckConnection sends no PartnerKey or SessionId, and nothing in this proxy requires
        ''' Login to run before it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CheckConnection", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckConnection() As <System.Xml.Serialization.XmlElementAttribute("CheckConnectionResult")> Boolean
            ' New Object(-1) {} has upper bound -1, so it has zero elements. The request carries
            ' no parameters, not even a key or a session, and only the Boolean at index 0 comes
            ' back.
            Dim results() As Object = Me.Invoke("CheckConnection", New Object(-1) {})
            ' The results array holds only the result at slot 0. A slot holding Nothing converts
            ' to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This passes Nothing as userState to the overload below.
        ''' </summary>
        Public Overloads Sub CheckConnectionAsync()
            Me.CheckConnectionAsync(Nothing)
        End Sub
        
        Public Overloads Sub CheckConnectionAsync(ByVal userState As Object)
            ' The delegate is created once and shared by every CheckConnection call on this
            ' instance.
            If (Me.CheckConnectionOperationCompleted Is Nothing) Then
                Me.CheckConnectionOperationCompleted = AddressOf Me.OnCheckConnectionOperationCompleted
            End If
            ' This sends the same empty parameter array as the synchronous call.
            Me.InvokeAsync("CheckConnection", New Object(-1) {}, Me.CheckConnectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckConnectionOperationCompleted(ByVal arg As Object)
            ' Without a handler on CheckConnectionCompleted, the result of an asynchronous check
            ' is discarded.
            If (Not (Me.CheckConnectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckConnectionCompleted(Me, New CheckConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The pending call to cancel is matched by the userState that was passed to the Async
        ''' overload that started it.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This forwards to the base method and adds nothing, so calling it through a
            ' base-typed reference has the same effect.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' This returns True only for a URL whose host is localhost, in any letter case, and whose
        ''' port is 1024 or higher. The constructor and the Url setter rely on it to decide how
        ''' default credentials are handled.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing is reported as not local and is never parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException. A
            ' bad value in settings therefore fails while the proxy is being constructed.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port gives the scheme default when no port is written, for example 80 for http,
            ' so a localhost URL without an explicit port fails this test. Host localhost with
            ' port 8080 gives True, and host localhost with port 1023 gives False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host returns False, including a numeric loopback address, because only the
            ' host name string is compared.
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
        ''' The constructor is Friend, so only code in this assembly can build it;
        ''' OnLoginOperationCompleted does. The base receives the exception, the cancel flag and the
        ''' user state, which handlers read as Error, Cancelled and UserState.
        ''' </summary>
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
        
        ''' <summary>
        ''' The base AsyncCompletedEventArgs keeps the error, cancel flag and user state given here.
        ''' KeepSessionCompletedEventArgs adds no members of its own.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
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
        ''' OnLogoutOperationCompleted builds this object. Because the constructor is Friend, code
        ''' outside the assembly cannot create it.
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
        ''' A non-Nothing exception here is the error that InvokeAsync reported for the call, such
        ''' as a SOAP fault or a transport failure. Handlers find it in Error.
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
        
        ''' <summary>
        ''' cancelled is True when the call was stopped through CancelAsync with the matching
        ''' userState.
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
        ''' CreateJournaalpostCompleted handlers read, from UserState on this object, the user state
        ''' that was given to CreateJournaalpostAsync.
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
        ''' As in the other completion classes, the constructor passes three values to
        ''' AsyncCompletedEventArgs and declares nothing else.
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
        ''' One CreateStamTabelRecordCompletedEventArgs is created for each completed
        ''' CreateStamTabelRecordAsync call that has a handler attached when it finishes.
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
        ''' Error, Cancelled and UserState come from the base class, which is filled from the
        ''' arguments given here.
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
        ''' The exception argument is Nothing for a call that completed without error, and the base
        ''' then reports Error as Nothing.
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
        ''' OnUpdateStamtabelRecordOperationCompleted is where this Friend constructor is called.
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
        ''' This object is built only when a DeleteStamtabelRecordCompleted handler is attached at
        ''' the moment the call completes.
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
        ''' Like the other completion classes, this one forwards exception, cancelled and userState
        ''' to AsyncCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class
End Namespace
