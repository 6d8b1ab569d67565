<%@ Application Inherits="VelteRa._1.Global" %>
