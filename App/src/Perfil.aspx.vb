Imports Npgsql
Imports System.Web.Services

Partial Public Class Perfil
    Inherits System.Web.UI.Page
    Protected Overloads Overrides Sub OnLoad(e As EventArgs)
        Dim I As String = Nothing
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Page method called from client script. The session value id_usuario is split on "-" and only
    ''' the first piece goes through CLng, so "42-x" looks up user 42. A missing session value
    ''' becomes an empty string, and CLng throws on it before the Try is reached.
    ''' </summary>
    <WebMethod()>
    Public Shared Function GetUsuario() As String

        Dim usr As String = ""
        Dim cn As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        cn.Open()
        Dim Identificador() As String = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")
        Dim cmdd As New NpgsqlCommand("SELECT * FROM usuario where id_usuario=@id_usuario", cn)
        cmdd.Parameters.Add(New NpgsqlParameter("@id_usuario", CLng(Identificador(0))))

        Dim rdr As NpgsqlDataReader = cmdd.ExecuteReader()
        Dim Jsrv As String
        Jsrv = ""
        ' The JSON text is built by hand: each field appends its key, the trimmed column value and
        ' a closing quote plus comma.
        Jsrv = "[{"
        Try
            While rdr.Read()
                Jsrv = Jsrv + """Apellido"":"""
                Jsrv = Jsrv + Trim(rdr("apellido_p")).ToString() + ""","
                Jsrv = Jsrv + """Nombre"": """
                Jsrv = Jsrv + Trim(rdr("nombre")).ToString() + ""","
                Jsrv = Jsrv + """Mail"":"""
                Jsrv = Jsrv + Trim(rdr("mail")).ToString() + ""","
                Jsrv = Jsrv + """Activo"":"""
                ' Boolean columns are written as the quoted strings "True" or "False", not as JSON
                ' booleans.
                Jsrv = Jsrv + CBool(rdr("activo")).ToString + ""","
                Jsrv = Jsrv + """Identificador"":"""
                Jsrv = Jsrv + Trim(rdr("id_usuario")).ToString() + ""","
                Jsrv = Jsrv + """Admin"":"""
                ' A true flag yields a label span as the value and false yields a single space, so
                ' the client can drop either straight into markup.
                Jsrv = Jsrv + If(CBool(rdr("admin")) = True, "<span class='label label-primary'>Usuario Administrador</span>"",", " """ + ",")
                Jsrv = Jsrv + """Super"":"""
                Jsrv = Jsrv + If(CBool(rdr("super_admin")) = True, "<span class='label label-info'>Usuario Super Administrador</span>"",", " """ + ",")
                Jsrv = Jsrv + """Cajero"":"""
                Jsrv = Jsrv + If(CBool(rdr("cajero")) = True, "<span class='label label-danger'>Es Cajero</span>"",", " """ + ",")
                Jsrv = Jsrv + """Reset"":"""
                ' This value gets no closing quote here; the quote that starts the final "}]"
                ' append after the loop closes it.
                Jsrv = Jsrv + Trim(rdr("reset_clave")).ToString()

            End While
        Catch ex As Exception
        End Try
        ' The empty Catch swallows read errors, so the text built so far still gets its closing
        ' characters and is returned.
        cn.Close()
        Jsrv = Jsrv + """}]"
        usr = Jsrv
        Return usr
    End Function
    ''' <summary>
    ''' ASP.NET serializes the returned list for the client. The session id is parsed as in
    ''' GetUsuario, and the join through usuario_por_empresa yields one row per company linked to
    ''' that user.
    ''' </summary>
    <WebMethod()>
    Public Shared Function getEmpresas() As List(Of InfoEmpresa)
        Dim empresas As String = ""
        Dim cn As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        cn.Open()
        Dim Identificador() As String = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")
        Dim cmdd As New NpgsqlCommand("SELECT empresas.razon_social,empresas.rut,empresas.xdoc,empresas.es_produccion FROM public.usuario_por_empresa usr, public.empresas WHERE usr.id_empresa = empresas.id_empresa AND usr.id_usuario =@id_usuario", cn)
        cmdd.Parameters.Add(New NpgsqlParameter("@id_usuario", CLng(Identificador(0))))
        Dim rdr As NpgsqlDataReader = cmdd.ExecuteReader()
        Dim ListaEmpresas As New List(Of InfoEmpresa)
        Try
            While rdr.Read()
                ' The company name is trimmed and upper-cased. xdoc picks a "Signature" or
                ' "GDExpress" label and es_produccion picks "PRODUCCION" or "TEST", so these
                ' fields reach the client as ready-made HTML.
                ListaEmpresas.Add(New InfoEmpresa With {.Rs = UCase(Trim(rdr("razon_social")).ToString), .Rt = Trim(rdr("rut")).ToString, .I = If(CBool(rdr("xdoc")) = True, "<span class='label label-danger'>Signature</span>", "<span class='label label-primary'>GDExpress</span>"), .EsProd = If(CBool(rdr("es_produccion")) = True, "<span class='label label-success'>PRODUCCION</span>", "<span class='label label-info'>TEST</span>")})
            End While
        Catch ex As Exception
        End Try
        ' Because the Catch is empty, rows added before a read error are still returned.
        cn.Close()
        Return ListaEmpresas
    End Function

    ''' <summary>
    ''' Updates the current user's own row. An empty clave leaves the stored password untouched,
    ''' while a non-empty one is stored encrypted and clears reset_clave.
    ''' </summary>
    <WebMethod()>
    Public Shared Function upUsuario(nombre As String, clave As String, apellido As String) As String
        Dim jSonS As String = ""
        Dim sql As String = ""
        Dim Identificador() As String = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")

        Try
            Dim cn As New NpgsqlConnection(DAL.Dal_Acces.conexion)
            cn.Open()
            Dim cmd As New NpgsqlCommand
            cmd.Connection = cn
            cmd.CommandText = If(clave = "", "UPDATE usuario SET nombre=@nombre,apellido_p=@apellido_p where id_usuario=@id_usuario", "UPDATE usuario SET nombre=@nombre,apellido_p=@apellido_p,clave=@clave,reset_clave=@reset_clave where id_usuario=@id_usuario")
            cmd.CommandType = CommandType.Text

            cmd.Parameters.Add(New NpgsqlParameter("@nombre", nombre))
            cmd.Parameters.Add(New NpgsqlParameter("@apellido_p", apellido))
            ' This CLng sits inside the Try, so a missing or non-numeric session id yields the
            ' Error 1 response rather than an exception.
            cmd.Parameters.Add(New NpgsqlParameter("@id_usuario", CLng(Identificador(0))))
            If clave <> "" Then
                ' The two extra parameters are added only when the second UPDATE text, which
                ' references them, was chosen.
                cmd.Parameters.Add(New NpgsqlParameter("@clave", BLL.Bll_metodo.encriptar(clave)))
                cmd.Parameters.Add(New NpgsqlParameter("@reset_clave", False))
            End If

            cmd.ExecuteNonQuery()
            cn.Close()

            ' On success the Error code is "0" with a fixed message; both paths return a
            ' one-element array, so the client tells outcomes apart by this code.
            jSonS = "[{"
            jSonS = jSonS + """Error"":"""
            jSonS = jSonS + "0" + ""","
            jSonS = jSonS + """Descripcion"": """
            jSonS = jSonS + "Tus Datos Actualizado Correctamente" + ""
            jSonS = jSonS + """}]"
        Catch ex As Exception
            ' Any failure, including opening the connection, yields Error "1".
            jSonS = "[{"
            jSonS = jSonS + """Error"":"""
            jSonS = jSonS + "1" + ""","
            jSonS = jSonS + """Descripcion"": """
            jSonS = jSonS + "No fue Posible Actualizar Tus Datos" + ""
            jSonS = jSonS + """}]"
        End Try
        Return jSonS
    End Function
End Class

''' <summary>
''' Holds one company entry for getEmpresas; all four properties are strings carrying display text
''' or label markup.
''' </summary>
Public Class InfoEmpresa
    Public Property Rs As String
    Public Property Rt As String
    Public Property I As String
    Public Property EsProd As String
End Class
