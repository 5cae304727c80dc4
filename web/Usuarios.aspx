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
    <form onsubmit="return guardar();">
        <input id="identificador" type="hidden" />
        <label>Nombre <input id="nombre" required /></label>
        <label>Apellido <input id="apellido" /></label>
        <label>Correo <input id="email" type="email" required /></label>
        <label><input id="admin" type="checkbox" /> Administrador</label>
        <label><input id="activo" type="checkbox" checked /> Habilitado</label>
        <label><input id="cajero" type="checkbox" /> Cajero</label>
        <button type="submit">Guardar</button>
        <button type="button" onclick="nuevo()">Nuevo</button>
        <button type="button" onclick="resetear()">Resetear clave</button>
    </form>
    <p id="mensaje"></p>
    <table border="1">
        <thead><tr><th>Nombre</th><th>Apellido</th><th>Correo</th><th>Estado</th><th>Admin</th><th>Cajero</th><th>Sesión</th><th></th></tr></thead>
        <tbody id="usuarios"></tbody>
    </table>
    <script>
        function esc(t) { var d = document.createElement('div'); d.textContent = t == null ? '' : t; return d.innerHTML; }
        function marcado(id) { return document.getElementById(id).checked ? 'true' : 'false'; }
        function listar() {
            metodo('Usuarios.aspx/getAll', {}, function (r) {
                html('usuarios', r.map(function (u) {
                    return '<tr><td>' + esc(u.Nombre) + '</td><td>' + esc(u.Apellido) + '</td><td>' + esc(u.Email) + '</td><td>' + u.Activo + '</td><td>' + u.Admin +
                        '</td><td>' + u.Cajero + '</td><td>' + u.Conectado + '</td><td><button onclick="ver(' + u.Identificador + ')">Ver</button></td></tr>';
                }).join(''));
            });
        }
        function aviso(r) { texto('mensaje', r[0].Descripcion); listar(); }
        function ver(id) {
            metodo('Usuarios.aspx/GetUsuario', { identificador: String(id) }, function (r) {
                var u = r[0];
                document.getElementById('identificador').value = u.Identificador;
                document.getElementById('nombre').value = u.Nombre;
                document.getElementById('apellido').value = u.Apellido;
                document.getElementById('email').value = u.Email;
                document.getElementById('admin').checked = u.Admin == 'True';
                document.getElementById('activo').checked = u.Activo == 'True';
                document.getElementById('cajero').checked = u.Cajero == 'True';
            });
        }
        function nuevo() { document.forms[0].reset(); document.getElementById('identificador').value = ''; texto('mensaje', ''); }
        function guardar() {
            var p = { nombre: valor('nombre'), apellido: valor('apellido'), email: valor('email'), admin: marcado('admin'), activo: marcado('activo'), cajero: marcado('cajero') };
            if (valor('identificador') == '') { metodo('Usuarios.aspx/SetUsuario', p, aviso); }
            else { p.identificador = Number(valor('identificador')); metodo('Usuarios.aspx/UpdateUsuario', p, aviso); }
            return false;
        }
        function resetear() {
            if (valor('identificador') == '') { texto('mensaje', 'Elija un usuario de la lista'); return; }
            metodo('Usuarios.aspx/BajaUsuario', { identificador: Number(valor('identificador')) }, aviso);
        }
        function disconect(id) { metodo('Usuarios.aspx/logOff', { i: String(id) }, aviso); return false; }
        listar();
    </script>
</body>
</html>
