<%@ Page Inherits="DTEemitidos" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Documentos emitidos</title>
    <script src="app.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Documentos emitidos</h1>
    <label>Empresa <select id="empresa" onchange="historico()"></select></label>
    <p id="mensaje"></p>
    <div id="historial"></div>
    <h2 id="trackid"></h2>
    <div id="tracking"></div>
    <script>
        var pagina = '02_dte_modal_compras.php.aspx/';
        metodo(pagina + 'empresaFiltro', {}, function (d) { html('empresa', d); });
        function historico() {
            metodo(pagina + 'historico', { id: valor('empresa') }, function (r) {
                texto('mensaje', r[0].Error == '0' ? '' : r[0].Descripcion);
                html('historial', r[0].Error == '0' ? r[0].Descripcion : '');
            });
        }
        function pop() { }
        function setEmp(i, f, t) {
            metodo(pagina + 'getPdf', { i: '' + i, f: '' + f, t: '' + t }, function () {
                metodo(pagina + 'traza', {}, function (r) { html('trackid', r[0].TrackId); html('tracking', r[0].Tracking); });
            });
        }
    </script>
</body>
</html>
