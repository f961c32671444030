<%@ Page AutoEventWireup="false" Inherits="workQ_Connect.AccountGrid" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>workQ Accounts</title><script src="Scripts/grid.js"></script></head>
<body onload="loadGrid('GetClients', {}, 'grid')">
    <h1>Accounts</h1>
    <div id="grid"></div>
</body>
</html>
