' Backs an admin-only user management page over the PostgreSQL usuario table, reached through
' Npgsql. Both the page load and every web method check the session's admin flag before doing
' anything else. The web methods create users with a random password, edit profile flags, replace
' passwords and clear a stored session id. Two readers fill Usuario objects: one with HTML badges
' and buttons for a listing, one with raw flags for an edit form. The write methods answer with a
' hand-built JSON array holding one object, where Error is "0" or "1" and Descripcion carries a
' message.
Imports Npgsql
Imports System.Web
Imports System.Web.UI
Imports System
Imports System.Web.UI.WebControls
Imports System.Web.Services
Imports System.Collections.Generic
Imports System.Web.Script.Services
Partial Class Usuarios
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Guards normal page requests. The shared web methods below do not run this page lifecycle, so
    ''' they each call ValidarAcceso instead.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        Dim slqdr As String

        MyBase.OnLoad(e)
        ' A missing session value converts to False, so a session without the flag takes the Else
        ' branch. Server.Transfer hands the request to Denegacion.aspx and ends processing of this
        ' page.
        If HttpContext.Current.Session("admin") Then
        Else
            Server.Transfer("Denegacion.aspx")
        End If

    End Sub
    ''' <summary>
    ''' Called first in every web method, outside their Try blocks. A non-true admin flag therefore
    ''' surfaces to the caller as a failed call rather than as a JSON Error "1" reply.
    ''' </summary>
    Private Shared Sub ValidarAcceso()
        If Not CBool(HttpContext.Current.Session("admin")) Then
            Throw New System.UnauthorizedAccessException()
        End If
    End Sub
    <WebMethod(EnableSession:=True)> _
    Public Shared Function SetUsuario(ByVal nombre As String, ByVal apellido As String, ByVal email As String, ByVal admin As String, ByVal activo As String, ByVal cajero As String) As String
        ValidarAcceso()
        Dim cmd As NpgsqlCommand
        Dim result As Boolean
        Dim respuesta As String = ""
        Dim codigos As String = ""
        ' ToString("N") yields 32 hex digits with no dashes, and the first 10 become the plain
        ' password, for example 3f2a9c01bd. Because it holds only hex characters, it can be
        ' appended to the JSON text below without escaping.
        Dim clave As String = Guid.NewGuid().ToString("N").Substring(0, 10)
        Dim conn As NpgsqlConnection
        Try

            conn = New NpgsqlConnection(DAL.Dal_Acces.conexion())
            conn.Open()
            cmd = New NpgsqlCommand()
            cmd.Connection = conn
            cmd.CommandText = "INSERT INTO usuario(nombre,apellido_p,mail,admin,activo,cajero,clave,reset_clave) values(@nombre,@apellido,@email,@admin,@activo,@cajero,@clave,@reset_clave)"
            cmd.CommandType = CommandType.Text
            cmd.Parameters.Add(New NpgsqlParameter("@nombre", nombre))
            cmd.Parameters.Add(New NpgsqlParameter("@apellido", apellido))
            cmd.Parameters.Add(New NpgsqlParameter("@email", email))
            ' Only the value returned by encriptar is stored. The plain clave leaves the server
            ' once, inside the success message.
            cmd.Parameters.Add(New NpgsqlParameter("@clave", BLL.Bll_metodo.encriptar(clave)))
            ' CBool on a string accepts "true"/"false" and numeric text such as "1" or "0". Any
            ' other text throws inside the Try, which yields the Error "1" reply.
            cmd.Parameters.Add(New NpgsqlParameter("@admin", CBool(admin)))
            cmd.Parameters.Add(New NpgsqlParameter("@activo", CBool(activo)))
            ' New accounts are created with reset_clave set to True; UpdateUsuario and BajaUsuario
            ' never change this column.
            cmd.Parameters.Add(New NpgsqlParameter("@reset_clave", True))
            cmd.Parameters.Add(New NpgsqlParameter("@cajero", CBool(cajero)))
            cmd.ExecuteNonQuery()
            conn.Close()
            respuesta = "[{"
            respuesta = respuesta & """Error"":"""
            respuesta = respuesta & "0"","
            respuesta = respuesta & """Descripcion"": """
            ' JavaScriptStringEncode escapes the name, so a quote in a"b becomes a\"b and the JSON
            ' string stays closed. A success reply looks like [{"Error":"0","Descripcion":
            ' "Usuario: a\"b Guardado Correctamente, Clave: 3f2a9c01bd"}].
            respuesta = respuesta & "Usuario: " + HttpUtility.JavaScriptStringEncode(nombre) & " Guardado Correctamente, Clave: " & clave
            respuesta = respuesta & """}]"
        Catch ex As Exception
            respuesta = "[{"
            respuesta = respuesta & """Error"":"""
            respuesta = respuesta & "1"","
            respuesta = respuesta & """Descripcion"": """
            respuesta = respuesta & "No fue Posible Guardar Los Datos"
            respuesta = respuesta & """}]"
        End Try
        SetUsuario = respuesta
    End Function
    <WebMethod(EnableSession:=True)> _
    Public Shared Function getAll() As List(Of Usuario)
        ValidarAcceso()
        Dim respuesta As String = ""
        Dim rdr As NpgsqlDataReader
        Dim cmd As NpgsqlCommand
        Dim conn As New NpgsqlConnection(DAL.Dal_Acces.conexion())
        conn.Open()
        ' Rows flagged super_admin are left out, so they never appear in the listing and cannot be
        ' disconnected from it.
        cmd = New NpgsqlCommand("SELECT * FROM usuario WHERE super_admin=false", conn)
        rdr = cmd.ExecuteReader()
        Dim usuarios As New List(Of Usuario)()
        Try
            ' If reading or converting a row throws, the catch swallows it and the rows already
            ' added are still returned.
            While rdr.Read()
                usuarios.Add(New Usuario() With _
                        {
                            .Apellido = Trim(rdr("apellido_p").ToString()),
                            .Nombre = Trim(rdr("nombre").ToString()),
                            .Email = Trim(rdr("mail").ToString()),
                            .Activo = If(CBool(rdr("activo")), "<span class='label label-primary'>Habilitado</span>", ""),
                            .Identificador = rdr("id_usuario").ToString(),
                            .Admin = If(CBool(rdr("admin")), "<span class='label label-success'>Es Administrador</span>", ""),
                            .Cajero = If(CBool(rdr("cajero")), "<span class='label label-warning'>Es Cajero</span>", ""),
                            .Conectado = If(Trim(rdr("sesion_id").ToString()) <> "", "<a href='#' onclick='disconect(" & Trim(rdr("id_usuario").ToString()) & ")' class='btn btn-danger btn-xs'>Desconectar</a>", "<a href='#' class='btn btn-danger disabled btn-xs'>Desconectar</a>")
                        })
            End While
        Catch ex As Exception

        End Try
        conn.Close()
        getAll = usuarios
    End Function
    <WebMethod(EnableSession:=True)> _
    Public Shared Function GetUsuario(ByVal identificador As String) As List(Of Usuario)
        ValidarAcceso()
        Dim respuesta As String = ""
        Dim rdr As NpgsqlDataReader
        Dim cmd As NpgsqlCommand
        Dim conn As New NpgsqlConnection(DAL.Dal_Acces.conexion())
        conn.Open()
        cmd = New NpgsqlCommand("SELECT * FROM usuario where id_usuario=@id", conn)
        ' CInt runs before the Try, so non-numeric text throws to the caller instead of returning
        ' an empty list.
        cmd.Parameters.Add(New NpgsqlParameter("@id", CInt(identificador)))
        rdr = cmd.ExecuteReader()
        Dim usuarios As New List(Of Usuario)()
        Try
            While rdr.Read()
                usuarios.Add(New Usuario() With _
                        {
                            .Apellido = Trim(rdr("apellido_p").ToString()),
                            .Nombre = Trim(rdr("nombre").ToString()),
                            .Email = Trim(rdr("mail").ToString()),
                            .Activo = CBool(rdr("activo")),
                            .Cajero = CBool(rdr("cajero")),
                            .Identificador = rdr("id_usuario").ToString(),
                            .Admin = CBool(rdr("admin"))
                        })
            End While
        Catch ex As Exception

        End Try
        conn.Close()
        GetUsuario = usuarios
    End Function
    <WebMethod(EnableSession:=True)> _
    Public Shared Function UpdateUsuario(ByVal identificador As Integer, ByVal nombre As String, ByVal apellido As String, ByVal email As String, ByVal admin As String, ByVal activo As String, ByVal cajero As String) As String
        ValidarAcceso()
        Dim cmd As NpgsqlCommand
        Dim result As Boolean
        Dim respuesta As String = ""
        Dim codigos As String = ""
        Dim conn As NpgsqlConnection
        Try
            conn = New NpgsqlConnection(DAL.Dal_Acces.conexion())
            conn.Open()
            cmd = New NpgsqlCommand()
            cmd.Connection = conn
            ' identificador is an Integer, so only its digits reach the SQL text. An id with no
            ' matching row updates nothing and still returns the success reply.
            cmd.CommandText = "UPDATE usuario SET nombre=@nombre,apellido_p=@apellido,mail=@email,admin=@admin,activo=@activo,cajero=@cajero where id_usuario=" & identificador
            cmd.CommandType = CommandType.Text
            cmd.Parameters.Add(New NpgsqlParameter("@nombre", nombre))
            cmd.Parameters.Add(New NpgsqlParameter("@apellido", apellido))
            cmd.Parameters.Add(New NpgsqlParameter("@email", email))
            cmd.Parameters.Add(New NpgsqlParameter("@admin", CBool(admin)))
            cmd.Parameters.Add(New NpgsqlParameter("@activo", CBool(activo)))
            cmd.Parameters.Add(New NpgsqlParameter("@cajero", CBool(cajero)))

            cmd.ExecuteNonQuery()
            conn.Close()
            respuesta = "[{"
            respuesta = respuesta & """Error"":"""
            respuesta = respuesta & "0"","
            respuesta = respuesta & """Descripcion"": """
            respuesta = respuesta & "Producto: " + HttpUtility.JavaScriptStringEncode(nombre) & " Actualizado Correctamente"
            respuesta = respuesta & """}]"
        Catch ex As Exception
            respuesta = "[{"
            respuesta = respuesta & """Error"":"""
            respuesta = respuesta & "1"","
            respuesta = respuesta & """Descripcion"": """
            respuesta = respuesta & "No fue Posible Actualizar Los Datos"
            respuesta = respuesta & """}]"
        End Try
        UpdateUsuario = respuesta
    End Function
    <WebMethod(EnableSession:=True)> _
    Public Shared Function BajaUsuario(ByVal identificador As Integer) As String
        ValidarAcceso()
        Dim respuesta As String = ""
        Dim codigos As String = ""
        Dim Con As NpgsqlConnection
        Dim cmd As NpgsqlCommand
        Dim Reader As NpgsqlDataReader
        Dim Usuarios As List(Of Usuario)
        Dim email As String = ""
        Dim clave As String = Guid.NewGuid().ToString("N").Substring(0, 10)
        Con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        Try
            Con.Open()
            ' The loop keeps the mail of the last row read; if no row matches, email stays empty
            ' and the update below still runs.
            cmd = New NpgsqlCommand("SELECT * FROM usuario where id_usuario=" & identificador, Con)
            Reader = cmd.ExecuteReader()
            Usuarios = New List(Of Usuario)()
            While Reader.Read()
                email = Trim(Reader("mail").ToString())
            End While
            ' Closing and reopening the connection releases the open reader before the UPDATE.
            ' Npgsql allows only one active reader per connection.
            Con.Close()
            Con.Open()
            Dim cmd2 As NpgsqlCommand = New NpgsqlCommand()
            cmd2.Connection = Con
            cmd2.CommandText = "UPDATE usuario SET clave=@clave where id_usuario=" & identificador
            cmd2.CommandType = CommandType.Text
            cmd2.Parameters.Add(New NpgsqlParameter("@clave", BLL.Bll_metodo.encriptar(clave)))

            cmd2.ExecuteNonQuery()
            Con.Close()
            respuesta = "[{"
            respuesta = respuesta & """Error"":"""
            respuesta = respuesta & "0"","
            respuesta = respuesta & """Descripcion"": """
            respuesta = respuesta & "Usuario Actualizado Correctamente, Clave Reseteada: " & clave
            respuesta = respuesta & """}]"
        Catch ex As Exception
            respuesta = "[{"
            respuesta = respuesta & """Error"":"""
            respuesta = respuesta & "1"","
            respuesta = respuesta & """Descripcion"": """
            respuesta = respuesta & "No fue Posible Actualizar Los Datos"
            respuesta = respuesta & """}]"
        End Try
        BajaUsuario = respuesta
    End Function
    <WebMethod(EnableSession:=True)> _
    Public Shared Function logOff(ByVal i As String) As String
        ValidarAcceso()
        Dim cmd As NpgsqlCommand
        Dim result As Boolean
        Dim respuesta As String = ""
        Dim codigos As String = ""
        Dim conn As NpgsqlConnection
        Try
            conn = New NpgsqlConnection(DAL.Dal_Acces.conexion())
            conn.Open()
            cmd = New NpgsqlCommand()
            cmd.Connection = conn
            ' Storing an empty sesion_id is what getAll reads as "not connected". This method only
            ' changes the stored value.
            cmd.CommandText = "UPDATE usuario SET sesion_id=@sesion where id_usuario=@id"
            cmd.CommandType = CommandType.Text
            cmd.Parameters.Add(New NpgsqlParameter("@sesion", ""))
            ' Unlike in GetUsuario, the CInt here sits inside the Try, so bad input yields the
            ' Error "1" reply.
            cmd.Parameters.Add(New NpgsqlParameter("@id", CInt(i)))
            cmd.ExecuteNonQuery()
            conn.Close()
            respuesta = "[{"
            respuesta = respuesta & """Error"":"""
            respuesta = respuesta & "0"","
            respuesta = respuesta & """Descripcion"": """
            respuesta = respuesta & "Usuario Desconectado Correctamente"
            respuesta = respuesta & """}]"
        Catch ex As Exception
            respuesta = "[{"
            respuesta = respuesta & """Error"":"""
            respuesta = respuesta & "1"","
            respuesta = respuesta & """Descripcion"": """
            respuesta = respuesta & "No fue Posible Desconectar el Usuario"
            respuesta = respuesta & """}]"
        End Try
        logOff = respuesta
    End Function
End Class
''' <summary>
''' Data carrier serialized to JSON for the page's script. The same properties hold HTML snippets
''' when filled by getAll and "True"/"False" text when filled by GetUsuario.
''' </summary>
Public Class Usuario

    Public Property Nombre() As String
        Get
            Return m_Nombre
        End Get
        Set(ByVal value As String)
            m_Nombre = value
        End Set
    End Property
    Private m_Nombre As String

    Public Property Apellido() As String
        Get
            Return m_Apellido
        End Get
        Set(ByVal value As String)
            m_Apellido = value
        End Set
    End Property
    Private m_Apellido As String

    Public Property Email() As String
        Get
            Return m_Email
        End Get
        Set(ByVal value As String)
            m_Email = value
        End Set
    End Property
    Private m_Email As String

    ''' <summary>
    ''' Holds either the "Habilitado" label markup or an empty string, or else "True"/"False",
    ''' depending on which method filled it.
    ''' </summary>
    Public Property Activo() As String
        Get
            Return m_Activo
        End Get
        Set(ByVal value As String)
            m_Activo = value
        End Set
    End Property
    Private m_Activo As String

    Public Property Admin() As String
        Get
            Return m_Admin
        End Get
        Set(ByVal value As String)
            m_Admin = value
        End Set
    End Property
    Private m_Admin As String

    ''' <summary>
    ''' Set only by getAll, where it holds the markup of an enabled or a disabled Desconectar
    ''' button.
    ''' </summary>
    Public Property Conectado() As String
        Get
            Return m_Conectado
        End Get
        Set(ByVal value As String)
            m_Conectado = value
        End Set
    End Property
    Private m_Conectado As String
    ''' <summary>
    ''' The id_usuario value as text. The listing's disconnect button and the id-based methods refer
    ''' to users by this value.
    ''' </summary>
    Public Property Identificador() As String
        Get
            Return m_Identificador
        End Get
        Set(ByVal value As String)
            m_Identificador = value
        End Set
    End Property
    Private m_Identificador As String

    Public Property Cajero() As String
        Get
            Return m_Cajero
        End Get
        Set(ByVal value As String)
            m_Cajero = value
        End Set
    End Property
    Private m_Cajero As String

End Class
