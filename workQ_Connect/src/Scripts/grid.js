// Fills a grid page: calls a DataService method over SOAP (DataTable/DataSet results travel as
// diffgrams there) and writes each table of the result as an HTML table. A call made without a
// session is redirected to the login page, and so is the page.
function loadGrid(method, args, targetId) {
    var body = '';
    for (var name in args) body += '<' + name + '>' + args[name] + '</' + name + '>';
    var xhr = new XMLHttpRequest();
    xhr.open('POST', 'DataService.asmx', true);
    xhr.setRequestHeader('Content-Type', 'text/xml; charset=utf-8');
    xhr.setRequestHeader('SOAPAction', '"http://tempuri.org/' + method + '"');
    xhr.onload = function () {
        if (xhr.responseURL && xhr.responseURL.indexOf('Login.aspx') >= 0) {
            window.location = xhr.responseURL;
            return;
        }
        var target = document.getElementById(targetId);
        var diffgram = xhr.responseXML && xhr.responseXML.getElementsByTagNameNS('urn:schemas-microsoft-com:xml-diffgram-v1', 'diffgram')[0];
        if (!diffgram || !diffgram.firstElementChild) {
            target.textContent = 'No data.';
            return;
        }
        var groups = {};
        for (var row = diffgram.firstElementChild.firstElementChild; row; row = row.nextElementSibling) {
            (groups[row.localName] = groups[row.localName] || []).push(row);
        }
        for (var table in groups) {
            var html = '<h2>' + table + '</h2><table border="1"><tr>';
            var first = groups[table][0];
            for (var c = first.firstElementChild; c; c = c.nextElementSibling) html += '<th>' + c.localName + '</th>';
            html += '</tr>';
            groups[table].forEach(function (r) {
                html += '<tr>';
                for (var c = first.firstElementChild; c; c = c.nextElementSibling) {
                    var cell = r.getElementsByTagName(c.localName)[0];
                    html += '<td>' + (cell ? cell.textContent.replace(/</g, '&lt;') : '') + '</td>';
                }
                html += '</tr>';
            });
            target.insertAdjacentHTML('beforeend', html + '</table>');
        }
    };
    xhr.send('<?xml version="1.0" encoding="utf-8"?><soap:Envelope xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">' +
             '<soap:Body><' + method + ' xmlns="http://tempuri.org/">' + body + '</' + method + '></soap:Body></soap:Envelope>');
}
