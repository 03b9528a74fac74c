<%@ Application Inherits="WebService.Global" %>
