<%@ Page Inherits="Productos" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Productos</title>
    <script src="app.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Productos</h1>
    <form onsubmit="return guardar();">
        <input id="identificador" type="hidden" />
        <label>Tipo <select id="definicion"><option value="">Afecto</option><option value="1">Exento</option><option value="2">No facturable</option></select></label>
        <label>Nombre <input id="nombre" required /></label>
        <label>Código <input id="codigo" /></label>
        <label>Precio <input id="precio" /></label>
        <label>Descripción <input id="descripcion" /></label>
        <button type="submit">Guardar</button>
        <button type="button" onclick="nuevo()">Nuevo</button>
    </form>
    <p id="mensaje"></p>
    <table border="1">
        <thead><tr><th>Código</th><th>Nombre</th><th>Precio</th><th>Descripción</th><th>Tipo</th><th></th></tr></thead>
        <tbody id="productos"></tbody>
    </table>
    <script>
        function esc(t) { var d = document.createElement('div'); d.textContent = t == null ? '' : t; return d.innerHTML; }
        function listar() {
            metodo('Productos.aspx/getAll', {}, function (r) {
                html('productos', r.map(function (p) {
                    return '<tr><td>' + esc(p.Codigo) + '</td><td>' + esc(p.Nombre) + '</td><td>' + esc(p.Precio) + '</td><td>' + esc(p.Descripcion) + '</td><td>' + p.Definicion +
                        '</td><td><button onclick="ver(' + p.Identificador + ')">Ver</button> <button onclick="borrar(' + p.Identificador + ')">Borrar</button></td></tr>';
                }).join(''));
            });
        }
        function aviso(r) { texto('mensaje', r[0].Descripcion); listar(); }
        function ver(id) {
            metodo('Productos.aspx/GetProducto', { identificador: String(id) }, function (r) {
                var p = r[0];
                document.getElementById('identificador').value = p.Identificador;
                document.getElementById('definicion').value = p.Definicion.trim();
                document.getElementById('nombre').value = p.Nombre;
                document.getElementById('codigo').value = p.Codigo;
                document.getElementById('precio').value = p.Precio;
                document.getElementById('descripcion').value = p.Descripcion;
            });
        }
        function nuevo() { document.forms[0].reset(); document.getElementById('identificador').value = ''; texto('mensaje', ''); }
        function guardar() {
            var p = { definicion: valor('definicion'), nombre: valor('nombre'), codigo: valor('codigo'), precio: valor('precio'), descripcion: valor('descripcion') };
            if (valor('identificador') == '') { metodo('Productos.aspx/SetProducto', p, aviso); }
            else { p.identificador = Number(valor('identificador')); metodo('Productos.aspx/UpdateProducto', p, aviso); }
            return false;
        }
        function borrar(id) { metodo('Productos.aspx/BajaProducto', { identificador: id }, function (r) { nuevo(); aviso(r); }); }
        listar();
    </script>
</body>
</html>
