<%@ WebService Class="WebService.Service1" %>
