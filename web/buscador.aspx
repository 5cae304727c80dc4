<%@ Page Inherits="DTEbuscador" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Buscador</title>
    <style>.hide { display: none; }</style>
    <script src="app.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Buscador de documentos</h1>
    <label>Empresa <select id="re"></select></label>
    <label>Documentos <select id="g"><option value="1">Emitidos</option><option value="0">Recibidos</option></select></label>
    <label>Tipo <select id="t">
        <option value="">Todos</option>
        <option value="TipoDTE:33">33 Factura</option>
        <option value="TipoDTE:34">34 Factura exenta</option>
        <option value="TipoDTE:39">39 Boleta</option>
        <option value="TipoDTE:41">41 Boleta exenta</option>
        <option value="TipoDTE:46">46 Factura de compra</option>
        <option value="TipoDTE:52">52 Guía de despacho</option>
        <option value="TipoDTE:56">56 Nota de débito</option>
        <option value="TipoDTE:61">61 Nota de crédito</option>
        <option value="TipoDTE:110">110 Factura de exportación</option>
        <option value="TipoDTE:111">111 Nota de débito de exportación</option>
        <option value="TipoDTE:112">112 Nota de crédito de exportación</option>
    </select></label>
    <label>Rut receptor / emisor <input id="rr" /></label>
    <label>Emisión desde <input id="fd" type="date" /></label>
    <label>hasta <input id="fh" type="date" /></label>
    <label>Folio desde <input id="folioD" /></label>
    <label>hasta <input id="folioH" /></label>
    <button onclick="buscar()">Buscar</button>
    <div id="resultado"></div>
    <div id="respuesta" class="hide">
        <h2 id="documento"></h2>
        <label>Nombre <input id="n" /></label>
        <label>Fecha <input id="fo" type="date" /></label>
        <label>Código <input id="c" /></label>
        <button onclick="responder('1')">Aceptar</button>
        <button onclick="responder('0')">Rechazar</button>
        <p id="mensaje"></p>
    </div>
    <script>
        var pagina = 'buscador.aspx/', recibido = {};
        metodo(pagina + 'getEmpresasPorUsuario', {}, function (d) { html('re', d); });
        function buscar() {
            metodo(pagina + 'buscar', { g: valor('g'), t: valor('t'), re: valor('re'), rr: valor('rr'), fd: valor('fd'), fh: valor('fh'),
                folioD: valor('folioD'), folioH: valor('folioH'), e: '' }, function (d) { html('resultado', d); });
        }
        function $(e) { return e; }
        function menu(a) { var f = a.parentNode.parentNode.nextSibling; f.style.display = f.style.display == 'none' ? '' : 'none'; }
        function pop() { }
        function pop2() { }
        function fnExcelReport() {
            var a = document.createElement('a');
            a.href = 'data:application/vnd.ms-excel,' + encodeURIComponent(document.getElementById('report').outerHTML);
            a.download = 'documentos.xls';
            a.click();
        }
        function recepcion(rut, f, t) {
            recibido = { o: rut, f: '' + f, t: '' + t };
            texto('documento', 'Documento ' + t + ' folio ' + f + ' de ' + rut);
            texto('mensaje', '');
            document.getElementById('respuesta').className = '';
        }
        function responder(v) {
            metodo(pagina + 'ACK', { re: valor('re'), rp: valor('re').replace(/\./g, '-'), f: recibido.f, n: valor('n'), fo: valor('fo'),
                c: valor('c'), o: recibido.o, t: recibido.t, v: v }, function (d) { texto('mensaje', d); buscar(); });
        }
    </script>
</body>
</html>
