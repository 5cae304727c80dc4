<%@ Page Inherits="login" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Ingreso</title>
    <script src="app.js"></script>
</head>
<body>
    <form onsubmit="return ingresar();">
        <h1>Facturador</h1>
        <label>Correo <input id="usuario" type="email" required /></label>
        <label>Clave <input id="password" type="password" required /></label>
        <button type="submit">Ingresar</button>
        <p id="mensaje"></p>
    </form>
    <script>
        function ingresar() {
            metodo('login.aspx/conectar', { usuario: valor('usuario'), password: valor('password') }, function (r) {
                if (r[0] && r[0].Logado) { location.href = r[0].Redireccion; }
                else { texto('mensaje', r[0] ? r[0].Descripcion : 'Correo o clave incorrectos'); }
            });
            return false;
        }
    </script>
</body>
</html>
