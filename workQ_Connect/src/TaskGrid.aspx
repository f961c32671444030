<%@ Page AutoEventWireup="false" Inherits="workQ_Connect.TaskGrid" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>workQ Tasks</title><script src="Scripts/grid.js"></script></head>
<body onload="loadGrid('GetTasksData', {boolIncludeAttachments: false, boolIncludeNotes: false}, 'grid')">
    <h1>Tasks</h1>
    <div id="grid"></div>
</body>
</html>
