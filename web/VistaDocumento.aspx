<%@ Page Inherits="VistaDocumento" %>
<p><a href="Documento.aspx">Emitir otro documento</a></p>
