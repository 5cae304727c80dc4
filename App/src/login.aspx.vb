' Serves login, logout and current-user data to the client as static page methods. conectar
' matches mail and encrypted password against the usuario table, and allows one active session per
' user by comparing the stored sesion_id with the current session ID. On success it fills Session
' with the role flags and user data, and sets an identifier cookie. It then stores the session ID
' in the user's row. cerrar clears the session and the stored sesion_id, which lets a later login
' pass the check in conectar. usuario returns the name and email kept in Session. UsuarioLogin is
' the shape of each result returned to the client.
Imports DAL
Imports BLL
Imports System
Imports System.Web
Imports System.Web.Services
Imports System.Collections.Generic
Imports System.Web.Services.Protocols
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Data.SqlClient
Imports Npgsql
Imports System.Web.SessionState

Public Class login
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Dim _logado As Boolean
    Public CONEXION As SqlConnection


    Private accion, nc, sql, clave As String
    Private res As Integer

    Private nom, ap, am As String

    Private com As SqlCommand
    Private dr As SqlDataReader
    Private da As SqlDataAdapter
    Private cb As SqlCommandBuilder
    Private ds As DataSet

    Protected Overloads ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return Context.Profile
        End Get
    End Property
    Protected Overloads ReadOnly Property [ApplicationInstance]() As ASP.global_asax
        Get
            Return Context.ApplicationInstance
        End Get
    End Property

    <WebMethod()> _
    Public Shared Function conectar(ByVal usuario As String, ByVal password As String) As IList(Of UsuarioLogin)
        Dim mensaje As String = ""
        Dim registro As String = ""
        Dim passCali As String = ""
        Dim id As String = ""
        Dim token As String = ""
        Dim documento As String = ""
        Dim logado As Boolean = False
        Dim mCon As New NpgsqlConnection(Dal_Acces.conexion)
        Dim almacenes As New List(Of UsuarioLogin)
        Try
        mCon.Open()
        ' The password is encrypted before the query, so clave must hold the encrypted form of the
        ' password.
        passCali = Bll_metodo.encriptar(password)
        Dim command As New NpgsqlCommand("SELECT * FROM usuario where mail=@mail AND clave=@clave", mCon)
        command.Parameters.Add(New NpgsqlParameter("@mail", If(usuario, "")))
        command.Parameters.Add(New NpgsqlParameter("@clave", If(passCali, "")))
        Dim dr As NpgsqlDataReader = command.ExecuteReader()
        While dr.Read
            Try
                ' sesion_id holds the session ID of the last login; an empty value means no
                ' session is recorded.
                id = Trim(dr("sesion_id").ToString)
                ' An inactive user gets a message; if reading or converting the row throws, the
                ' catch treats the user as disabled as well.
                mensaje = If(CBool(dr("activo")) = True, "", "Su Usuario está deshabilitado")
                id = If(id <> "", id, "")
                registro = (dr("id_usuario").ToString)
                token = "Perfil.aspx"
                documento = "DocumentoFN.aspx"
            Catch ex As Exception
                mensaje = "Su Usuario está deshabilitado"
            End Try
            ' The login is accepted when the user is active and the stored session is empty or
            ' equals the current one. For example, a stored "abc" and a current "xyz" give "Su
            ' Sesion se encuentra activa en otro navegador".
            If (mensaje = "" And id = HttpContext.Current.Session.SessionID) Or (mensaje = "" And id = "") Then
                almacenes.Add(New UsuarioLogin With _
                          {
                          .Logado = True,
                          .Descripcion = CStr(dr("nombre")),
                          .Redireccion = token
                          })
                ' The cookie value joins the user id and the session ID, e.g. 42-<session id>.
                HttpContext.Current.Response.Cookies("FacturadorIdentificador").Value = dr("id_usuario") & "-" & HttpContext.Current.Session.SessionID
                HttpContext.Current.Session("super_admin") = dr("super_admin")
                HttpContext.Current.Session("admin") = dr("admin")
                HttpContext.Current.Session("cajero") = dr("cajero")

                HttpContext.Current.Session("usuario") = Trim(dr("nombre").ToString)
                HttpContext.Current.Session("email") = Trim(dr("mail").ToString)
                HttpContext.Current.Session("apellido") = Trim(dr("apellido_p").ToString)
                ' Traza reads this value to restrict company lookups to this user.
                HttpContext.Current.Session("id_usuario") = Trim(dr("id_usuario").ToString)

                logado = True
            Else
                almacenes.Add(New UsuarioLogin With _
                         {
                         .Logado = False,
                         .Descripcion = If(mensaje = "", "Su Sesion se encuentra activa en otro navegador", mensaje),
                         .Redireccion = ""
                         })
                ' A rejected login ends the current session, so no earlier role flags survive.
                HttpContext.Current.Server.ClearError()
                HttpContext.Current.Session.Abandon()
                HttpContext.Current.Session.RemoveAll()
                logado = False
            End If
        End While
        Finally
            mCon.Close()
        End Try

        ' Storing the session ID runs as a second step on the reopened connection, after the
        ' reader's loop has finished.
        If logado = True Then

            Try

                mCon.Open()
                Dim cmd As NpgsqlCommand = New NpgsqlCommand

                cmd.Connection = mCon

                ' The id is embedded only after Long.Parse, so only a number reaches the SQL text;
                ' a parse failure falls into the catch, which undoes the login.
                cmd.CommandText = "UPDATE usuario " & _
                                 "SET sesion_id=@sesion " & _
                                 "where id_usuario=" & Long.Parse(registro).ToString

                cmd.CommandType = CommandType.Text


                cmd.Parameters.Add( _
                    New NpgsqlParameter("@sesion", HttpContext.Current.Session.SessionID))

                cmd.ExecuteNonQuery()

            Catch ex As Exception
                ' On failure the result becomes a single failed entry, and the cookie and session
                ' are cleared.
                almacenes.Clear()
                almacenes.Add(New UsuarioLogin With {.Logado = False, .Descripcion = "No se pudo iniciar la sesión", .Redireccion = ""})
                HttpContext.Current.Response.Cookies("FacturadorIdentificador").Value = ""
                HttpContext.Current.Session.RemoveAll()
                HttpContext.Current.Session.Abandon()
            Finally
                mCon.Close()
            End Try
        End If


        ' When no row matches the mail and password, the list is returned empty.
        Return almacenes

    End Function


    <WebMethod()> _
    Public Shared Function cerrar() As String
        ' Split on "-" keeps the first part; the session id_usuario is stored without a suffix, so
        ' usuario(0) is the whole value.
        Dim usuario() As String = Split(Convert.ToString(HttpContext.Current.Session("id_usuario")), "-")
        HttpContext.Current.Server.ClearError()
        HttpContext.Current.Session.Abandon()
        HttpContext.Current.Session.RemoveAll()
        Dim direccion As String

        Dim mCon As New NpgsqlConnection(Dal_Acces.conexion)
        Try

            mCon.Open()
            Dim cmd As NpgsqlCommand = New NpgsqlCommand

            cmd.Connection = mCon
            ' Clearing sesion_id lets the next login from any browser pass the single-session
            ' check; errors here are ignored and logout still completes.
            cmd.CommandText = "UPDATE usuario " & _
                             "SET sesion_id=@sesion " & _
                             "where id_usuario=" & Long.Parse(usuario(0)).ToString

            cmd.CommandType = CommandType.Text
            cmd.Parameters.Add( _
                New NpgsqlParameter("@sesion", ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
        Finally
            mCon.Close()
        End Try

        HttpContext.Current.Response.Cookies("FacturadorIdentificador").Value = ""
        direccion = "login.aspx"

        Return direccion
    End Function

    <WebMethod()> _
    Public Shared Function usuario() As String
        ' Builds the JSON text by hand and escapes each value with JavaScriptStringEncode; missing
        ' session values become empty strings.
        Dim datos As String = "[{ ""usuario"": """ & HttpUtility.JavaScriptStringEncode(Convert.ToString(HttpContext.Current.Session("usuario")) & " " & Convert.ToString(HttpContext.Current.Session("apellido"))) & """,""email"": """ & HttpUtility.JavaScriptStringEncode(Convert.ToString(HttpContext.Current.Session("email"))) & """ }]"
        Return datos
    End Function

End Class

''' <summary>
''' Result entry serialized for the client: Logado is the outcome, Descripcion holds the user's name
''' or an error message, and Redireccion is Perfil.aspx on success or empty otherwise.
''' </summary>
Public Class UsuarioLogin
    Private m_Logado As Boolean
    Private m_Descripcion As String
    Private m_Redireccion As String
    Public Property Logado() As Boolean
        Get
            Return m_Logado
        End Get
        Set(ByVal value As Boolean)
            m_Logado = value
        End Set
    End Property
    Public Property Descripcion() As String
        Get
            Return m_Descripcion
        End Get
        Set(ByVal value As String)
            m_Descripcion = value
        End Set
    End Property
    Public Property Redireccion() As String
        Get
            Return m_Redireccion
        End Get
        Set(ByVal value As String)
            m_Redireccion = value
        End Set
    End Property
End Class
