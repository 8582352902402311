<%@ WebService Language="VB" Class="garnebex.Ws1Xml, garnebex" %>
