<%@ WebService Language="vb" Codebehind="DataServ.asmx.vb" Class="TrackerWS.DataServ1" %>
