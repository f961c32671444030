<%@ Application Inherits="workQ_Connect.Global_asax" %>
