' Stand-in for the garnebex web services: ws1.asmx, every operation of GarneBex.GarneBexService
' with DataSet parameters (the session calls in Sessiedienst), answered from the shared store.
Imports System.Web.Services

<WebService(Namespace:="https://garnebex.imuisonline.com/")>
Public Class Ws1
    Inherits Sessiedienst

    ''' <summary>The address below which this stand-in serves its services.</summary>
    Friend Shared Function Basis() As String
        Return System.Web.HttpContext.Current.Request.Url.GetLeftPart(UriPartial.Authority) & "/"
    End Function

    <WebMethod()>
    Public Function GetURL(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByRef ds_settings As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(ds_settings, foutmelding, Function() Administratie.GetURL(PartnerKey, Omgevingscode, Basis()))
    End Function

    <WebMethod()>
    Public Function Login2(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal Username As String, ByVal Password As String, ByRef SessionId As String, ByRef ds_sessie As DataSet, ByRef Foutmelding As String) As Boolean
        Dim sessie As DataSet = Nothing
        Login2 = Administratie.Voer(SessionId, Foutmelding, Function() Administratie.Login2(PartnerKey, Omgevingscode, Username, Password, sessie))
        ds_sessie = sessie
    End Function

    <WebMethod()>
    Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByRef Records As DataSet, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Records, Foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).GetStamtabelRecords(Selectie.Tables(0)))
    End Function

    <WebMethod()>
    Public Function GetAdmInfo(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByRef Records As DataSet, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Records, Foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).GetAdmInfo(Selectie.Tables(0)))
    End Function

    <WebMethod()>
    Public Function CreateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As DataSet, ByRef Primarykey() As String, ByRef Foutmelding As String) As Boolean
        Dim post As DataSet = Journaalpost, sleutels() As String = Nothing
        CreateJournaalpost = Administratie.Voer(Journaalpost, Foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateJournaalpost(post, sleutels))
        Primarykey = sleutels
    End Function

    <WebMethod()>
    Public Function CreateVerkoopOrder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Verkooporder As DataSet, ByRef ORDNR As Integer, ByRef Foutmelding As String) As Boolean
        Dim order As DataSet = Verkooporder
        Return Administratie.Voer(ORDNR, Foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateVerkoopOrder(order))
    End Function

    <WebMethod()>
    Public Function CreateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As DataSet, ByRef Primarykey As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Primarykey, Foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateStamTabelRecord(Stamtabel))
    End Function

    <WebMethod()>
    Public Function UpdateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As DataSet, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).UpdateJournaalpost(Primarykey, Journaalpost))
    End Function

    <WebMethod()>
    Public Function DeleteJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteJournaalpost(Primarykey))
    End Function

    <WebMethod()>
    Public Function UpdateStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).UpdateStamtabelRecord(Mutatie))
    End Function

    <WebMethod()>
    Public Function DeleteStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteStamtabelRecord(Mutatie))
    End Function
End Class
