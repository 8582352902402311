<%-- Stand-in for the garnebex web services: ws1.asmx, answered by the compiled stand-in in bin/. --%>
<%@ WebService Language="VB" Class="garnebex.Ws1, garnebex" %>
