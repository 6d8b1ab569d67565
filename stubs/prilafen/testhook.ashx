<%@ WebHandler Language="C#" Class="PrilaFenTestHook" %>
