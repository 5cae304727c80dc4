''' <summary>
''' Builds HTML option lists of the companies linked to the session user, read from PostgreSQL
''' through Npgsql, next to plain data classes for companies, products, economic activities and
''' addresses. Both list methods on Emisor open a connection, read the user id from the session, run
''' the same join of usuario_por_empresa and empresas, and append one encoded option per row after a
''' disabled placeholder. They differ only in the option value: one uses the rut with dashes turned
''' into dots, the other the id_empresa key. The connection is closed in a Finally block once the
''' query has started.
''' </summary>
Public Class Empresa2
    Public Property RutEmpresa As String
    Public Property Direccion As String
    Public Property Acteco As String
    Public Property Ciudad As String
    Public Property Comuna As String
    Public Property Giro As String
End Class

Partial Public Class Usuario

End Class
Public Class Emisor
    Dim id_empresa As String
    ''' <summary>
    ''' Id reads and writes the id_empresa field directly.
    ''' </summary>
    Public Property Id() As String
        Get
            Return id_empresa
        End Get
        Set(ByVal value As String)
            id_empresa = value
        End Set
    End Property
    Dim rut As String
    Dim nombre As String
    Dim giro As String
    Dim esGdeExpres As Boolean
    Dim esProduccion As Boolean
    Dim area As String
    Dim claveArea As String

    Dim actecos As IList(Of Acteco)
    Dim direcciones As IList(Of Direccion)
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The id argument is not kept, so Id stays Nothing until it is set.
    ''' </summary>
    Public Sub New(ByVal id As String)

    End Sub

    Public Function comboBuscador() As String
        Dim res As String = ""
        Dim cn As Npgsql.NpgsqlConnection
        Dim cmd As Npgsql.NpgsqlCommand
        Dim dr As Npgsql.NpgsqlDataReader
        cn = New Npgsql.NpgsqlConnection(DAL.Dal_Acces.conexion())
        ' Open sits outside the Try, so if opening fails the Finally block does not run.
        cn.Open()
        Try
        ' A session value such as "12-abc" splits to "12", which becomes 12 for the query; a
        ' missing value gives "" and CLng then throws, though Finally still closes the connection.
        Dim usrSO() As String = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")
        cmd = New Npgsql.NpgsqlCommand("SELECT empresas.id_empresa,empresas.rut,empresas.razon_social FROM public.usuario_por_empresa usr, public.empresas WHERE usr.id_empresa = empresas.id_empresa AND usr.id_usuario = @idUsuario", cn)
        cmd.Parameters.AddWithValue("idUsuario", CLng(usrSO(0)))
        dr = cmd.ExecuteReader
        ' The placeholder comes first and is selected and disabled, so no company is chosen until
        ' the user picks one.
        res = "<option value='' selected='selected' disabled>Empresa</option>"
        Do While dr.Read
            ' A rut such as "12345678-9" becomes the value "12345678.9", while the visible text
            ' keeps the dash and adds the company name; both are HTML-encoded.
            res &= "<option value='" & System.Web.HttpUtility.HtmlEncode(dr("rut").ToString().Replace("-", ".")) & "'>" & System.Web.HttpUtility.HtmlEncode(dr("rut").ToString() & " - " & dr("razon_social").ToString) & "</option>"
        Loop
        Finally
            cn.Close()
        End Try
        comboBuscador = res
    End Function
    ''' <summary>
    ''' The query and markup are the same as comboBuscador, but here the option value is id_empresa,
    ''' for callers that need the key instead of the rut.
    ''' </summary>
    Public Function comboBuscadorId() As String
        Dim res As String = ""
        Dim cn As Npgsql.NpgsqlConnection
        Dim cmd As Npgsql.NpgsqlCommand
        Dim dr As Npgsql.NpgsqlDataReader
        cn = New Npgsql.NpgsqlConnection(DAL.Dal_Acces.conexion())
        cn.Open()
        Try
        Dim usrSO() As String = Split(Convert.ToString(System.Web.HttpContext.Current.Session("id_usuario")), "-")
        cmd = New Npgsql.NpgsqlCommand("SELECT empresas.id_empresa,empresas.rut,empresas.razon_social FROM public.usuario_por_empresa usr, public.empresas WHERE usr.id_empresa = empresas.id_empresa AND usr.id_usuario = @idUsuario", cn)
        cmd.Parameters.AddWithValue("idUsuario", CLng(usrSO(0)))
        dr = cmd.ExecuteReader
        res = "<option value='' selected='selected' disabled>Empresa</option>"
        Do While dr.Read
            res &= "<option value='" & System.Web.HttpUtility.HtmlEncode(dr("id_empresa").ToString()) & "'>" & System.Web.HttpUtility.HtmlEncode(dr("rut").ToString() & " - " & dr("razon_social").ToString) & "</option>"
        Loop
        Finally
            cn.Close()
        End Try
        comboBuscadorId = res
    End Function
End Class

Public Class Acteco
    Dim id As String
    Dim codigo As String
    Dim descripcion As String
End Class

Public Class Direccion
    Dim id As String
    Dim direccion As String
    Dim comuna As String
    Dim ciudad As String
End Class
