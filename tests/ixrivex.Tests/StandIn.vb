Imports System.Diagnostics
Imports System.IO
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Starts the garnebex stand-in (stubs/garnebex) on port 8095 with a fresh store for each test,
''' points the program's service addresses at it, and stops it afterwards.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Friend Const PartnerKey As String = "abcdefghijklmnopqrstuvwxyz"
    Friend Const Omgevingscode As String = "00000"
    Private ReadOnly proces As Process

    ''' <summary>The root of the repository.</summary>
    Friend Shared ReadOnly Property Wortel As String
        Get
            Dim map As String = AppDomain.CurrentDomain.BaseDirectory
            Do Until File.Exists(Path.Combine(map, "ixrivex.sln"))
                map = Path.GetDirectoryName(map)
            Loop
            Return map
        End Get
    End Property

    Public Sub New()
        ' Mono reads application settings beside the entry assembly, which a test domain lacks:
        ' point every service address of the program at the stand-in here.
        For Each instelling As Configuration.SettingsProperty In ixrivex.My.MySettings.Default.Properties
            Dim adres As New Uri(CStr(ixrivex.My.MySettings.Default(instelling.Name)))
            ixrivex.My.MySettings.Default(instelling.Name) = "http://127.0.0.1:8095/" & adres.Segments.Last()
        Next
        Dim exe As String = Path.Combine(Wortel, "stubs", "garnebex", "bin", "garnebex.exe")
        proces = Process.Start(New ProcessStartInfo("mono", """" & exe & """ 8095") With {.UseShellExecute = False})
        For poging As Integer = 1 To 100
            Try
                Using verbinding As New TcpClient("127.0.0.1", 8095)
                End Using
                Exit For
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
    End Sub

    ''' <summary>The rows of a table as the store holds them, read through the program's own SOAP proxy.</summary>
    Friend Shared Function Records(ByVal tabel As String) As DataTable
        Dim ws1 As New GarneBex.GarneBexService
        Dim sessie As String = "", fout As String = ""
        ws1.Login(PartnerKey, Omgevingscode, sessie, fout)
        Dim selectie As New DataSet
        selectie.Tables.Add().Columns.Add("TABLE", GetType(String)).DefaultValue = tabel
        selectie.Tables(0).Rows.Add()
        Dim uit As New DataSet
        Assert.True(ws1.GetStamtabelRecords(PartnerKey, Omgevingscode, sessie, selectie, uit, fout), fout)
        ws1.Logout(PartnerKey, Omgevingscode, sessie, fout)
        Return uit.Tables("DATA")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        proces.Kill()
        proces.WaitForExit()
    End Sub
End Class
