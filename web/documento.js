// The document form (Documento.aspx, DocumentoFN.aspx): the company's data, look-ups and the totals it posts to VistaDocumento.aspx.
function opciones(id, h) { html(id, h); }
function empresaElegida() {
    var id = valor('empresa');
    metodo('Documento.aspx/getDte', { id: id }, function (r) { opciones('documento', r[0].dte); });
    metodo('Documento.aspx/getEmisor', { id_empresa: id }, function (r) {
        document.getElementById('rutEmisor').value = r[0].Rut;
        document.getElementById('GiroEmisor').value = r[0].Giro;
        opciones('Acteco', r[0].Acteco);
        opciones('DirEmisor', r[0].Direccion);
    });
}
function lista(id, valores) {
    var l = document.getElementById(id); l.innerHTML = '';
    (valores || []).forEach(function (v) { var o = document.createElement('option'); o.value = v; l.appendChild(o); });
}
function buscaClientes(t) { if (t.length > 1) metodo('Documento.aspx/getClienteAutocomplete', { identificador: t, esPorRut: 'true' }, function (r) { lista('clientes', r); }); }
function cliente(rut) {
    metodo('Documento.aspx/getCliente', { identificador: rut, esPorRut: true }, function (r) {
        if (typeof r === 'string' || !r[0] || !r[0].Rut) return;
        var c = r[0], campos = { rzonSocRecep: c.Razon, giroRecept: c.Giro, DirRecept: c.Direccion, comuna: c.Comuna, ciudad: c.Ciudad, nacionalidad: c.Nacionalidad, Contacto: c.Email };
        for (var k in campos) document.getElementById(k).value = campos[k];
    });
}
function buscaProductos(t) { if (t.length > 1) metodo('Documento.aspx/getProductosAutocomplete', { codigo: t }, function (r) { lista('productos', r); }); }
function producto(input) {
    var fila = input.parentNode.parentNode;
    metodo('Documento.aspx/getProducto', { descripcion: input.value }, function (r) {
        if (!r || !r[0]) return;
        var p = r[0];
        campo(fila, 'CodigoItem').value = p.Codigo; campo(fila, 'DescItem').value = p.Descripcion_adicional;
        campo(fila, 'PrecioUn').value = p.Precio; campo(fila, 'TipoLinea').value = p.Definicion;
        if (!campo(fila, 'Cantidad').value) campo(fila, 'Cantidad').value = '1';
        calcula();
    });
}
function campo(fila, nombre) { return fila.querySelector('[name=' + nombre + ']'); }
function agregaLinea() {
    var cuerpo = document.getElementById('lineas'), fila = cuerpo.rows[0].cloneNode(true);
    fila.style.display = '';
    cuerpo.appendChild(fila);
}
var referencias = 0;
function agregaReferencia() {
    var n = ++referencias, d = document.createElement('div');
    d.innerHTML = '<label>Tipo doc. <input name="TipoDocRef_' + n + '" /></label> <label>Motivo <select name="MotivoRef_' + n + '"><option value="">-</option><option value="1">1 Anula</option><option value="2">2 Corrige texto</option><option value="3">3 Corrige montos</option></select></label>' +
        ' <label>Global <input type="checkbox" name="IngGlob_' + n + '" /></label> <label>Folio <input name="folioRef_' + n + '" /></label>' +
        ' <label>Fecha <input name="fechaDocRef_' + n + '" placeholder="dd-mm-aaaa" /></label> <label>Razón <input name="ObsRef_' + n + '" /></label>';
    document.getElementById('referencias').appendChild(d);
}
// Line totals and the document's totals: export amounts keep two decimals (totals written with a decimal comma),
// boleta prices include IVA, a factura de compra (46) retains its IVA.
function calcula() {
    var tipo = valor('documento'), exportacion = Number(tipo) >= 110, boleta = tipo === '39' || tipo === '41';
    var afecto = 0, exento = 0, noFact = 0, filas = document.getElementById('lineas').rows;
    for (var i = 1; i < filas.length; i++) {
        var q = Number(campo(filas[i], 'Cantidad').value || 0), p = Number(campo(filas[i], 'PrecioUn').value || 0);
        var m = exportacion ? Math.round(q * p * 100) / 100 : Math.round(q * p);
        campo(filas[i], 'MntNeto').value = String(m);
        var t = campo(filas[i], 'TipoLinea').value;
        if (t === '1') exento += m; else if (t === '2') noFact += m; else afecto += m;
    }
    var neto = afecto, iva = Math.round(afecto * 0.19), total;
    if (boleta) { neto = Math.round(afecto / 1.19); iva = afecto - neto; total = afecto + exento; }
    else if (exportacion) { exento = Math.round((exento + afecto) * 100) / 100; neto = 0; iva = 0; total = exento; }
    else total = neto + exento + iva;
    var retenido = tipo === '46' ? iva : 0, montos = { TotalNoFact: noFact, TotalExento: exento, TotalNeto: neto, TotalIva: iva, ivaRet: retenido, TotalDocumento: total, TotalPago: total + noFact - retenido };
    for (var k in montos) document.getElementById(k).value = String(montos[k]).replace('.', ',');
    return true;
}
window.addEventListener('load', function () { if (valor('empresa')) empresaElegida(); });
