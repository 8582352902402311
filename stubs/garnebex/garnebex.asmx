<%@ WebService Language="VB" Class="garnebex.Dorrivex, garnebex" %>
