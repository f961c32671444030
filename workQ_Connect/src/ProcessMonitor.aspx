<%@ Page AutoEventWireup="false" Inherits="workQ_Connect.ProcessMonitor" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>workQ process monitor</title><script src="Scripts/grid.js"></script></head>
<body onload="loadGrid('GetProcessMonitorWorkflows', {strAM_IDList: new URLSearchParams(location.search).get('IDs') || ''}, 'grid')">
    <h1>Process monitor</h1>
    <div id="grid"></div>
</body>
</html>
