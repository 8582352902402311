<%@ WebService Language="VB" Class="garnebex.Ws1, garnebex" %>
