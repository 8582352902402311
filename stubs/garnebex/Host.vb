' Stand-in for the garnebex web services: hosts this folder as an ASP.NET application on
' System.Net.HttpListener, so that the .asmx services and ws1_api.aspx answer on 127.0.0.1.
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Web
Imports System.Web.Hosting

Module Program

    ''' <summary>Starts the stand-in on http://127.0.0.1:port/ (default 8090) and serves until stopped.</summary>
    Sub Main(ByVal args() As String)
        Dim poort As Integer = If(args.Length > 0, CInt(args(0)), 8090)
        Dim map As String = Path.GetDirectoryName(Path.GetDirectoryName(GetType(Program).Assembly.Location))
        Dim host As Host = CType(ApplicationHost.CreateApplicationHost(GetType(Host), "/", map), Host)
        host.Start(poort)
        Console.WriteLine("garnebex stand-in op http://127.0.0.1:" & poort & "/")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

''' <summary>Lives in the ASP.NET application domain: loads the data and passes every request to HttpRuntime.</summary>
Public Class Host
    Inherits MarshalByRefObject

    Private luisteraar As HttpListener

    Public Sub Start(ByVal poort As Integer)
        Administratie.Laad(Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data"))
        luisteraar = New HttpListener()
        luisteraar.Prefixes.Add("http://127.0.0.1:" & poort & "/")
        luisteraar.Start()
        Dim lus As New Thread(AddressOf Luister) With {.IsBackground = True}
        lus.Start()
    End Sub

    Private Sub Luister()
        Do
            Dim context As HttpListenerContext = luisteraar.GetContext()
            ThreadPool.QueueUserWorkItem(Sub() HttpRuntime.ProcessRequest(New Verzoek(context)))
        Loop
    End Sub

    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function
End Class

''' <summary>Passes verb, headers and body of a HttpListener request to ASP.NET, and its answer back.</summary>
Friend Class Verzoek
    Inherits SimpleWorkerRequest

    Private ReadOnly context As HttpListenerContext
    Private ReadOnly body() As Byte
    Private ReadOnly antwoord As New MemoryStream()

    Public Sub New(ByVal context As HttpListenerContext)
        MyBase.New(context.Request.Url.AbsolutePath.TrimStart("/"c), context.Request.Url.Query.TrimStart("?"c), TextWriter.Null)
        Me.context = context
        Using lezer As New MemoryStream()
            context.Request.InputStream.CopyTo(lezer)
            body = lezer.ToArray()
        End Using
    End Sub

    Public Overrides Function GetHttpVerbName() As String
        Return context.Request.HttpMethod
    End Function

    Public Overrides Function GetLocalPort() As Integer
        Return context.Request.LocalEndPoint.Port
    End Function

    Public Overrides Function GetKnownRequestHeader(ByVal index As Integer) As String
        Return context.Request.Headers(GetKnownRequestHeaderName(index))
    End Function

    Public Overrides Function GetUnknownRequestHeader(ByVal name As String) As String
        Return context.Request.Headers(name)
    End Function

    Public Overrides Function GetUnknownRequestHeaders() As String()()
        Return (From naam In context.Request.Headers.AllKeys
                Where GetKnownRequestHeaderIndex(naam) < 0
                Select New String() {naam, context.Request.Headers(naam)}).ToArray()
    End Function

    Public Overrides Function GetPreloadedEntityBody() As Byte()
        Return body
    End Function

    Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
        Return True
    End Function

    Public Overrides Sub SendStatus(ByVal statusCode As Integer, ByVal statusDescription As String)
        ' Drops the description ASP.NET passes, which IIS would send; HttpListener gives the
        ' standard reason phrase for the code.
        context.Response.StatusCode = statusCode
    End Sub

    Public Overrides Sub SendKnownResponseHeader(ByVal index As Integer, ByVal value As String)
        SendUnknownResponseHeader(GetKnownResponseHeaderName(index), value)
    End Sub

    Public Overrides Sub SendUnknownResponseHeader(ByVal name As String, ByVal value As String)
        Select Case name
            Case "Content-Type"
                context.Response.ContentType = value
            ' Dropped where IIS would pass them on; HttpListener writes these itself, with the
            ' length set from the buffered body in EndOfRequest.
            Case "Content-Length", "Transfer-Encoding", "Connection", "Keep-Alive", "Server", "Date"
            Case Else
                context.Response.AddHeader(name, value)
        End Select
    End Sub

    Public Overrides Sub SendResponseFromMemory(ByVal data() As Byte, ByVal length As Integer)
        antwoord.Write(data, 0, length)
    End Sub

    ''' <summary>
    ''' Empty here, so Response.Flush sends nothing early as it would under IIS; the whole reply
    ''' leaves in EndOfRequest.
    ''' </summary>
    Public Overrides Sub FlushResponse(ByVal finalFlush As Boolean)
    End Sub

    Public Overrides Sub EndOfRequest()
        context.Response.ContentLength64 = antwoord.Length
        antwoord.WriteTo(context.Response.OutputStream)
        context.Response.Close()
    End Sub
End Class
