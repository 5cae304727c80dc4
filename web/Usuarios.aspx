<%@ Page Inherits="Usuarios" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Usuarios</title>
    <script src="app.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Usuarios</h1>
</body>
</html>
