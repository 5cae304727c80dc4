<%@ Page Inherits="Clientes" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Clientes</title>
    <script src="app.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Clientes</h1>
    <form onsubmit="return guardar('SetReceptor');">
        <label>Rut <input id="rut" required placeholder="11111111-1" /></label>
        <label>Razón social <input id="razon" required /></label>
        <label>Giro <input id="giro" /></label>
        <label>Dirección <input id="direccion" /></label>
        <label>Comuna <input id="comuna" /></label>
        <label>Ciudad <input id="ciudad" /></label>
        <label>Correo <input id="mail" /></label>
        <label>Nacionalidad <input id="nacionalidad" /></label>
        <button type="submit">Crear</button>
        <button type="button" onclick="guardar('UpdateReceptor')">Actualizar</button>
        <button type="button" onclick="guardar('receptor')">Crear o actualizar</button>
        <button type="button" onclick="document.forms[0].reset()">Nuevo</button>
    </form>
    <p id="mensaje"></p>
    <table border="1">
        <thead><tr><th>Rut</th><th>Razón social</th><th>Dirección</th><th></th></tr></thead>
        <tbody id="clientes"></tbody>
    </table>
    <script>
        var campos = ['rut', 'razon', 'direccion', 'ciudad', 'comuna', 'giro', 'mail', 'nacionalidad'];
        function esc(t) { var d = document.createElement('div'); d.textContent = t == null ? '' : t; return d.innerHTML; }
        function listar() {
            metodo('Clientes.aspx/GetReceptores', {}, function (r) {
                html('clientes', r.map(function (c) {
                    var rut = esc(JSON.stringify(c.Rut)).replace(/"/g, '&quot;');
                    return '<tr><td>' + esc(c.Rut) + '</td><td>' + esc(c.Razon) + '</td><td>' + esc(c.Direccion) +
                        '</td><td><button onclick="ver(' + rut + ')">Ver</button> <button onclick="borrar(' + rut + ')">Borrar</button></td></tr>';
                }).join(''));
            });
        }
        function aviso(r) { texto('mensaje', r[0] ? r[0].Descripcion : r); listar(); }
        function ver(rut) {
            metodo('Clientes.aspx/GetReceptor', { identificador: rut }, function (r) {
                var c = r[0], v = { rut: c.Rut, razon: c.Razon, direccion: c.Direccion, ciudad: c.Ciudad, comuna: c.Comuna, giro: c.Giro, mail: c.Email, nacionalidad: c.Nacionalidad };
                campos.forEach(function (k) { document.getElementById(k).value = v[k]; });
            });
        }
        function guardar(m) {
            var p = {};
            campos.forEach(function (k) { p[k] = valor(k); });
            metodo('Clientes.aspx/' + m, p, aviso);
            return false;
        }
        function borrar(rut) { metodo('Clientes.aspx/BajaReceptor', { identificador: rut }, aviso); }
        listar();
    </script>
</body>
</html>
