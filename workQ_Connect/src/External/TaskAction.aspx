<%@ Page AutoEventWireup="false" Inherits="workQ_Connect.External.TaskAction" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>workQ task action</title></head>
<body>
    <form id="form1" runat="server">
        <p><asp:Label ID="lblTaskSubject" runat="server" /><asp:Label ID="lblTaskStatus" runat="server" /></p>
    </form>
</body>
</html>
