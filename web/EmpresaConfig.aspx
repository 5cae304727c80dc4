<%@ Page Inherits="EmpresaConfig" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Facturador - Configuración de empresas</title>
    <script src="app.js"></script>
</head>
<body>
    <div id="cabecera"></div>
    <h1>Configuración de empresas</h1>
    <p id="mensaje"></p>

    <h2>Empresas</h2>
    <div id="empresas" onchange="elegir()"></div>
    <button type="button" onclick="cargar()">Editar</button>
    <button type="button" onclick="borrarEmpresa()">Eliminar empresa</button>
    <div id="empresa"></div>
    <div id="usuariosElegida"></div>

    <h2>Datos de la empresa</h2>
    <form onsubmit="return guardar();">
        <label>Rut <input id="rut" required /></label>
        <label>Razón social <input id="razon" required /></label>
        <label>Giro <input id="giro" /></label><br />
        <label>Integración <select id="integracion"><option value="true">GDExpress</option><option value="false">Signature</option></select></label>
        <label>Ambiente <select id="ambiente"><option value="false">Pruebas</option><option value="true">Producción</option></select></label><br />
        <label>Ruta aplicación <input id="ruta" placeholder="servidor:puerto" /></label>
        <label>Llave DTE Box <input id="llave" /></label><br />
        <label>Área <input id="area" /></label>
        <label>Clave área <input id="clave" /></label><br />
        <label>Nro. resolución <input id="nro" /></label>
        <label>Fecha resolución <input id="fecha" placeholder="dd-mm-aaaa" /></label>
        <button type="submit">Guardar empresa</button>
    </form>

    <h2>Direcciones</h2>
    <label>Dirección <input id="dir" /></label>
    <label>Comuna <input id="comuna" /></label>
    <label>Ciudad <input id="ciudad" /></label>
    <button type="button" onclick="resultado('sDir', { e: sel(), dir: valor('dir'), com: valor('comuna'), ciu: valor('ciudad') })">Agregar dirección</button>
    <div id="direcciones"></div>

    <h2>Actividades económicas</h2>
    <label>Código <input id="acteco" /></label>
    <label>Descripción <input id="actecoDesc" /></label>
    <button type="button" onclick="resultado('guardaActeco', { e: sel(), dir: valor('acteco'), com: valor('actecoDesc') })">Agregar acteco</button>
    <div id="actecos"></div>

    <h2>Documentos que emite</h2>
    <select id="documento"></select>
    <button type="button" onclick="resultado('asignDte', { ide: sel(), idDte: valor('documento') })">Asignar documento</button>
    <div id="documentos"></div>
    <div id="catalogo"></div>

    <h2>Usuarios por empresa</h2>
    <select id="empresaUsr" onchange="usuarios()"></select>
    <select id="usuario"></select>
    <button type="button" onclick="resultado('asignUsr', { ide: valor('empresaUsr'), idu: valor('usuario') })">Asignar usuario</button>
    <div id="usuariosEmpresa"></div>
    <div id="usuarios"></div>

    <script>
        var campos = { Rut: 'rut', Razon: 'razon', Giro: 'giro', Area: 'area', Clave: 'clave', Ruta: 'ruta', llave: 'llave', Nro: 'nro', Fecha: 'fecha' };
        function ec(m, datos, listo) { metodo('EmpresaConfig.aspx/' + m, datos, listo); }
        function a(m, datos, id) { ec(m, datos, function (r) { html(id, r[0].Descripcion); }); }
        function sel() { var r = document.querySelector('input[name=empresa]:checked'); return String(r ? r.value : undefined); }
        function resultado(m, datos) { ec(m, datos, function (r) { texto('mensaje', r[0].Descripcion); todo(); }); }
        function elegir() {
            a('getE', { r: sel() }, 'empresa');
            a('getED', { i: sel() }, 'direcciones');
            a('getEAc', { i: sel() }, 'actecos');
            a('docEmpre', { em: sel() }, 'documentos');
            a('dteEmpresa', { em: sel() }, 'usuariosElegida');
        }
        function e(id) { document.getElementById(String(id)).checked = true; elegir(); }
        function cargar() {
            ec('getEmp', { id: sel() }, function (r) {
                for (var k in campos) document.getElementById(campos[k]).value = r[0][k];
                document.getElementById('integracion').value = r[0].Xdoc == 'True' ? 'false' : 'true';
                document.getElementById('ambiente').value = r[0].Prod == 'True' ? 'true' : 'false';
            });
        }
        function guardar() {
            resultado('sE', { r: valor('rut'), rzn: valor('razon'), g: valor('giro'), s: valor('integracion'), p: valor('ambiente'),
                a: valor('area'), c: valor('clave'), ip: valor('ruta'), ll: valor('llave'), n: valor('nro'), f: valor('fecha') });
            return false;
        }
        function borrarEmpresa() { if (confirm('¿Eliminar la empresa seleccionada?')) resultado('delEm', { id: sel() }); }
        function delEl(id, act) { if (confirm('¿Eliminar?')) resultado('delDau', { id_em: sel(), id_elem: String(id), act: String(act) }); }
        function usuarios() { a('usuarioEmpresa', { em: valor('empresaUsr') }, 'usuariosEmpresa'); }
        function todo() {
            var elegida = sel(), eu = valor('empresaUsr'), uu = valor('usuario');
            ec('getEA', {}, function (r) {
                html('empresas', r[0].Descripcion);
                if (document.getElementById(elegida)) e(elegida);
                else ['empresa', 'direcciones', 'actecos', 'documentos', 'usuariosElegida'].forEach(function (d) { html(d, ''); });
            });
            ec('eUsr', {}, function (r) { html('empresaUsr', r[0].Descripcion); document.getElementById('empresaUsr').value = eu; if (eu) usuarios(); });
            ec('asigE', {}, function (r) { html('usuario', r[0].Descripcion); document.getElementById('usuario').value = uu; });
            a('usrAll', {}, 'usuarios');
        }
        a('docEmp', {}, 'documento');
        a('usrDoc', {}, 'catalogo');
        todo();
    </script>
</body>
</html>
