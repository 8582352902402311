' Stand-in for the garnebex web services: ws1_xml.asmx, the operations of ws1.asmx with the
' DataSets passed as XML strings (DataSet.ReadXml / WriteXml; replies carry their schema).
Imports System.IO
Imports System.Web.Services
Imports System.Xml

<WebService(Namespace:="https://garnebex.imuisonline.com/")>
Public Class Ws1Xml
    Inherits Sessiedienst

    Friend Shared Function Lees(ByVal xml As String) As DataSet
        Dim ds As New DataSet()
        Try
            ds.ReadXml(New StringReader(xml))
        Catch ex As XmlException
            Throw New GarnebexFout("Ongeldige XML: " & ex.Message)
        End Try
        Return ds
    End Function

    Friend Shared Function Schrijf(ByVal ds As DataSet) As String
        Dim xml As New StringWriter()
        ds.WriteXml(xml, XmlWriteMode.WriteSchema)
        Return xml.ToString()
    End Function

    <WebMethod()>
    Public Function GetStamtabelRecords(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByRef Records As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Records, Foutmelding, Function() Schrijf(Administratie.Van(PartnerKey, Omgevingscode, SessionId).GetStamtabelRecords(Lees(Selectie).Tables(0))))
    End Function

    <WebMethod()>
    Public Function GetAdmInfo(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Selectie As String, ByRef Records As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Records, Foutmelding, Function() Schrijf(Administratie.Van(PartnerKey, Omgevingscode, SessionId).GetAdmInfo(Lees(Selectie).Tables(0))))
    End Function

    <WebMethod()>
    Public Function CreateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Journaalpost As String, ByRef Primarykey() As String, ByRef Foutmelding As String) As Boolean
        Dim post As String = Journaalpost, sleutels() As String = Nothing
        CreateJournaalpost = Administratie.Voer(Journaalpost, Foutmelding, Function() Schrijf(Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateJournaalpost(Lees(post), sleutels)))
        Primarykey = sleutels
    End Function

    <WebMethod()>
    Public Function CreateVerkoopOrder(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Verkooporder As String, ByRef ORDNR As Integer, ByRef Foutmelding As String) As Boolean
        Dim order As DataSet = Nothing, xml As String = Verkooporder
        CreateVerkoopOrder = Administratie.Voer(ORDNR, Foutmelding, Function()
                                                                        order = Lees(xml)
                                                                        Return Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateVerkoopOrder(order)
                                                                    End Function)
        If CreateVerkoopOrder Then Verkooporder = Schrijf(order)
    End Function

    <WebMethod()>
    Public Function CreateStamTabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Stamtabel As String, ByRef Primarykey As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Primarykey, Foutmelding, Function() Administratie.Van(PartnerKey, Omgevingscode, SessionId).CreateStamTabelRecord(Lees(Stamtabel)))
    End Function

    <WebMethod()>
    Public Function UpdateJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByVal Journaalpost As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).UpdateJournaalpost(Primarykey, Lees(Journaalpost)))
    End Function

    <WebMethod()>
    Public Function DeleteJournaalpost(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Primarykey As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteJournaalpost(Primarykey))
    End Function

    <WebMethod()>
    Public Function UpdateStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).UpdateStamtabelRecord(Lees(Mutatie)))
    End Function

    <WebMethod()>
    Public Function DeleteStamtabelRecord(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByVal Mutatie As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId).DeleteStamtabelRecord(Lees(Mutatie)))
    End Function
End Class
