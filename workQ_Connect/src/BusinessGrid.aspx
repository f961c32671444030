<%@ Page AutoEventWireup="false" Inherits="workQ_Connect.BusinessGrid" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>workQ Businesses</title><script src="Scripts/grid.js"></script></head>
<body onload="loadGrid('GetBusinesses', {}, 'grid')">
    <h1>Businesses</h1>
    <div id="grid"></div>
</body>
</html>
