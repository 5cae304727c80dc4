<%@ Page Inherits="Empresa" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Empresas</title>
    <script src="app.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Empresas</h1>
    <ul id="empresas"></ul>
    <div id="pane1"></div>
    <script>
        function e(id) {
            metodo('Empresa.aspx/getE', { r: String(id) }, function (r) { html('pane1', r[0].Descripcion); });
        }
        metodo('Empresa.aspx/getEA', {}, function (r) { html('empresas', r[0].Descripcion); });
    </script>
</body>
</html>
