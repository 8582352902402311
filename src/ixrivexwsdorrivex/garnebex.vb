Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The proxy for the garnebexSoap binding. Each service operation has a blocking method, two
''' Async overloads and a private completion handler that raises a matching event.
''' DebuggerStepThrough makes the debugger step over these members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="garnebexSoap", [Namespace]:="https://garnebex.imuisonline.com/")>  _
Public Class garnebex
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' One callback slot per operation, filled the first time the Async overload runs.
    ''' </summary>
    Private CheckConnectionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the callback that the seven-argument GetStamtabelRecordsAsync overload builds. The
    ''' six-argument overload only forwards to that one, so both overloads share this single
    ''' delegate.
    ''' </summary>
    Private GetStamtabelRecordsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Stays Nothing until the first GetAdmInfoAsync call. From then on it points at
    ''' OnGetAdmInfoOperationCompleted for the life of this instance.
    ''' </summary>
    Private GetAdmInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This is an instance field, so each proxy object builds its own KeepSession callback and
    ''' raises KeepSessionCompleted only on itself.
    ''' </summary>
    Private KeepSessionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Only CreateJournaalPostAsync reads or writes this field. It is checked on every call but
    ''' assigned just once.
    ''' </summary>
    Private CreateJournaalPostOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Because the slot belongs to the instance, a CreateVerkooporderAsync completion is raised on
    ''' the same proxy that started the call.
    ''' </summary>
    Private CreateVerkooporderOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Bound lazily to OnDeleteVerkooporderOperationCompleted, which hands the afoutmelding reply
    ''' layout on to DeleteVerkooporderCompleted.
    ''' </summary>
    Private DeleteVerkooporderOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The Nothing test and the assignment that fill this slot are not locked. Two threads making
    ''' the first call together may each build a delegate, but both target the same handler.
    ''' </summary>
    Private CreateVerkooporderRegelOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Filled on the first UpdateVerkooporderRegelAsync call and never cleared afterwards.
    ''' </summary>
    Private UpdateVerkooporderRegelOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Used only by DeleteVerkooporderRegelAsync. It routes each completion to the handler that
    ''' raises DeleteVerkooporderRegelCompleted.
    ''' </summary>
    Private DeleteVerkooporderRegelOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The CreateVerkoopContract slot follows the same lazy pattern. The reply's Contracten DataSet
    ''' and ONDERHCTR reach subscribers only through the event it leads to.
    ''' </summary>
    Private CreateVerkoopContractOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set by DeleteVerkoopContractAsync on first use. Later calls reuse the same delegate and are
    ''' told apart by userState.
    ''' </summary>
    Private DeleteVerkoopContractOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Routes CreateVerkoopContractRegel completions to the handler that raises
    ''' CreateVerkoopContractRegelCompleted.
    ''' </summary>
    Private CreateVerkoopContractRegelOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Assigned once by UpdateVerkoopContractRegelAsync and read there on every later call.
    ''' </summary>
    Private UpdateVerkoopContractRegelOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily bound to OnDeleteVerkoopContractRegelOperationCompleted.
    ''' </summary>
    Private DeleteVerkoopContractRegelOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the completion route for CreateStamTabelRecord, whose reply carries a single
    ''' Primarykey string.
    ''' </summary>
    Private CreateStamTabelRecordOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Used by UpdateJournaalPostAsync. Its request sends Primarykey before Journaalpost, and this
    ''' slot only routes the reply.
    ''' </summary>
    Private UpdateJournaalPostOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The DeleteJournaalpost slot. Its requests carry no DataSet, only the Primarykey string.
    ''' </summary>
    Private DeleteJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Filled on the first UpdateStamTabelRecordAsync call.
    ''' </summary>
    Private UpdateStamTabelRecordOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Filled on the first DeleteStamTabelRecordAsync call and reused for every later one.
    ''' </summary>
    Private DeleteStamTabelRecordOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion route for RunActie, the one operation whose arguments start with actie instead of
    ''' PartnerKey.
    ''' </summary>
    Private RunActieOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True once the credential choice counts as made, either by the caller or by starting from
    ''' a non-local URL. While it is False, the Url setter may switch default credentials back
    ''' off.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Reads the address from settings and decides whether Windows default credentials start on.
    ''' The flag set here drives every later Url assignment.
    ''' </summary>
    Public Sub New()
        ' The base constructor runs before any line below, so the base Url and credential settings
        ' hold its defaults until they are replaced here.
        MyBase.New
        ' The service address is read once, from application settings, when the object is
        ' built. Changing the setting later does not affect instances that already exist.
        Me.Url = My.MySettings.Default.ixrivex_ws_dorrivex_garnebex
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' Me has this class's type, so this assignment goes through the Shadows setter, which
            ' also sets the flag to True. The next assignment must stay after this one to put the
            ' flag back to False.
            Me.UseDefaultCredentials = true
            ' This marks the credentials as switched on automatically, not by the caller. That
            ' lets the Url setter switch them off again if the client is later pointed away
            ' from the local host.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For a non-local starting URL this marks the credential choice as already made.
            ' The Url setter will then never change UseDefaultCredentials for this instance,
            ' even if the URL is later changed to a local one.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows rather than Overrides: the credential logic below runs only when the property is
    ''' reached through a reference of this class's type.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            ' Getter and setter both work on the one base URL, so the setter's check reads the
            ' address that is still in effect.
            Return MyBase.Url
        End Get
        Set
            ' The old URL has to be read from MyBase.Url before the assignment at the end of
            ' this setter. Moving the assignment above this check would test the new URL twice
            ' and never turn default credentials off. They are switched off only when three
            ' things hold: the old URL was local, nobody has set UseDefaultCredentials since,
            ' and the new URL is not local. For example, going from localhost:8080 to a remote
            ' host drops the Windows credentials that were switched on automatically. Going
            ' the other way leaves them unchanged.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Written through MyBase so the flag stays False. Going through Me would mark the
                ' choice as the caller's and freeze credentials for every later Url change.
                MyBase.UseDefaultCredentials = false
            End If
            ' The base URL is the address that every later Invoke and InvokeAsync call sends its
            ' request to.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this property fixes the caller's choice. From then on, the Url setter stops
    ''' adjusting credentials for this instance.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            ' Returns the base value. The Url setter may have switched it to False without ever
            ' touching the flag.
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' The base value alone decides whether requests carry the current Windows identity.
            ' The flag only governs later Url changes.
            MyBase.UseDefaultCredentials = value
            ' Any assignment counts as explicit, even one that repeats the current value.
            ' After that, Url changes no longer touch the credentials. Because this property
            ' is Shadows, code holding the object as a SoapHttpClientProtocol reaches the base
            ' property and skips this flag.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' Raised only from OnCheckConnectionOperationCompleted. The blocking CheckConnection returns
    ''' its Boolean directly and never raises this.
    ''' </summary>
    Public Event CheckConnectionCompleted As CheckConnectionCompletedEventHandler
    
    ''' <summary>
    ''' Subscribers get the outcome of GetStamtabelRecordsAsync. The variables the caller passed to
    ''' that overload are not updated.
    ''' </summary>
    Public Event GetStamtabelRecordsCompleted As GetStamtabelRecordsCompletedEventHandler
    
    ''' <summary>
    ''' A handler attached after a GetAdmInfoAsync call has completed misses that call. Subscribers
    ''' are checked only at completion.
    ''' </summary>
    Public Event GetAdmInfoCompleted As GetAdmInfoCompletedEventHandler
    
    ''' <summary>
    ''' Raised once for each KeepSessionAsync call that completes, fails or is cancelled, provided a
    ''' handler is attached at that moment.
    ''' </summary>
    Public Event KeepSessionCompleted As KeepSessionCompletedEventHandler
    
    ''' <summary>
    ''' Fired from OnCreateJournaalPostOperationCompleted on the context captured when
    ''' CreateJournaalPostAsync was called.
    ''' </summary>
    Public Event CreateJournaalPostCompleted As CreateJournaalPostCompletedEventHandler
    
    ''' <summary>
    ''' One subscription receives every CreateVerkooporderAsync completion. UserState tells the
    ''' calls apart.
    ''' </summary>
    Public Event CreateVerkooporderCompleted As CreateVerkooporderCompletedEventHandler
    
    ''' <summary>
    ''' Delivers DeleteVerkooporderAsync outcomes. Errors arrive in the arguments instead of being
    ''' thrown.
    ''' </summary>
    Public Event DeleteVerkooporderCompleted As DeleteVerkooporderCompletedEventHandler
    
    ''' <summary>
    ''' Raised after the CreateVerkooporderRegel reply, or its failure, has been posted back.
    ''' </summary>
    Public Event CreateVerkooporderRegelCompleted As CreateVerkooporderRegelCompletedEventHandler
    
    ''' <summary>
    ''' Raised for UpdateVerkooporderRegelAsync only. The blocking UpdateVerkooporderRegel does not
    ''' touch it.
    ''' </summary>
    Public Event UpdateVerkooporderRegelCompleted As UpdateVerkooporderRegelCompletedEventHandler
    
    ''' <summary>
    ''' Handlers run on the captured context, so they may update UI controls when the call was
    ''' started from the UI thread.
    ''' </summary>
    Public Event DeleteVerkooporderRegelCompleted As DeleteVerkooporderRegelCompletedEventHandler
    
    ''' <summary>
    ''' Subscribers learn how a CreateVerkoopContractAsync call ended. A handler must test Error
    ''' before relying on anything else.
    ''' </summary>
    Public Event CreateVerkoopContractCompleted As CreateVerkoopContractCompletedEventHandler
    
    ''' <summary>
    ''' Raised by OnDeleteVerkoopContractOperationCompleted when at least one handler is attached.
    ''' </summary>
    Public Event DeleteVerkoopContractCompleted As DeleteVerkoopContractCompletedEventHandler
    
    ''' <summary>
    ''' Covers CreateVerkoopContractRegelAsync completions, whether successful, failed or cancelled.
    ''' </summary>
    Public Event CreateVerkoopContractRegelCompleted As CreateVerkoopContractRegelCompletedEventHandler
    
    ''' <summary>
    ''' Fired once for each UpdateVerkoopContractRegelAsync call that reaches completion while a
    ''' handler is attached.
    ''' </summary>
    Public Event UpdateVerkoopContractRegelCompleted As UpdateVerkoopContractRegelCompletedEventHandler
    
    ''' <summary>
    ''' Raised on the captured context for DeleteVerkoopContractRegelAsync.
    ''' </summary>
    Public Event DeleteVerkoopContractRegelCompleted As DeleteVerkoopContractRegelCompletedEventHandler
    
    ''' <summary>
    ''' Delivers CreateStamTabelRecordAsync results to subscribers. With no handler attached the
    ''' outcome is dropped.
    ''' </summary>
    Public Event CreateStamTabelRecordCompleted As CreateStamTabelRecordCompletedEventHandler
    
    ''' <summary>
    ''' Raised for UpdateJournaalPostAsync calls, each told apart by the userState it was started
    ''' with.
    ''' </summary>
    Public Event UpdateJournaalPostCompleted As UpdateJournaalPostCompletedEventHandler
    
    ''' <summary>
    ''' Note the lower-case p in the name, which matches DeleteJournaalpost and not the other
    ''' JournaalPost members.
    ''' </summary>
    Public Event DeleteJournaalpostCompleted As DeleteJournaalpostCompletedEventHandler
    
    ''' <summary>
    ''' Raised by OnUpdateStamTabelRecordOperationCompleted.
    ''' </summary>
    Public Event UpdateStamTabelRecordCompleted As UpdateStamTabelRecordCompletedEventHandler
    
    ''' <summary>
    ''' Raised by OnDeleteStamTabelRecordOperationCompleted for each completed
    ''' DeleteStamTabelRecordAsync call.
    ''' </summary>
    Public Event DeleteStamTabelRecordCompleted As DeleteStamTabelRecordCompletedEventHandler
    
    ''' <summary>
    ''' Delivers RunActieAsync outcomes, including the ds_output reply, through the event arguments
    ''' only.
    ''' </summary>
    Public Event RunActieCompleted As RunActieCompletedEventHandler
    
    ''' <summary>
    ''' The SOAP action and namespaces in this attribute must match the service's binding
    ''' exactly. A mismatch makes the service reject the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CheckConnection", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckConnection() As Boolean
        ' This call blocks the calling thread until the response arrives or the Timeout
        ' expires. On a Windows Forms UI thread the form stops responding for that time, so
        ' the Async overloads exist for use from the UI. A SOAP fault or a transport failure
        ' surfaces as an exception, not as a False result.
        Dim results() As Object = Me.Invoke("CheckConnection", New Object(-1) {})
        ' Index 0 holds the wrapped response's only value. VB's CType turns a Nothing there into
        ' False rather than throwing.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, for callers that never need to tell pending CheckConnection
    ''' calls apart in the event.
    ''' </summary>
    Public Overloads Sub CheckConnectionAsync()
        Me.CheckConnectionAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns as soon as the request is queued. The Boolean answer comes later, through
    ''' CheckConnectionCompleted, not as a return value.
    ''' </summary>
    Public Overloads Sub CheckConnectionAsync(ByVal userState As Object)
        If (Me.CheckConnectionOperationCompleted Is Nothing) Then
            ' The callback delegate is created once, on the first async call, and reused for
            ' every later call. All pending calls of this operation share it, and each is told
            ' apart only by its userState.
            Me.CheckConnectionOperationCompleted = AddressOf Me.OnCheckConnectionOperationCompleted
        End If
        ' The callback is posted to the synchronization context captured when the call starts.
        ' Started from a Windows Forms UI thread, the completed event is raised on that UI
        ' thread.
        Me.InvokeAsync("CheckConnection", New Object(-1) {}, Me.CheckConnectionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs as the SendOrPostCallback that InvokeAsync posts when the call ends. Arg carries that
    ''' call's InvokeCompletedEventArgs.
    ''' </summary>
    Private Sub OnCheckConnectionOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the result is dropped, including any error or
        ' cancellation. An unobserved async failure therefore leaves no trace.
        If (Not (Me.CheckConnectionCompletedEvent) Is Nothing) Then
            ' The cast relies on InvokeAsync handing over InvokeCompletedEventArgs. Any other
            ' object would raise InvalidCastException on the posting thread.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is handed on unchanged, so the event arguments see the
            ' same index layout as the blocking call. Errors arrive in Error instead of being
            ' thrown.
            RaiseEvent CheckConnectionCompleted(Me, New CheckConnectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The first argument is sent as the SOAPAction header. Invoke finds this attribute by looking
    ''' up the method whose name equals the string passed to it, so the method name and that string
    ''' must stay identical.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetStamtabelRecords", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByRef Records As DataSet, ByRef foutmelding As String) As Boolean
        ' The object array must list the arguments in the order the service expects. ByRef
        ' outputs such as Records and foutmelding are sent with the request too, carrying
        ' whatever the caller passed in. In the returned array, index 0 is the Boolean result
        ' and the following indexes hold the ByRef values in declaration order.
        Dim results() As Object = Me.Invoke("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding})
        ' The ByRef values are written only after Invoke returns. If Invoke throws, Records
        ' and foutmelding keep the values the caller passed in.
        Records = CType(results(1),DataSet)
        ' Foutmelding is overwritten after every successful Invoke, so whatever the caller placed
        ' in it beforehand is lost.
        foutmelding = CType(results(2),String)
        ' The Boolean is read last. Records and foutmelding are already assigned when the caller
        ' sees False, so both can be inspected then.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState. The six values go into the request in the same order the
    ''' blocking GetStamtabelRecords uses.
    ''' </summary>
    Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByVal Records As DataSet, ByVal foutmelding As String)
        Me.GetStamtabelRecordsAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' UserState comes back unchanged in the event arguments' UserState and is the key CancelAsync
    ''' matches against.
    ''' </summary>
    Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByVal Records As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.GetStamtabelRecordsOperationCompleted Is Nothing) Then
            ' Binding happens on first use only. Later calls see a non-Nothing field and skip
            ' straight to InvokeAsync.
            Me.GetStamtabelRecordsOperationCompleted = AddressOf Me.OnGetStamtabelRecordsOperationCompleted
        End If
        ' Records and foutmelding are passed ByVal here. Their values are only sent in the
        ' request, and the outputs reach the caller solely through the completed event.
        Me.InvokeAsync("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding}, Me.GetStamtabelRecordsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Posted once for each GetStamtabelRecordsAsync call, whether it succeeded, failed or was
    ''' cancelled.
    ''' </summary>
    Private Sub OnGetStamtabelRecordsOperationCompleted(ByVal arg As Object)
        ' GetStamtabelRecordsCompletedEvent is the hidden delegate field that VB creates for the
        ' event. Reading it checks for subscribers without raising the event.
        If (Not (Me.GetStamtabelRecordsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' RaiseEvent calls each subscriber in turn. An exception in one handler stops the
            ' remaining handlers and propagates out of this method.
            RaiseEvent GetStamtabelRecordsCompleted(Me, New GetStamtabelRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same parameters as GetStamtabelRecords, but a different SOAPAction and wrapper element. The
    ''' service tells the two calls apart only by these.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetAdmInfo", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAdmInfo(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByRef Records As DataSet, ByRef foutmelding As String) As Boolean
        ' Records and foutmelding are outputs, yet they are serialized into the request as well,
        ' at positions 4 and 5 of this array.
        Dim results() As Object = Me.Invoke("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding})
        ' Index 1 is the first ByRef value in declaration order. CType only changes the static
        ' type, so a non-DataSet object here would throw InvalidCastException.
        Records = CType(results(1),DataSet)
        foutmelding = CType(results(2),String)
        ' A SOAP fault never reaches this line, because Invoke throws first. The Boolean here is
        ' always the service's own answer.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The short form for callers that never need to cancel one GetAdmInfo call apart from others.
    ''' </summary>
    Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByVal Records As DataSet, ByVal foutmelding As String)
        Me.GetAdmInfoAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the call and returns at once. The reply reaches subscribers through
    ''' GetAdmInfoCompleted.
    ''' </summary>
    Public Overloads Sub GetAdmInfoAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByVal Records As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.GetAdmInfoOperationCompleted Is Nothing) Then
            Me.GetAdmInfoOperationCompleted = AddressOf Me.OnGetAdmInfoOperationCompleted
        End If
        ' The argument array mirrors the blocking call. The ByVal Records and foutmelding values
        ' are serialized just as they were passed.
        Me.InvokeAsync("GetAdmInfo", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, foutmelding}, Me.GetAdmInfoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Posted on the context that was current when GetAdmInfoAsync was called.
    ''' </summary>
    Private Sub OnGetAdmInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAdmInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event arguments get the whole InvokeCompletedEventArgs content: Results, Error,
            ' Cancelled and UserState, in that order.
            RaiseEvent GetAdmInfoCompleted(Me, New GetAdmInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The request's wrapper element carries four children, in the order of the parameters below.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/KeepSession", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function KeepSession(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef foutmelding As String) As Boolean
        ' KeepSession returns no data besides foutmelding, at index 1. A False result with an
        ' empty foutmelding gives the caller nothing more to go on.
        Dim results() As Object = Me.Invoke("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, foutmelding})
        ' Index 1 is foutmelding, because KeepSession has no other ByRef parameter ahead of it.
        foutmelding = CType(results(1),String)
        ' With four arguments sent and one output, the reply array has exactly two used slots, 0
        ' and 1.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The foutmelding passed here is sent in the request only. The reply's value reaches
    ''' subscribers through the event.
    ''' </summary>
    Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal foutmelding As String)
        Me.KeepSessionAsync(PartnerKey, Omgevingscode, SessionId, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' The full form, which keeps the userState for the event and for CancelAsync.
    ''' </summary>
    Public Overloads Sub KeepSessionAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.KeepSessionOperationCompleted Is Nothing) Then
            Me.KeepSessionOperationCompleted = AddressOf Me.OnKeepSessionOperationCompleted
        End If
        ' Each call is queued independently. Several KeepSession calls may be pending on one proxy
        ' at once.
        Me.InvokeAsync("KeepSession", New Object() {PartnerKey, Omgevingscode, SessionId, foutmelding}, Me.KeepSessionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the completion of every KeepSessionAsync call made on this instance.
    ''' </summary>
    Private Sub OnKeepSessionOperationCompleted(ByVal arg As Object)
        If (Not (Me.KeepSessionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds fresh event arguments for each completion, so a handler may keep a reference
            ' without later calls changing it.
            RaiseEvent KeepSessionCompleted(Me, New KeepSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SOAPAction and both namespaces here must match the service's binding for
    ''' CreateJournaalPost.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateJournaalPost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateJournaalPost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As DataSet, ByRef Primarykey() As String, ByRef foutmelding As String) As Boolean
        ' The results come back in this layout: index 1 is the Journaalpost DataSet as
        ' returned by the service, index 2 is a String array for Primarykey, and index 3 is
        ' foutmelding. Adding or reordering a ByRef parameter shifts every index after it.
        Dim results() As Object = Me.Invoke("CreateJournaalPost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, foutmelding})
        ' Journaalpost is sent at index 3 of the request but read back from index 1 of the reply,
        ' because the reply array begins with the return value.
        Journaalpost = CType(results(1),DataSet)
        ' CType to String() needs a String array from the reply. A Nothing passes through and
        ' leaves Primarykey as Nothing.
        Primarykey = CType(results(2),String())
        ' Foutmelding comes after the two other outputs, so it sits at index 3 rather than 2.
        foutmelding = CType(results(3),String)
        ' A False result leaves Journaalpost, Primarykey and foutmelding already replaced by the
        ' service's values.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Primarykey is ByVal here. The array reference is serialized into the request, and nothing is
    ''' written back into it when the reply arrives.
    ''' </summary>
    Public Overloads Sub CreateJournaalPostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As DataSet, ByVal Primarykey() As String, ByVal foutmelding As String)
        Me.CreateJournaalPostAsync(PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' The caller keeps ownership of the Journaalpost DataSet it passed. The reply's DataSet
    ''' travels separately, in the event.
    ''' </summary>
    Public Overloads Sub CreateJournaalPostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As DataSet, ByVal Primarykey() As String, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.CreateJournaalPostOperationCompleted Is Nothing) Then
            Me.CreateJournaalPostOperationCompleted = AddressOf Me.OnCreateJournaalPostOperationCompleted
        End If
        ' The six-element array must keep the same order as in the blocking CreateJournaalPost.
        Me.InvokeAsync("CreateJournaalPost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, foutmelding}, Me.CreateJournaalPostOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CreateJournaalPostCompleted only when a subscriber is attached at the moment the
    ''' reply is posted.
    ''' </summary>
    Private Sub OnCreateJournaalPostOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateJournaalPostCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error in the event arguments holds the exception that the blocking call would have
            ' thrown.
            RaiseEvent CreateJournaalPostCompleted(Me, New CreateJournaalPostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' ORDNR is an Integer output at index 2. The Verkooporder DataSet comes back at index 1
    ''' and replaces the caller's reference.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkooporder", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateVerkooporder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Verkooporder As DataSet, ByRef ORDNR As Integer, ByRef foutmelding As String) As Boolean
        ' ORDNR is sent as well as returned, so a caller must supply some Integer even when it
        ' has no order number yet.
        Dim results() As Object = Me.Invoke("CreateVerkooporder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, foutmelding})
        ' The DataSet at index 1 replaces the caller's Verkooporder reference.
        Verkooporder = CType(results(1),DataSet)
        ' CType unboxes the Integer at index 2. A Nothing there would give 0, not an exception.
        ORDNR = CType(results(2),Integer)
        ' Index 3 follows the two DataSet and Integer outputs.
        foutmelding = CType(results(3),String)
        ' Read after all three outputs are assigned, so a False return still leaves them updated.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' ORDNR is ByVal, so the caller's Integer stays as it was. The service's value reaches
    ''' subscribers through the event.
    ''' </summary>
    Public Overloads Sub CreateVerkooporderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As DataSet, ByVal ORDNR As Integer, ByVal foutmelding As String)
        Me.CreateVerkooporderAsync(PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' The seven-argument form that queues CreateVerkooporder with a userState.
    ''' </summary>
    Public Overloads Sub CreateVerkooporderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Verkooporder As DataSet, ByVal ORDNR As Integer, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.CreateVerkooporderOperationCompleted Is Nothing) Then
            Me.CreateVerkooporderOperationCompleted = AddressOf Me.OnCreateVerkooporderOperationCompleted
        End If
        ' The boxed ORDNR is sent at index 4, exactly as in the blocking call.
        Me.InvokeAsync("CreateVerkooporder", New Object() {PartnerKey, Omgevingscode, SessionId, Verkooporder, ORDNR, foutmelding}, Me.CreateVerkooporderOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the completion that InvokeAsync posts for each CreateVerkooporderAsync call.
    ''' </summary>
    Private Sub OnCreateVerkooporderOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateVerkooporderCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event arguments carry the outcome. Nothing is written back to the arguments the
            ' caller passed.
            RaiseEvent CreateVerkooporderCompleted(Me, New CreateVerkooporderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' In wrapped literal style, each parameter name becomes the XML element name on the wire.
    ''' The output here is named afoutmelding, unlike the foutmelding of the other calls, so
    ''' renaming it would change the message the service receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteVerkooporder", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteVerkooporder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef afoutmelding As String) As Boolean
        ' The result layout is the same as the other delete calls: index 0 is the Boolean and
        ' index 1 is afoutmelding.
        Dim results() As Object = Me.Invoke("DeleteVerkooporder", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, afoutmelding})
        ' Afoutmelding is overwritten with the service's text whenever Invoke returns normally.
        afoutmelding = CType(results(1),String)
        ' Mutatie is ByVal and sent only, so the Boolean and afoutmelding are the only outputs.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keeps the afoutmelding name in the forwarded call. It is the name used in the request
    ''' element too.
    ''' </summary>
    Public Overloads Sub DeleteVerkooporderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal afoutmelding As String)
        Me.DeleteVerkooporderAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, afoutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues DeleteVerkooporder. The caller's Mutatie DataSet is serialized into the request as
    ''' passed.
    ''' </summary>
    Public Overloads Sub DeleteVerkooporderAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal afoutmelding As String, ByVal userState As Object)
        If (Me.DeleteVerkooporderOperationCompleted Is Nothing) Then
            Me.DeleteVerkooporderOperationCompleted = AddressOf Me.OnDeleteVerkooporderOperationCompleted
        End If
        ' The five-element array matches the five parameters of the blocking call, in order.
        Me.InvokeAsync("DeleteVerkooporder", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, afoutmelding}, Me.DeleteVerkooporderOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Posted for each DeleteVerkooporderAsync call that finishes, fails or is cancelled.
    ''' </summary>
    Private Sub OnDeleteVerkooporderOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteVerkooporderCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The cast before this line assumes InvokeAsync supplied InvokeCompletedEventArgs, as
            ' it does for every operation here.
            RaiseEvent DeleteVerkooporderCompleted(Me, New DeleteVerkooporderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' VerkooporderRegels is sent and returned, so the request and the reply each carry a DataSet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkooporderRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateVerkooporderRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef VerkooporderRegels As DataSet, ByRef foutmelding As String) As Boolean
        ' VerkooporderRegels is sent at index 3. The reply puts its replacement at index 1.
        Dim results() As Object = Me.Invoke("CreateVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, VerkooporderRegels, foutmelding})
        ' The caller's reference now points at the DataSet the service returned.
        VerkooporderRegels = CType(results(1),DataSet)
        ' Foutmelding follows the DataSet in the reply, at index 2.
        foutmelding = CType(results(2),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' VerkooporderRegels is ByVal here. The caller's DataSet is sent and never replaced.
    ''' </summary>
    Public Overloads Sub CreateVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal VerkooporderRegels As DataSet, ByVal foutmelding As String)
        Me.CreateVerkooporderRegelAsync(PartnerKey, Omgevingscode, SessionId, VerkooporderRegels, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' The full form. The userState given here comes back in the event.
    ''' </summary>
    Public Overloads Sub CreateVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal VerkooporderRegels As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.CreateVerkooporderRegelOperationCompleted Is Nothing) Then
            Me.CreateVerkooporderRegelOperationCompleted = AddressOf Me.OnCreateVerkooporderRegelOperationCompleted
        End If
        ' The order in this array must match the blocking CreateVerkooporderRegel.
        Me.InvokeAsync("CreateVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, VerkooporderRegels, foutmelding}, Me.CreateVerkooporderRegelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs on the captured context and raises CreateVerkooporderRegelCompleted.
    ''' </summary>
    Private Sub OnCreateVerkooporderRegelOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateVerkooporderRegelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateVerkooporderRegelCompleted(Me, New CreateVerkooporderRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Mutatie is sent only. The reply holds just the Boolean and foutmelding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateVerkooporderRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateVerkooporderRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        ' Mutatie is sent at index 3. No DataSet comes back.
        Dim results() As Object = Me.Invoke("UpdateVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
        ' The only output, at index 1.
        foutmelding = CType(results(1),String)
        ' False means the service refused the change, while SOAP and transport failures throw
        ' before this line. Foutmelding has already been set.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub UpdateVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String)
        Me.UpdateVerkooporderRegelAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' The foutmelding passed here only fills the request element.
    ''' </summary>
    Public Overloads Sub UpdateVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.UpdateVerkooporderRegelOperationCompleted Is Nothing) Then
            Me.UpdateVerkooporderRegelOperationCompleted = AddressOf Me.OnUpdateVerkooporderRegelOperationCompleted
        End If
        ' Queues UpdateVerkooporderRegel with the same five arguments the blocking form sends.
        Me.InvokeAsync("UpdateVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.UpdateVerkooporderRegelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateVerkooporderRegelCompleted for each posted completion.
    ''' </summary>
    Private Sub OnUpdateVerkooporderRegelOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVerkooporderRegelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVerkooporderRegelCompleted(Me, New UpdateVerkooporderRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same request shape as UpdateVerkooporderRegel. Only the SOAPAction and wrapper name differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteVerkooporderRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteVerkooporderRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        ' A Mutatie DataSet identifies what to delete. Unlike DeleteJournaalpost, no key string is
        ' sent.
        Dim results() As Object = Me.Invoke("DeleteVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
        ' Overwrites the caller's foutmelding with the reply's value.
        foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Convenience form without userState.
    ''' </summary>
    Public Overloads Sub DeleteVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String)
        Me.DeleteVerkooporderRegelAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues the delete. The result arrives in DeleteVerkooporderRegelCompleted.
    ''' </summary>
    Public Overloads Sub DeleteVerkooporderRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.DeleteVerkooporderRegelOperationCompleted Is Nothing) Then
            Me.DeleteVerkooporderRegelOperationCompleted = AddressOf Me.OnDeleteVerkooporderRegelOperationCompleted
        End If
        ' The argument array must stay in step with the blocking DeleteVerkooporderRegel.
        Me.InvokeAsync("DeleteVerkooporderRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.DeleteVerkooporderRegelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handler for DeleteVerkooporderRegel completions. Without subscribers the outcome is
    ''' discarded.
    ''' </summary>
    Private Sub OnDeleteVerkooporderRegelOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteVerkooporderRegelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteVerkooporderRegelCompleted(Me, New DeleteVerkooporderRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' ONDERHCTR is returned as a String at index 2, after the Contracten DataSet at index 1.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkoopContract", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateVerkoopContract(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Contracten As DataSet, ByRef ONDERHCTR As String, ByRef foutmelding As String) As Boolean
        ' Contracten is replaced by the DataSet the service returns, so any reference to the
        ' old DataSet held elsewhere does not see the service's changes.
        Dim results() As Object = Me.Invoke("CreateVerkoopContract", New Object() {PartnerKey, Omgevingscode, SessionId, Contracten, ONDERHCTR, foutmelding})
        ' The DataSet at index 1 replaces the caller's Contracten.
        Contracten = CType(results(1),DataSet)
        ' ONDERHCTR is a String output here, unlike the Integer ORDNR of CreateVerkooporder.
        ONDERHCTR = CType(results(2),String)
        ' Index 3, after the DataSet and ONDERHCTR.
        foutmelding = CType(results(3),String)
        ' All three outputs are in place before this return value is read.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Contracten and ONDERHCTR are ByVal in this overload and are sent only.
    ''' </summary>
    Public Overloads Sub CreateVerkoopContractAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Contracten As DataSet, ByVal ONDERHCTR As String, ByVal foutmelding As String)
        Me.CreateVerkoopContractAsync(PartnerKey, Omgevingscode, SessionId, Contracten, ONDERHCTR, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' The full form, carrying userState through to the event and CancelAsync.
    ''' </summary>
    Public Overloads Sub CreateVerkoopContractAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Contracten As DataSet, ByVal ONDERHCTR As String, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.CreateVerkoopContractOperationCompleted Is Nothing) Then
            Me.CreateVerkoopContractOperationCompleted = AddressOf Me.OnCreateVerkoopContractOperationCompleted
        End If
        ' The six values are sent in the same order as the blocking CreateVerkoopContract.
        Me.InvokeAsync("CreateVerkoopContract", New Object() {PartnerKey, Omgevingscode, SessionId, Contracten, ONDERHCTR, foutmelding}, Me.CreateVerkoopContractOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles the completion of each CreateVerkoopContractAsync call.
    ''' </summary>
    Private Sub OnCreateVerkoopContractOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateVerkoopContractCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateVerkoopContractCompleted(Me, New CreateVerkoopContractCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as the other Mutatie-based deletes: one DataSet in, foutmelding out.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteVerkoopContract", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteVerkoopContract(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        ' Mutatie is sent at index 3.
        Dim results() As Object = Me.Invoke("DeleteVerkoopContract", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
        ' Only foutmelding is returned besides the Boolean.
        foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Short form with Nothing as userState.
    ''' </summary>
    Public Overloads Sub DeleteVerkoopContractAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String)
        Me.DeleteVerkoopContractAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues DeleteVerkoopContract and returns at once.
    ''' </summary>
    Public Overloads Sub DeleteVerkoopContractAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.DeleteVerkoopContractOperationCompleted Is Nothing) Then
            Me.DeleteVerkoopContractOperationCompleted = AddressOf Me.OnDeleteVerkoopContractOperationCompleted
        End If
        ' The five-element array matches the blocking call.
        Me.InvokeAsync("DeleteVerkoopContract", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.DeleteVerkoopContractOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DeleteVerkoopContractCompleted when subscribers exist.
    ''' </summary>
    Private Sub OnDeleteVerkoopContractOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteVerkoopContractCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteVerkoopContractCompleted(Me, New DeleteVerkoopContractCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' ContractRegels is both sent and returned.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateVerkoopContractRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateVerkoopContractRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef ContractRegels As DataSet, ByRef foutmelding As String) As Boolean
        ' ContractRegels travels at index 3 of the request.
        Dim results() As Object = Me.Invoke("CreateVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, ContractRegels, foutmelding})
        ' The returned DataSet at index 1 replaces the caller's reference.
        ContractRegels = CType(results(1),DataSet)
        ' Foutmelding sits at index 2, after the DataSet.
        foutmelding = CType(results(2),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' ContractRegels is ByVal here and is not replaced when the reply arrives.
    ''' </summary>
    Public Overloads Sub CreateVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal ContractRegels As DataSet, ByVal foutmelding As String)
        Me.CreateVerkoopContractRegelAsync(PartnerKey, Omgevingscode, SessionId, ContractRegels, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues CreateVerkoopContractRegel with a userState.
    ''' </summary>
    Public Overloads Sub CreateVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal ContractRegels As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.CreateVerkoopContractRegelOperationCompleted Is Nothing) Then
            Me.CreateVerkoopContractRegelOperationCompleted = AddressOf Me.OnCreateVerkoopContractRegelOperationCompleted
        End If
        ' The order must stay the same as in the blocking call.
        Me.InvokeAsync("CreateVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, ContractRegels, foutmelding}, Me.CreateVerkoopContractRegelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Posted for every completion of CreateVerkoopContractRegelAsync.
    ''' </summary>
    Private Sub OnCreateVerkoopContractRegelOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateVerkoopContractRegelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateVerkoopContractRegelCompleted(Me, New CreateVerkoopContractRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends a Mutatie DataSet and returns only the Boolean and foutmelding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateVerkoopContractRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateVerkoopContractRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        ' Five values, in parameter order.
        Dim results() As Object = Me.Invoke("UpdateVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
        ' Foutmelding from the reply, at index 1.
        foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub UpdateVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String)
        Me.UpdateVerkoopContractRegelAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Full form of the asynchronous update.
    ''' </summary>
    Public Overloads Sub UpdateVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.UpdateVerkoopContractRegelOperationCompleted Is Nothing) Then
            Me.UpdateVerkoopContractRegelOperationCompleted = AddressOf Me.OnUpdateVerkoopContractRegelOperationCompleted
        End If
        ' Matches the blocking UpdateVerkoopContractRegel argument order.
        Me.InvokeAsync("UpdateVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.UpdateVerkoopContractRegelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateVerkoopContractRegelCompleted on the captured context.
    ''' </summary>
    Private Sub OnUpdateVerkoopContractRegelOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateVerkoopContractRegelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateVerkoopContractRegelCompleted(Me, New UpdateVerkoopContractRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' A delete that sends a Mutatie DataSet and returns foutmelding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteVerkoopContractRegel", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteVerkoopContractRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        ' Mutatie is sent at index 3, the only DataSet in this exchange.
        Dim results() As Object = Me.Invoke("DeleteVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
        ' The sole output, overwriting the caller's value.
        foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Short form without userState.
    ''' </summary>
    Public Overloads Sub DeleteVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String)
        Me.DeleteVerkoopContractRegelAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues DeleteVerkoopContractRegel and returns.
    ''' </summary>
    Public Overloads Sub DeleteVerkoopContractRegelAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.DeleteVerkoopContractRegelOperationCompleted Is Nothing) Then
            Me.DeleteVerkoopContractRegelOperationCompleted = AddressOf Me.OnDeleteVerkoopContractRegelOperationCompleted
        End If
        ' The same argument order as the blocking call.
        Me.InvokeAsync("DeleteVerkoopContractRegel", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.DeleteVerkoopContractRegelOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles DeleteVerkoopContractRegel completions.
    ''' </summary>
    Private Sub OnDeleteVerkoopContractRegelOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteVerkoopContractRegelCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteVerkoopContractRegelCompleted(Me, New DeleteVerkoopContractRegelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Stamtabel is ByVal, so unlike CreateJournaalPost the DataSet is not returned. Primarykey
    ''' here is a single String, not an array, at index 1.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateStamTabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As DataSet, ByRef Primarykey As String, ByRef foutmelding As String) As Boolean
        ' Primarykey is sent with the request before being overwritten by the service's value.
        Dim results() As Object = Me.Invoke("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, foutmelding})
        ' A plain String at index 1. CType would not accept a String array here.
        Primarykey = CType(results(1),String)
        ' Foutmelding follows the key, at index 2.
        foutmelding = CType(results(2),String)
        ' Both outputs are assigned before this return value is read.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Primarykey is ByVal, so the key the service assigns reaches the caller only through the
    ''' event.
    ''' </summary>
    Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As DataSet, ByVal Primarykey As String, ByVal foutmelding As String)
        Me.CreateStamTabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Full form of CreateStamTabelRecordAsync.
    ''' </summary>
    Public Overloads Sub CreateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As DataSet, ByVal Primarykey As String, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.CreateStamTabelRecordOperationCompleted Is Nothing) Then
            Me.CreateStamTabelRecordOperationCompleted = AddressOf Me.OnCreateStamTabelRecordOperationCompleted
        End If
        ' Stamtabel is sent at index 3 and Primarykey at index 4, as in the blocking call.
        Me.InvokeAsync("CreateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Stamtabel, Primarykey, foutmelding}, Me.CreateStamTabelRecordOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CreateStamTabelRecordCompleted for each posted completion.
    ''' </summary>
    Private Sub OnCreateStamTabelRecordOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateStamTabelRecordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateStamTabelRecordCompleted(Me, New CreateStamTabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Primarykey is sent before Journaalpost here, which is the reverse of CreateJournaalPost,
    ''' and the array below must keep that order. Journaalpost is ByVal, so any change the
    ''' service makes to it does not come back; only foutmelding is returned, at index 1.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateJournaalPost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateJournaalPost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As DataSet, ByRef foutmelding As String) As Boolean
        ' Primarykey is sent at index 3 and Journaalpost at index 4.
        Dim results() As Object = Me.Invoke("UpdateJournaalPost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, foutmelding})
        ' Foutmelding is the only output, so it sits at index 1.
        foutmelding = CType(results(1),String)
        ' Journaalpost is ByVal, so a False result leaves the caller's DataSet untouched by this
        ' call.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keeps the Primarykey-then-Journaalpost order when forwarding.
    ''' </summary>
    Public Overloads Sub UpdateJournaalPostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As DataSet, ByVal foutmelding As String)
        Me.UpdateJournaalPostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' The full asynchronous form with userState.
    ''' </summary>
    Public Overloads Sub UpdateJournaalPostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.UpdateJournaalPostOperationCompleted Is Nothing) Then
            Me.UpdateJournaalPostOperationCompleted = AddressOf Me.OnUpdateJournaalPostOperationCompleted
        End If
        ' The array order here has to match UpdateJournaalPost, not CreateJournaalPost.
        Me.InvokeAsync("UpdateJournaalPost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, Journaalpost, foutmelding}, Me.UpdateJournaalPostOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateJournaalPostCompleted when subscribers are attached.
    ''' </summary>
    Private Sub OnUpdateJournaalPostOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateJournaalPostCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateJournaalPostCompleted(Me, New UpdateJournaalPostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByRef foutmelding As String) As Boolean
        ' Only the Primarykey string identifies the entry to delete. No DataSet is sent,
        ' unlike the other delete calls.
        Dim results() As Object = Me.Invoke("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, foutmelding})
        ' Foutmelding is the only value written back.
        foutmelding = CType(results(1),String)
        ' The Boolean from the service. Faults throw before this line.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Short form with Nothing as userState.
    ''' </summary>
    Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal foutmelding As String)
        Me.DeleteJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Primarykey, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues DeleteJournaalpost with just the key and foutmelding.
    ''' </summary>
    Public Overloads Sub DeleteJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.DeleteJournaalpostOperationCompleted Is Nothing) Then
            Me.DeleteJournaalpostOperationCompleted = AddressOf Me.OnDeleteJournaalpostOperationCompleted
        End If
        ' Five values, with Primarykey at index 3.
        Me.InvokeAsync("DeleteJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Primarykey, foutmelding}, Me.DeleteJournaalpostOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles DeleteJournaalpost completions and raises the matching lower-case p event.
    ''' </summary>
    Private Sub OnDeleteJournaalpostOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteJournaalpostCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteJournaalpostCompleted(Me, New DeleteJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same request shape as DeleteStamTabelRecord. Only the SOAPAction and wrapper differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/UpdateStamTabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        ' Mutatie is sent at index 3.
        Dim results() As Object = Me.Invoke("UpdateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
        ' Foutmelding at index 1 is the only returned value.
        foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Short form for UpdateStamTabelRecordAsync.
    ''' </summary>
    Public Overloads Sub UpdateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String)
        Me.UpdateStamTabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Full form. UserState identifies this call in the event.
    ''' </summary>
    Public Overloads Sub UpdateStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.UpdateStamTabelRecordOperationCompleted Is Nothing) Then
            Me.UpdateStamTabelRecordOperationCompleted = AddressOf Me.OnUpdateStamTabelRecordOperationCompleted
        End If
        ' The argument order matches the blocking UpdateStamTabelRecord.
        Me.InvokeAsync("UpdateStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.UpdateStamTabelRecordOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises UpdateStamTabelRecordCompleted on the captured context.
    ''' </summary>
    Private Sub OnUpdateStamTabelRecordOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateStamTabelRecordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent UpdateStamTabelRecordCompleted(Me, New UpdateStamTabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/DeleteStamTabelRecord", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        ' A Mutatie DataSet selects what to delete.
        Dim results() As Object = Me.Invoke("DeleteStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding})
        ' Foutmelding from the reply replaces the caller's value.
        foutmelding = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub DeleteStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String)
        Me.DeleteStamTabelRecordAsync(PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Queues DeleteStamTabelRecord and returns.
    ''' </summary>
    Public Overloads Sub DeleteStamTabelRecordAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.DeleteStamTabelRecordOperationCompleted Is Nothing) Then
            Me.DeleteStamTabelRecordOperationCompleted = AddressOf Me.OnDeleteStamTabelRecordOperationCompleted
        End If
        ' Five values in parameter order.
        Me.InvokeAsync("DeleteStamTabelRecord", New Object() {PartnerKey, Omgevingscode, SessionId, Mutatie, foutmelding}, Me.DeleteStamTabelRecordOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles DeleteStamTabelRecord completions.
    ''' </summary>
    Private Sub OnDeleteStamTabelRecordOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteStamTabelRecordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteStamTabelRecordCompleted(Me, New DeleteStamTabelRecordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This is the only call that takes no PartnerKey, Omgevingscode or SessionId. Whatever the
    ''' service needs to identify the session has to travel inside actie or ds_input.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/RunActie", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function RunActie(ByVal actie As String, ByVal ds_input As DataSet, ByRef ds_output As DataSet, ByRef foutmelding As String) As Boolean
        ' ds_output is sent in the request as passed in, and then replaced by the DataSet at
        ' index 1.
        Dim results() As Object = Me.Invoke("RunActie", New Object() {actie, ds_input, ds_output, foutmelding})
        ' The DataSet at index 1 replaces the caller's ds_output.
        ds_output = CType(results(1),DataSet)
        ' Foutmelding follows ds_output, at index 2.
        foutmelding = CType(results(2),String)
        ' Both outputs are set before this return value is read.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Ds_output is ByVal here and only fills the request element.
    ''' </summary>
    Public Overloads Sub RunActieAsync(ByVal actie As String, ByVal ds_input As DataSet, ByVal ds_output As DataSet, ByVal foutmelding As String)
        Me.RunActieAsync(actie, ds_input, ds_output, foutmelding, Nothing)
    End Sub
    
    ''' <summary>
    ''' Full form. Its four service arguments differ from every other operation's.
    ''' </summary>
    Public Overloads Sub RunActieAsync(ByVal actie As String, ByVal ds_input As DataSet, ByVal ds_output As DataSet, ByVal foutmelding As String, ByVal userState As Object)
        If (Me.RunActieOperationCompleted Is Nothing) Then
            Me.RunActieOperationCompleted = AddressOf Me.OnRunActieOperationCompleted
        End If
        ' Actie, ds_input, ds_output and foutmelding are sent in that order.
        Me.InvokeAsync("RunActie", New Object() {actie, ds_input, ds_output, foutmelding}, Me.RunActieOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles RunActie completions and raises RunActieCompleted.
    ''' </summary>
    Private Sub OnRunActieOperationCompleted(ByVal arg As Object)
        If (Not (Me.RunActieCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent RunActieCompleted(Me, New RunActieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This exposes the base cancel publicly. It cancels only the pending call started with the
    ''' same userState; a call started with Nothing as userState is matched by Nothing.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Forwards to the base. A userState with no pending call matches nothing.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Decides whether a URL points at the local machine on a high port. The constructor and the
    ''' Url setter use it to switch default credentials on or off.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' A missing URL is treated as not local, so credentials are left alone rather than an
        ' exception being thrown.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            ' Only a reference to String.Empty counts as empty here. Any other empty or
            ' invalid string goes on to the Uri constructor below.
            Return false
        End If
        ' A relative or malformed URL makes the Uri constructor throw UriFormatException. That
        ' exception passes straight out of the constructor and the Url setter.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            ' True only when both the port bound and the case-insensitive host match hold.
            Return true
        End If
        ' Any other host or port, including standard ports on localhost, counts as not local.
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
    ''' Friend, so only code in this assembly can build these arguments. Handlers receive them from
    ''' OnCheckConnectionOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' AsyncCompletedEventArgs keeps exception, cancelled and userState and exposes them as
        ' Error, Cancelled and UserState.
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
    ''' A handler should test Error first. When it is not Nothing, it holds the exception that the
    ''' blocking GetStamtabelRecords would have thrown.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base stores the three values for the handler to read.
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
    ''' Cancelled is True for a GetAdmInfoAsync call cancelled through CancelAsync with its
    ''' userState.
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
    ''' UserState is the same object that was passed to KeepSessionAsync, so one handler can match
    ''' replies to several pending calls.
    ''' </summary>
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
    ''' Built once for each completion of CreateJournaalPostAsync by the proxy's handler.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Error, Cancelled and UserState come straight from the InvokeCompletedEventArgs of that
        ' call.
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
    ''' Friend constructor. Callers outside this assembly only receive these objects.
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
    
    ''' <summary>
    ''' Created by OnDeleteVerkooporderOperationCompleted for each completed delete.
    ''' </summary>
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
    
    ''' <summary>
    ''' Created when a CreateVerkooporderRegelAsync call completes.
    ''' </summary>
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
    
    ''' <summary>
    ''' A SOAP fault from UpdateVerkooporderRegel shows up in Error rather than being thrown.
    ''' </summary>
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
    
    ''' <summary>
    ''' UserState carries the object given to DeleteVerkooporderRegelAsync.
    ''' </summary>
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
    
    ''' <summary>
    ''' Built by the CreateVerkoopContract completion handler.
    ''' </summary>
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
    
    ''' <summary>
    ''' Cancelled tells a handler whether this DeleteVerkoopContract call was cancelled.
    ''' </summary>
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
    
    ''' <summary>
    ''' Created once for each CreateVerkoopContractRegel completion.
    ''' </summary>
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
    
    ''' <summary>
    ''' Error is Nothing when the UpdateVerkoopContractRegel call succeeded at the transport and
    ''' SOAP level.
    ''' </summary>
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
    
    ''' <summary>
    ''' UserState matches the value passed to DeleteVerkoopContractRegelAsync.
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
    ''' Built by the CreateStamTabelRecord completion handler on the captured context.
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
    
    ''' <summary>
    ''' Handlers for UpdateJournaalPost read Error, Cancelled and UserState from these arguments.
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
    ''' Created for each DeleteJournaalpost completion.
    ''' </summary>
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
    
    ''' <summary>
    ''' Friend, so only this assembly constructs UpdateStamTabelRecord completion arguments.
    ''' </summary>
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
    
    ''' <summary>
    ''' Built when a DeleteStamTabelRecordAsync call ends, whether it succeeded, failed or was
    ''' cancelled.
    ''' </summary>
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
    ''' Created by OnRunActieOperationCompleted for each RunActieAsync call that completes.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base stores the exception, the cancellation flag and userState for the handler.
        MyBase.New(exception, cancelled, userState)
    End Sub
End Class
