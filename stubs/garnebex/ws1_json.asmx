<%@ WebService Language="VB" Class="garnebex.Ws1Json, garnebex" %>
