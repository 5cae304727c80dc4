// Shared by the pages: calls a page method and hands its answer on; the header with the signed-in user.
function metodo(url, datos, listo) {
    var x = new XMLHttpRequest();
    x.open('POST', url, true);
    x.setRequestHeader('Content-Type', 'application/json; charset=utf-8');
    x.onload = function () {
        var d = JSON.parse(x.responseText).d;
        if (typeof d === 'string') { try { d = JSON.parse(d); } catch (e) { } }
        if (listo) listo(d);
    };
    x.send(JSON.stringify(datos || {}));
}
function valor(id) { return document.getElementById(id).value; }
function texto(id, t) { document.getElementById(id).textContent = t; }
function html(id, h) { document.getElementById(id).innerHTML = h; }
function cabecera() {
    metodo('login.aspx/usuario', {}, function (u) {
        html('cabecera', '<b></b> <a href="Perfil.aspx">Perfil</a> <a href="#" onclick="return salir()">Salir</a>');
        document.querySelector('#cabecera b').textContent = u[0].usuario + ' (' + u[0].email + ')';
    });
}
function salir() { metodo('login.aspx/cerrar', {}, function (d) { location.href = d; }); return false; }
window.addEventListener('load', function () { if (document.getElementById('cabecera')) cabecera(); });
