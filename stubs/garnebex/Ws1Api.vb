' Stand-in for the garnebex web services: ws1_api.aspx, the form-post API. The form fields
' partnerkey, omgevingscode, ACTIE and SESSIONID name the call; the reply is a DataSet written with
' its schema, a refusal the table ERROR with MESSAGE.
Imports System.Web

Public Class Ws1Api
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Response.ContentType = "text/xml"
        context.Response.Write(Ws1Xml.Schrijf(Antwoord(Function(naam) If(context.Request.Form(naam), ""))))
    End Sub

    ''' <summary>A table naam with one text column and a row per value.</summary>
    Private Shared Function Lijst(ByVal naam As String, ByVal kolom As String, ByVal ParamArray waarden() As String) As DataTable
        Dim tabel As New DataTable(naam)
        tabel.Columns.Add(kolom, GetType(String))
        For Each waarde As String In waarden
            tabel.Rows.Add(waarde)
        Next
        Return tabel
    End Function

    ''' <summary>Runs the ACTIE that the fields name; veld gives a field by name, empty when absent.</summary>
    Friend Shared Function Antwoord(ByVal veld As Func(Of String, String)) As DataSet
        Dim uit As New DataSet()
        Try
            Dim partnerkey As String = veld("partnerkey"), omgevingscode As String = veld("omgevingscode")
            Dim Sessie = Function() Administratie.Van(partnerkey, omgevingscode, veld("SESSIONID"))
            Select Case veld("ACTIE")
                Case "LOGIN"
                    uit.Tables.Add(Lijst("SESSION", "SESSIONID", Administratie.Login(partnerkey, omgevingscode)))
                Case "KEEPSESSION"
                    Sessie()
                Case "LOGOUT"
                    Administratie.Logout(partnerkey, omgevingscode, veld("SESSIONID"))
                Case "CREATEJOURNAALPOST"
                    Dim post As DataSet = Ws1Xml.Lees(veld("JOURNAALPOST"))
                    If veld("FILE") <> "" Then post.Tables.Add(Lijst("DIGDOS", "FILE", veld("FILE")))
                    Dim sleutels() As String = Nothing
                    uit = Sessie().CreateJournaalpost(post, sleutels)
                    uit.Tables.Add(Lijst("PRIMARYKEYS", "PRIMARYKEY", sleutels))
                Case "UPDATEJOURNAALPOST"
                    Sessie().UpdateJournaalpost(veld("PRIMARYKEY"), Ws1Xml.Lees(veld("JOURNAALPOST")))
                Case "DELETEJOURNAALPOST"
                    Sessie().DeleteJournaalpost(veld("PRIMARYKEY"))
                Case "GETSTAMTABELRECORDS"
                    uit = Sessie().GetStamtabelRecords(Ws1Xml.Lees(veld("SELECTIE")).Tables(0))
                Case "CREATESTAMTABELRECORD"
                    uit.Tables.Add(Lijst("TABEL", "PRIMARYKEY", Sessie().CreateStamTabelRecord(Ws1Xml.Lees(veld("STAMTABEL")))))
                Case "UPDATESTAMTABELRECORD"
                    Sessie().UpdateStamtabelRecord(Ws1Xml.Lees(veld("MUTATIE")))
                Case "DELETESTAMTABELRECORD"
                    Sessie().DeleteStamtabelRecord(Ws1Xml.Lees(veld("MUTATIE")))
                Case "GETADMINFO"
                    uit = Sessie().GetAdmInfo(Ws1Xml.Lees(veld("SELECTIE")).Tables(0))
                Case "CREATEVERKOOPORDER"
                    uit.Tables.Add(Lijst("VRKORD", "ORDNR", Sessie().CreateVerkoopOrder(Ws1Xml.Lees(veld("VERKOOPORDER"))).ToString()))
                Case Else
                    Throw New GarnebexFout("Onbekende ACTIE " & veld("ACTIE") & ".")
            End Select
        Catch ex As GarnebexFout
            uit = New DataSet()
            uit.Tables.Add(Lijst("ERROR", "MESSAGE", ex.Message))
        End Try
        Return uit
    End Function
End Class
