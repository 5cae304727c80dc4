<%@ Page Inherits="Documento" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Emitir documento</title>
    <script src="app.js"></script>
    <script src="documento.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Emitir documento</h1>
    <p><label>Empresa <select form="formulario" name="empresa" id="empresa" onchange="empresaElegida()" required><% obtieneEmpresas(); %></select></label>
        <label>Impresora <select form="formulario" name="impresora"><% obtieneImpresoras(); %></select></label></p>
<!-- #include file="documento.inc" -->
</body>
</html>
