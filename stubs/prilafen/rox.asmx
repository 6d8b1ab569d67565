<%@ WebService Language="C#" Class="PrilaFenStandIn" %>
