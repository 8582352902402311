' Stand-in for the garnebex web services: garnebex.asmx, every operation of the ws_dorrivex
' proxy (orders, order lines, contracts, contract lines, stamtabel, journaalposten, RunActie) on
' the shared store. A session comes from the login of ws1.asmx, ws1_xml.asmx or the API.
Imports System.Web.Services

<WebService(Namespace:="https://garnebex.imuisonline.com/")>
Public Class Dorrivex
    Inherits WebService

    <WebMethod()>
    Public Function CheckConnection() As Boolean
        Return True
    End Function

    <WebMethod()>
    Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByRef Records As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(Records, foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).GetStamtabelRecords(Selectie.Tables(0)))
    End Function

    <WebMethod()>
    Public Function GetAdmInfo(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As DataSet, ByRef Records As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(Records, foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).GetAdmInfo(Selectie.Tables(0)))
    End Function

    <WebMethod()>
    Public Function KeepSession(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId))
    End Function

    <WebMethod()>
    Public Function CreateJournaalPost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As DataSet, ByRef Primarykey() As String, ByRef foutmelding As String) As Boolean
        Dim post As DataSet = Journaalpost, sleutels() As String = Nothing
        CreateJournaalPost = Administratie.Voer(Journaalpost, foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateJournaalpost(post, sleutels))
        Primarykey = sleutels
    End Function

    <WebMethod()>
    Public Function CreateVerkooporder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Verkooporder As DataSet, ByRef ORDNR As Integer, ByRef foutmelding As String) As Boolean
        Dim order As DataSet = Verkooporder
        Return Administratie.Voer(ORDNR, foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateVerkoopOrder(order))
    End Function

    <WebMethod()>
    Public Function DeleteVerkooporder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef afoutmelding As String) As Boolean
        Return Administratie.Voer(afoutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteStamtabelRecord(Mutatie, "VRKORD"))
    End Function

    <WebMethod()>
    Public Function CreateVerkooporderRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef VerkooporderRegels As DataSet, ByRef foutmelding As String) As Boolean
        Dim regels As DataSet = VerkooporderRegels
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).VoegRegelsToe(regels, "VRKORDREG", "VRKORD", "ORDNR"))
    End Function

    <WebMethod()>
    Public Function UpdateVerkooporderRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).UpdateStamtabelRecord(Mutatie, "VRKORDREG"))
    End Function

    <WebMethod()>
    Public Function DeleteVerkooporderRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteStamtabelRecord(Mutatie, "VRKORDREG"))
    End Function

    <WebMethod()>
    Public Function CreateVerkoopContract(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Contracten As DataSet, ByRef ONDERHCTR As String, ByRef foutmelding As String) As Boolean
        Dim contract As DataSet = Contracten
        Return Administratie.Voer(ONDERHCTR, foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateVerkoopContract(contract))
    End Function

    <WebMethod()>
    Public Function DeleteVerkoopContract(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteStamtabelRecord(Mutatie, "VRKCTR"))
    End Function

    <WebMethod()>
    Public Function CreateVerkoopContractRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef ContractRegels As DataSet, ByRef foutmelding As String) As Boolean
        Dim regels As DataSet = ContractRegels
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).VoegRegelsToe(regels, "VRKCTRREG", "VRKCTR", "ONDERHCTR"))
    End Function

    <WebMethod()>
    Public Function UpdateVerkoopContractRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).UpdateStamtabelRecord(Mutatie, "VRKCTRREG"))
    End Function

    <WebMethod()>
    Public Function DeleteVerkoopContractRegel(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteStamtabelRecord(Mutatie, "VRKCTRREG"))
    End Function

    <WebMethod()>
    Public Function CreateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As DataSet, ByRef Primarykey As String, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(Primarykey, foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateStamTabelRecord(Stamtabel))
    End Function

    <WebMethod()>
    Public Function UpdateJournaalPost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).UpdateJournaalpost(Primarykey, Journaalpost))
    End Function

    <WebMethod()>
    Public Function DeleteJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteJournaalpost(Primarykey))
    End Function

    <WebMethod()>
    Public Function UpdateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).UpdateStamtabelRecord(Mutatie))
    End Function

    <WebMethod()>
    Public Function DeleteStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As DataSet, ByRef foutmelding As String) As Boolean
        Return Administratie.Voer(foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteStamtabelRecord(Mutatie))
    End Function

    ''' <summary>Runs the API's ACTIE actie, with the API's form fields as the columns of ds_input's first table.</summary>
    <WebMethod()>
    Public Function RunActie(ByVal actie As String, ByVal ds_input As DataSet, ByRef ds_output As DataSet, ByRef foutmelding As String) As Boolean
        Dim invoer As DataTable = ds_input.Tables(0)
        ds_output = Ws1Api.Antwoord(Function(naam) If(naam = "ACTIE", actie, If(invoer.Columns.Contains(naam), Administratie.Tekst(invoer.Rows(0)(naam)), "")))
        If Not ds_output.Tables.Contains("ERROR") Then Return True
        foutmelding = Administratie.Tekst(ds_output.Tables("ERROR").Rows(0)("MESSAGE"))
        Return False
    End Function
End Class
