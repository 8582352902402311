' Stand-in for the garnebex web services: ws1_json.asmx, GetStamtabelRecords and CreateJournaalpost
' with the DataSets passed as JSON strings (Newtonsoft.Json's DataSet conversion).
Imports System.Web.Services
Imports Newtonsoft.Json

<WebService(Namespace:="https://garnebex.imuisonline.com/")>
Public Class Ws1Json
    Inherits WebService

    Private Shared Function Lees(ByVal json As String) As DataSet
        Try
            Return JsonConvert.DeserializeObject(Of DataSet)(json)
        Catch ex As JsonException
            Throw New GarnebexFout("Ongeldige JSON: " & ex.Message)
        End Try
    End Function

    <WebMethod()>
    Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByRef Records As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Records, Foutmelding, Function() JsonConvert.SerializeObject(Administratie.Van(PartnerKey, Omgevingscode, SessionId).GetStamtabelRecords(Lees(Selectie).Tables(0))))
    End Function

    <WebMethod()>
    Public Function CreateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As String, ByRef Primarykey() As String, ByRef Foutmelding As String) As Boolean
        Dim post As String = Journaalpost, sleutels() As String = Nothing
        CreateJournaalpost = Administratie.Voer(Journaalpost, Foutmelding, Function() JsonConvert.SerializeObject(Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateJournaalpost(Lees(post), sleutels)))
        Primarykey = sleutels
    End Function
End Class
