<%-- Stand-in for the garnebex web services: garnebex.asmx, answered by the compiled stand-in in bin/. --%>
<%@ WebService Language="VB" Class="garnebex.Dorrivex, garnebex" %>
