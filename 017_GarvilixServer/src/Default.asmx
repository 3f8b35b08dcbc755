<%@ WebService Language="VB" CodeBehind="Default.asmx.vb" Class="Garvilix.Server.Webservice" %>
