<%@ Page Inherits="Denegacion" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Acceso denegado</title>
    <script src="app.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Acceso denegado</h1>
    <p>Su usuario no tiene permiso para ver esta página. <a href="Perfil.aspx">Volver a su perfil</a></p>
</body>
</html>
