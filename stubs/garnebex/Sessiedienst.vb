' Stand-in for the garnebex web services: the session calls that ws1.asmx and ws1_xml.asmx share.
Imports System.Web.Services

<WebService(Namespace:="https://garnebex.imuisonline.com/")>
Public MustInherit Class Sessiedienst
    Inherits WebService

    <WebMethod()>
    Public Function Login(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByRef SessionId As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(SessionId, Foutmelding, Function() Administratie.Login(PartnerKey, Omgevingscode))
    End Function

    <WebMethod()>
    Public Function KeepSession(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Van(PartnerKey, Omgevingscode, SessionId))
    End Function

    <WebMethod()>
    Public Function Logout(ByVal PartnerKey As String, ByVal Omgevingscode As String, ByVal SessionId As String, ByRef Foutmelding As String) As Boolean
        Return Administratie.Voer(Foutmelding, Sub() Administratie.Logout(PartnerKey, Omgevingscode, SessionId))
    End Function

    <WebMethod()>
    Public Function CheckConnection() As Boolean
        Return True
    End Function
End Class
