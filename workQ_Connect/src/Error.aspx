<%@ Page %>
<!DOCTYPE html>
<html>
<head><title>workQ error</title></head>
<body>
    <h1>workQ</h1>
    <p id="message"><%: Request.QueryString["Message"] %></p>
</body>
</html>
