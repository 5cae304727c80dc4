<%@ Page Inherits="Perfil" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Perfil</title>
    <script src="app.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Perfil</h1>
    <p id="usuario"></p>
    <h2>Mis empresas</h2>
    <table border="1"><thead><tr><th>Razón social</th><th>Rut</th><th>Integración</th><th>Ambiente</th></tr></thead><tbody id="empresas"></tbody></table>
    <h2>Mis datos</h2>
    <form onsubmit="return actualizar();">
        <label>Nombre <input id="nombre" required /></label>
        <label>Apellido <input id="apellido" /></label>
        <label>Nueva clave <input id="clave" type="password" placeholder="(sin cambio)" /></label>
        <button type="submit">Actualizar</button>
    </form>
    <p id="mensaje"></p>
    <script>
        function esc(t) { var d = document.createElement('div'); d.textContent = t == null ? '' : t; return d.innerHTML; }
        function cargar() {
            metodo('Perfil.aspx/GetUsuario', {}, function (r) {
                var u = r[0];
                html('usuario', esc(u.Nombre + ' ' + u.Apellido) + ' (' + esc(u.Mail) + ') ' + u.Admin + u.Super + u.Cajero);
                document.getElementById('nombre').value = u.Nombre;
                document.getElementById('apellido').value = u.Apellido;
            });
            metodo('Perfil.aspx/getEmpresas', {}, function (r) {
                html('empresas', r.map(function (e) {
                    return '<tr><td>' + esc(e.Rs) + '</td><td>' + esc(e.Rt) + '</td><td>' + e.I + '</td><td>' + e.EsProd + '</td></tr>';
                }).join(''));
            });
        }
        function actualizar() {
            metodo('Perfil.aspx/upUsuario', { nombre: valor('nombre'), clave: valor('clave'), apellido: valor('apellido') }, function (r) {
                texto('mensaje', r[0].Descripcion);
                document.getElementById('clave').value = '';
                cargar();
            });
            return false;
        }
        cargar();
    </script>
</body>
</html>
