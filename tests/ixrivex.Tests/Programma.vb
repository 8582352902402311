''' <summary>The stand-in as the program's tests use it: on port 8095, with the program's settings pointed at it.</summary>
Partial Public Class StandIn

    Friend Const Poort As Integer = 8095

    ' Mono reads application settings beside the entry assembly, which a test domain lacks:
    ' point every service address of the program at the stand-in here.
    Private Sub WijsAdressen()
        For Each instelling As Configuration.SettingsProperty In ixrivex.My.MySettings.Default.Properties
            ixrivex.My.MySettings.Default(instelling.Name) = Adres & New Uri(CStr(ixrivex.My.MySettings.Default(instelling.Name))).Segments.Last()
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
End Class
