' Wraps two SOAP operations, GetStamtabelRecords and CreateJournaalpost, in a client proxy over
' SoapHttpClientProtocol, each offered as a blocking call and as an event-based asynchronous call.
' The blocking methods send every argument through Invoke and copy the reply array back into their
' ByRef parameters. In that array the Boolean return sits at index 0 and the out values follow in
' parameter order. The asynchronous methods pass the same arguments to InvokeAsync with a cached
' completion callback, which wraps the reply in a typed event-args object whose properties read
' the same indexes. The Url and UseDefaultCredentials properties share a flag that decides whether
' changing the URL also turns default credentials off.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ws1_jsonSoap", [Namespace]:="https://garnebex.imuisonline.com/")>  _
Public Class ws1_json
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Completion callback for asynchronous GetStamtabelRecords calls, created on first use and
    ''' then reused by every later call on this instance.
    ''' </summary>
    Private GetStamtabelRecordsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CreateJournaalpostOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' False only while a localhost endpoint set by the constructor is in use and no caller has
    ''' assigned UseDefaultCredentials; while False, moving Url to a non-local address switches
    ''' default credentials off.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
        ' Assigning Me.Url runs the shadowed setter below, so the localhost credential check
        ' applies even to the address read from settings.
        Me.Url = Global.ixrivex.ws1_json.My.MySettings.Default.ixrivex_ws1_json_ws1_json
        ' A localhost endpoint gets default credentials but leaves the flag False, so a later move
        ' to a remote Url can undo them; any other endpoint sets the flag True, and later Url
        ' changes leave credentials alone.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' All three conditions must hold: the old URL is local, the caller never set
            ' credentials, and the new URL is not local. For example, moving from localhost port
            ' 8080 to a remote host clears credentials, while moving between two localhost ports
            ' keeps them.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes the base property directly so the explicit-set flag stays False.
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            ' Records that the caller chose the value, so the Url setter stops overriding it from
            ' then on.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    '''<remarks/>
    Public Event GetStamtabelRecordsCompleted As GetStamtabelRecordsCompletedEventHandler
    
    '''<remarks/>
    Public Event CreateJournaalpostCompleted As CreateJournaalpostCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/GetStamtabelRecords", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByRef Records As String, ByRef Foutmelding As String) As Boolean
        ' Arguments go in the operation's parameter order, including the incoming ByRef values.
        ' The reply array holds the Boolean return at index 0, then Records and Foutmelding.
        Dim results() As Object = Me.Invoke("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding})
        Records = CType(results(1),String)
        Foutmelding = CType(results(2),String)
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String)
        ' Same call with Nothing as userState, which leaves no token for a targeted CancelAsync.
        Me.GetStamtabelRecordsAsync(PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub GetStamtabelRecordsAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByVal Records As String, ByVal Foutmelding As String, ByVal userState As Object)
        ' Builds the delegate only once per proxy instance.
        If (Me.GetStamtabelRecordsOperationCompleted Is Nothing) Then
            Me.GetStamtabelRecordsOperationCompleted = AddressOf Me.OnGetStamtabelRecordsOperationCompleted
        End If
        ' Returns at once; the ByRef-style values are not copied back here but arrive through
        ' GetStamtabelRecordsCompletedEventArgs.
        Me.InvokeAsync("GetStamtabelRecords", New Object() {PartnerKey, Omgevingscode, SessionId, Selectie, Records, Foutmelding}, Me.GetStamtabelRecordsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetStamtabelRecordsOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the completed result is silently dropped.
        If (Not (Me.GetStamtabelRecordsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' On an error or cancellation, the args object carries the exception or Cancelled
            ' flag, and its properties throw before any result is read.
            RaiseEvent GetStamtabelRecordsCompleted(Me, New GetStamtabelRecordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://garnebex.imuisonline.com/CreateJournaalpost", RequestNamespace:="https://garnebex.imuisonline.com/", ResponseNamespace:="https://garnebex.imuisonline.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As String, ByRef Primarykey() As String, ByRef Foutmelding As String) As Boolean
        ' Reply layout is index 0 for the Boolean return, 1 for Journaalpost, 2 for the Primarykey
        ' string array and 3 for Foutmelding, so Journaalpost is both sent and replaced.
        Dim results() As Object = Me.Invoke("CreateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding})
        Journaalpost = CType(results(1),String)
        Primarykey = CType(results(2),String())
        Foutmelding = CType(results(3),String)
        Return CType(results(0),Boolean)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CreateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As String, ByVal Primarykey() As String, ByVal Foutmelding As String)
        Me.CreateJournaalpostAsync(PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CreateJournaalpostAsync(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Journaalpost As String, ByVal Primarykey() As String, ByVal Foutmelding As String, ByVal userState As Object)
        ' Lazily creates the reusable completion delegate, as for GetStamtabelRecords.
        If (Me.CreateJournaalpostOperationCompleted Is Nothing) Then
            Me.CreateJournaalpostOperationCompleted = AddressOf Me.OnCreateJournaalpostOperationCompleted
        End If
        ' The outgoing argument order must match the synchronous Invoke call, because the server
        ' maps parameters by this order.
        Me.InvokeAsync("CreateJournaalpost", New Object() {PartnerKey, Omgevingscode, SessionId, Journaalpost, Primarykey, Foutmelding}, Me.CreateJournaalpostOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateJournaalpostOperationCompleted(ByVal arg As Object)
        ' Without a subscriber to CreateJournaalpostCompleted, the reply is discarded.
        If (Not (Me.CreateJournaalpostCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateJournaalpostCompleted(Me, New CreateJournaalpostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Cancels the pending call that was started with this same userState object; its completed
        ' args then report Cancelled.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Returns True only for a non-empty URL whose host is localhost, compared case-insensitively,
    ''' on port 1024 or higher. For example, localhost on port 80 gives False. A malformed non-empty
    ''' URL makes the Uri constructor throw.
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetStamtabelRecordsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw reply array from InvokeAsync, read by position in the Result, Records and Foutmelding
    ''' properties.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws if the call failed or was cancelled, so results is indexed only after a
            ' successful reply.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property Records() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property Foutmelding() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateJournaalpostCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reply array with the Boolean result at 0, Journaalpost at 1, Primarykey at 2 and Foutmelding
    ''' at 3.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Each getter checks for an error or cancellation first, because results may hold
            ' nothing usable in those cases.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property Journaalpost() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property Primarykey() As String()
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the array object from the reply itself, so changes made by the caller show
            ' through later reads of this property.
            Return CType(Me.results(2),String())
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property Foutmelding() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub GetStamtabelRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As GetStamtabelRecordsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
Public Delegate Sub CreateJournaalpostCompletedEventHandler(ByVal sender As Object, ByVal e As CreateJournaalpostCompletedEventArgs)
