<%@ Page %>
<!DOCTYPE html>
<html>
<head>
    <title>workQ sign in</title>
    <script>
        // Signs in through DataService.Auth (JSON); 1 is success, -3 a wrong user name or password.
        function signIn() {
            var xhr = new XMLHttpRequest();
            xhr.open('POST', 'DataService.asmx/Auth', true);
            xhr.setRequestHeader('Content-Type', 'application/json; charset=utf-8');
            xhr.onload = function () {
                var res = xhr.status == 200 ? JSON.parse(xhr.responseText).d : 0;
                if (res == 1) {
                    var m = /[?&]ReturnUrl=([^&]*)/.exec(window.location.search);
                    window.location = m ? decodeURIComponent(m[1]) : 'TaskGrid.aspx';
                } else {
                    document.getElementById('message').textContent =
                        res == -3 ? 'Wrong user name or password.' : 'Sign in failed.';
                }
            };
            xhr.send(JSON.stringify({
                strUserName: document.getElementById('user').value,
                strPassword: document.getElementById('password').value,
                boolRememberMe: document.getElementById('remember').checked,
                strDocLoc: ''
            }));
            return false;
        }
    </script>
</head>
<body>
    <h1>workQ Connect</h1>
    <form onsubmit="return signIn()">
        <p><label>User name <input id="user" /></label></p>
        <p><label>Password <input id="password" type="password" /></label></p>
        <p><label><input id="remember" type="checkbox" /> Remember me</label></p>
        <p><button type="submit">Sign in</button></p>
        <p id="message"></p>
    </form>
</body>
</html>
