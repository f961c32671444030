<%@ Page AutoEventWireup="false" Inherits="workQ_Connect.TeamGrid" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>workQ Team</title><script src="Scripts/grid.js"></script></head>
<body onload="loadGrid('GetUsers', {}, 'grid')">
    <h1>Team</h1>
    <div id="grid"></div>
</body>
</html>
