' Serves a company administration page. Page load routes the user by session flags, and three page
' methods callable from client script read a PostgreSQL database. Each method returns an HTML
' fragment wrapped in a one-element JSON array with Error and Descripcion fields. getEA builds the
' clickable company list, whose items call a client function e with the company id. getE and
' getEPerfil build the detail panel for one company from four successive queries on one
' connection, which is closed and reopened between queries. The session flags admin and
' super_admin are the shared state read by OnLoad and esAdministrador.
#Region "Imports"
Imports System.Web.HttpContext
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.Security
Imports System.Web.UI.HtmlControls
Imports System.Web.Security.Membership
Imports System.Web.Profile
Imports System.Web.Profile.ProfileBase
Imports System.Web.Services
Imports Npgsql
Imports DAL
Imports System.Net.Mail
Imports System.IO
#End Region

Class Empresa
    Inherits System.Web.UI.Page

#Region "Eventos"
    ''' <summary>
    ''' Runs the base load first, then decides where the request goes. A super_admin is sent to
    ''' EmpresaConfig.aspx even if admin is also set. A user with neither flag gets Denegacion.aspx.
    ''' Missing session values convert to False through CBool, so an unauthenticated session is
    ''' denied.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' Si está autentificado

        If CBool(HttpContext.Current.Session("super_admin")) Then

            ' Server.Transfer hands the request to the other page and stops processing this one,
            ' so nothing after it in this page runs.
            Server.Transfer("EmpresaConfig.aspx")

        Else
            If (Not CBool(HttpContext.Current.Session("admin"))) Then

                Server.Transfer("Denegacion.aspx")

            End If

        End If

    End Sub
#End Region

#Region "Métodos"

    ''' <summary>
    ''' Shared gate for the page methods; true when either session flag is set. For example, admin
    ''' unset and super_admin True gives True.
    ''' </summary>
    Private Shared Function esAdministrador() As Boolean
        Return CBool(HttpContext.Current.Session("admin")) OrElse CBool(HttpContext.Current.Session("super_admin"))
    End Function

    ''' <summary>
    ''' EnableSession is needed here because esAdministrador reads Session. Without it
    ''' HttpContext.Current.Session would not be available to this static method.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Shared Function getEA() As String
        If Not esAdministrador() Then
            ' A failed check returns the same Error 1 payload as a database failure, so the client
            ' cannot tell the two apart.
            Return "[{""Error"":""1"",""Descripcion"": ""no fue posible obtener la información""}]"
        End If
        Dim res As String = ""
        Dim cuerpo As String = ""

        '### Conexion a PostgreSQL
        Dim NpgsqlConn As NpgsqlConnection
        Dim cmd As NpgsqlCommand
        'Realiza la conexion a la base de datos
        NpgsqlConn = New NpgsqlConnection(Dal_Acces.conexion)
        ' Open and ExecuteReader sit outside the Try. A connection or query error therefore
        ' propagates to the caller instead of producing the Error 1 payload.
        NpgsqlConn.Open()

        cmd = New NpgsqlCommand("SELECT * FROM empresas", NpgsqlConn)
        Dim dr As NpgsqlDataReader = cmd.ExecuteReader

        Try
            While dr.Read
                ' The id is inserted unencoded as the argument of e(). The rut and razon_social
                ' text is HTML-encoded so it renders as text. For example, id 7 yields
                ' onclick='e(7);'.
                cuerpo += "<li ><a href='#pane1' data-toggle='tab' onclick='e(" + dr("id_empresa").ToString + ");'>" + HttpUtility.HtmlEncode(dr("rut").ToString) + "<br />" + HttpUtility.HtmlEncode(Trim(dr("razon_social").ToString)) + "</a></li>"

            End While
            res += "[{"
            res += """Error"":"""
            res += "0"","
            res += """Descripcion"": """
            ' The HTML is JavaScript-string-encoded so its quotes and other special characters
            ' stay valid inside the hand-built JSON string literal. With no companies, Descripcion
            ' is an empty string and Error is still 0.
            res += HttpUtility.JavaScriptStringEncode(cuerpo)
            res += """}]"
        Catch ex As Exception
            res += "[{"
            res += """Error"":"""
            res += "1"","
            res += """Descripcion"": """
            res += "no fue posible obtener la información"
            res += """}]"
        End Try

        ' The connection is closed only on this path. It is reached whether or not the read loop
        ' threw.
        NpgsqlConn.Close()

        Return res
    End Function

    ''' <summary>
    ''' Builds the detail panel for the company whose id arrives as text in r.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Shared Function getE(ByVal r As String) As String
        If Not esAdministrador() Then
            Return "[{""Error"":""1"",""Descripcion"": ""no fue posible obtener la información""}]"
        End If
        Dim res As String = ""
        Dim cuerpo As String = ""
        Dim l As String = ""
        Dim fallo As Boolean = False

        '### Conexion a PostgreSQL
        Dim NpgsqlConn As NpgsqlConnection
        ' cmd3, cmd4, cmd and cmd2 are run in that order, which is the order the sections appear
        ' in the panel: company data, Acteco, Dirección, Documentos Habilitados.
        Dim cmd, cmd3, cmd2, cmd4 As NpgsqlCommand
        'Realiza la conexion a la base de datos
        NpgsqlConn = New NpgsqlConnection(Dal_Acces.conexion)
        ' The Try has no Catch, only the Finally. An invalid id or a connection error still
        ' propagates, but the connection is closed first.
        Try
        NpgsqlConn.Open()

        cmd3 = New NpgsqlCommand("SELECT * FROM empresas where id_empresa=@id_empresa", NpgsqlConn)
        ' CLng converts the text id. For example, "42" becomes 42, while "abc" throws before any
        ' query runs.
        cmd3.Parameters.AddWithValue("@id_empresa", CLng(r))
        Dim dr3 As NpgsqlDataReader = cmd3.ExecuteReader


        Try
            ' Normally one row for an existing id. An unknown id adds nothing here and does not
            ' set fallo, so the response still succeeds with only the later section headings.
            While dr3.Read
                cuerpo += "<h3><i class='fa fa-building'></i>&nbsp;&nbsp;" + HttpUtility.HtmlEncode(dr3("razon_social").ToString) + "</h3>"
                cuerpo += "<p class='text-muted'>"
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> Rut: " + HttpUtility.HtmlEncode(Trim(dr3("rut").ToString)) + "<br/>"
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> Giro: " + HttpUtility.HtmlEncode(Trim(dr3("giro").ToString)) + "<br/>"
                ' The field value is turned into text and compared with "True". A true xdoc shows
                ' Signature; any other value shows GDExpress.
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> Integración: " + If(Trim(dr3("xdoc")) = "True", "Signature", "GDExpress") + "<br/>"
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> Ambiente: " + If(Trim(dr3("es_produccion")) = "True", "Producción", "Pruebas") + "<br/>"
                cuerpo += "</p>"
            End While
        Catch ex As Exception
            ' Only a failure in this first section marks the whole response as failed.
            fallo = True
        End Try
        ' Closing the connection also ends the open reader. The next command needs this because
        ' the connection can serve only one active reader at a time.
        NpgsqlConn.Close()


        NpgsqlConn.Open()
        cmd4 = New NpgsqlCommand("SELECT acteco.codigo,acteco.descripcion FROM public.acteco WHERE acteco.id_empresa =@id_empresa", NpgsqlConn)
        cmd4.Parameters.AddWithValue("@id_empresa", CLng(r))
        Dim dr4 As NpgsqlDataReader = cmd4.ExecuteReader
        ' Errors while reading this section are swallowed. The HTML built so far is kept, which
        ' may be a heading without its closing paragraph tag.
        Try
            cuerpo += "<h4><i class='fa fa-list'></i>&nbsp;&nbsp;Acteco</h4>"
            cuerpo += "<p class='text-muted'>"
            While dr4.Read
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> " + HttpUtility.HtmlEncode(Trim(dr4("codigo").ToString)) + " - " + HttpUtility.HtmlEncode(Trim(dr4("descripcion").ToString)) + "<br/>"
            End While
            cuerpo += "</p>"
        Catch ex As Exception

        End Try
        NpgsqlConn.Close()

        NpgsqlConn.Open()
        cmd = New NpgsqlCommand("SELECT  direccion.direccion, direccion.ciudad,direccion.comuna FROM public.direccion WHERE direccion.id_empresa =@id_empresa", NpgsqlConn)
        cmd.Parameters.AddWithValue("@id_empresa", CLng(r))
        Dim dr As NpgsqlDataReader = cmd.ExecuteReader
        Try
            cuerpo += "<h4><i class='fa fa-map-marker'></i>&nbsp;&nbsp;Dirección</h4>"
            cuerpo += "<p class='text-muted'>"
            While dr.Read
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> " + HttpUtility.HtmlEncode(Trim(dr("direccion").ToString)) + " - " + HttpUtility.HtmlEncode(Trim(dr("comuna").ToString)) + " - " + HttpUtility.HtmlEncode(Trim(dr("ciudad").ToString)) + "<br/>"
            End While
            cuerpo += "</p>"
        Catch ex As Exception

        End Try

        NpgsqlConn.Close()

        NpgsqlConn.Open()
        ' Implicit join: keeps only documento rows linked to this company through
        ' documentos_por_empresa. The selected id_documento_por_empresa is not used in the output.
        cmd2 = New NpgsqlCommand("SELECT documentos_por_empresa.id_documento_por_empresa, documento.codigo, documento.descripcion FROM public.documento, public.documentos_por_empresa WHERE documentos_por_empresa.id_documento = documento.id_documento AND documentos_por_empresa.id_empresa =@id_empresa", NpgsqlConn)
        cmd2.Parameters.AddWithValue("@id_empresa", CLng(r))
        Dim dr2 As NpgsqlDataReader = cmd2.ExecuteReader
        Try
            cuerpo += "<h4><i class='fa fa-file-text-o'></i>&nbsp;&nbsp;Documentos Habilitados</h4>"
            cuerpo += "<p class='text-muted'>"
            While dr2.Read
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> " + HttpUtility.HtmlEncode(Trim(dr2("codigo").ToString)) + " - " + HttpUtility.HtmlEncode(Trim(dr2("descripcion").ToString)) + "<br/>"

            End While
            cuerpo += "</p>"
        Catch ex As Exception

        End Try
        NpgsqlConn.Close()

        Finally
            ' Also runs after every section has already closed the connection. It ensures the
            ' connection is closed when a step in the middle throws.
            NpgsqlConn.Close()
        End Try

        Try
            ' Throwing here jumps to the Catch so the Error 1 payload is produced in one place.
            If fallo Then Throw New Exception()
            res += "[{"
            res += """Error"":"""
            res += "0"","
            res += """Descripcion"": """
            res += HttpUtility.JavaScriptStringEncode(cuerpo)
            res += """}]"
        Catch ex As Exception
            res += "[{"
            res += """Error"":"""
            res += "1"","
            res += """Descripcion"": """
            res += "no fue posible obtener la información"
            res += """}]"
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Produces the same panel and payload format as getE. It does not use Session, and it has no
    ''' Try/Finally around the connection work.
    ''' </summary>
    <WebMethod()>
    Public Shared Function getEPerfil(ByVal r As String) As String
        Dim res As String = ""
        Dim cuerpo As String = ""
        Dim l As String = ""
        Dim fallo As Boolean = False

        '### Conexion a PostgreSQL
        Dim NpgsqlConn As NpgsqlConnection
        Dim cmd, cmd3, cmd2, cmd4 As NpgsqlCommand
        'Realiza la conexion a la base de datos
        NpgsqlConn = New NpgsqlConnection(Dal_Acces.conexion)
        ' An exception from here through the last query leaves the method without reaching any
        ' Close call.
        NpgsqlConn.Open()

        cmd3 = New NpgsqlCommand("SELECT * FROM empresas where id_empresa=@id_empresa", NpgsqlConn)
        cmd3.Parameters.AddWithValue("@id_empresa", CLng(r))
        Dim dr3 As NpgsqlDataReader = cmd3.ExecuteReader


        Try
            While dr3.Read
                cuerpo += "<h3><i class='fa fa-building'></i>&nbsp;&nbsp;" + HttpUtility.HtmlEncode(dr3("razon_social").ToString) + "</h3>"
                cuerpo += "<p class='text-muted'>"
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> Rut: " + HttpUtility.HtmlEncode(Trim(dr3("rut").ToString)) + "<br/>"
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> Giro: " + HttpUtility.HtmlEncode(Trim(dr3("giro").ToString)) + "<br/>"
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> Integración: " + If(Trim(dr3("xdoc")) = "True", "Signature", "GDExpress") + "<br/>"
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> Ambiente: " + If(Trim(dr3("es_produccion")) = "True", "Producción", "Pruebas") + "<br/>"
                cuerpo += "</p>"
            End While
        Catch ex As Exception
            ' As in getE, only this first section can turn the response into Error 1. Failures in
            ' later sections are ignored and their partial HTML is kept.
            fallo = True
        End Try
        NpgsqlConn.Close()


        NpgsqlConn.Open()
        cmd4 = New NpgsqlCommand("SELECT acteco.codigo,acteco.descripcion FROM public.acteco WHERE acteco.id_empresa =@id_empresa", NpgsqlConn)
        cmd4.Parameters.AddWithValue("@id_empresa", CLng(r))
        Dim dr4 As NpgsqlDataReader = cmd4.ExecuteReader
        Try
            cuerpo += "<h4><i class='fa fa-list'></i>&nbsp;&nbsp;Acteco</h4>"
            cuerpo += "<p class='text-muted'>"
            While dr4.Read
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> " + HttpUtility.HtmlEncode(Trim(dr4("codigo").ToString)) + " - " + HttpUtility.HtmlEncode(Trim(dr4("descripcion").ToString)) + "<br/>"
            End While
            cuerpo += "</p>"
        Catch ex As Exception

        End Try
        NpgsqlConn.Close()

        NpgsqlConn.Open()
        cmd = New NpgsqlCommand("SELECT  direccion.direccion, direccion.ciudad,direccion.comuna FROM public.direccion WHERE direccion.id_empresa =@id_empresa", NpgsqlConn)
        cmd.Parameters.AddWithValue("@id_empresa", CLng(r))
        Dim dr As NpgsqlDataReader = cmd.ExecuteReader
        Try
            cuerpo += "<h4><i class='fa fa-map-marker'></i>&nbsp;&nbsp;Dirección</h4>"
            cuerpo += "<p class='text-muted'>"
            While dr.Read
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> " + HttpUtility.HtmlEncode(Trim(dr("direccion").ToString)) + " - " + HttpUtility.HtmlEncode(Trim(dr("comuna").ToString)) + " - " + HttpUtility.HtmlEncode(Trim(dr("ciudad").ToString)) + "<br/>"
            End While
            cuerpo += "</p>"
        Catch ex As Exception

        End Try

        NpgsqlConn.Close()

        NpgsqlConn.Open()
        cmd2 = New NpgsqlCommand("SELECT documentos_por_empresa.id_documento_por_empresa, documento.codigo, documento.descripcion FROM public.documento, public.documentos_por_empresa WHERE documentos_por_empresa.id_documento = documento.id_documento AND documentos_por_empresa.id_empresa =@id_empresa", NpgsqlConn)
        cmd2.Parameters.AddWithValue("@id_empresa", CLng(r))
        Dim dr2 As NpgsqlDataReader = cmd2.ExecuteReader
        Try
            cuerpo += "<h4><i class='fa fa-file-text-o'></i>&nbsp;&nbsp;Documentos Habilitados</h4>"
            cuerpo += "<p class='text-muted'>"
            While dr2.Read
                cuerpo += "&nbsp;&nbsp;<i class='fa fa-angle-right'></i> " + HttpUtility.HtmlEncode(Trim(dr2("codigo").ToString)) + " - " + HttpUtility.HtmlEncode(Trim(dr2("descripcion").ToString)) + "<br/>"

            End While
            cuerpo += "</p>"
        Catch ex As Exception

        End Try
        ' The connection has already been closed before the payload is assembled, so building the
        ' JSON does no further database work.
        NpgsqlConn.Close()

        Try
            If fallo Then Throw New Exception()
            res += "[{"
            res += """Error"":"""
            res += "0"","
            res += """Descripcion"": """
            res += HttpUtility.JavaScriptStringEncode(cuerpo)
            res += """}]"
        Catch ex As Exception
            res += "[{"
            res += """Error"":"""
            res += "1"","
            res += """Descripcion"": """
            res += "no fue posible obtener la información"
            res += """}]"
        End Try

        Return res
    End Function

#End Region
End Class
