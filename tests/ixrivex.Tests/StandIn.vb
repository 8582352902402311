Imports System.Diagnostics
Imports System.IO
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Starts the garnebex stand-in (stubs/garnebex) with a fresh store for each test, on the port
''' that the test project names in Poort, and stops it afterwards.
''' </summary>
Partial Public Class StandIn
    Implements IDisposable

    Friend Const PartnerKey As String = "abcdefghijklmnopqrstuvwxyz"
    Friend Const Omgevingscode As String = "00000"
    Friend Shared ReadOnly Adres As String = "http://127.0.0.1:" & Poort & "/"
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

    ''' <summary>Points the service addresses of the code under test at the stand-in.</summary>
    Partial Private Sub WijsAdressen()
    End Sub

    Public Sub New()
        WijsAdressen()
        Dim exe As String = Path.Combine(Wortel, "stubs", "garnebex", "bin", "garnebex.exe")
        proces = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & Poort) With {.UseShellExecute = False})
        For poging As Integer = 1 To 100
            Try
                Using verbinding As New TcpClient("127.0.0.1", Poort)
                End Using
                Exit For
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        proces.Kill()
        proces.WaitForExit()
    End Sub
End Class
