' Serves page methods that insert, list, read, update, delete and upsert rows of the PostgreSQL
' receptor table, each opening its own Npgsql connection from DAL.Dal_Acces.conexion. The writing
' methods first call ValidarAcceso, which throws when the session value cajero is true, and OnLoad
' applies the same test to the page itself by transferring to Denegacion.aspx. Writers answer with
' a hand-built JSON array holding one object with Error "0" or "1" and a Descripcion text, while
' the readers return lists of ReceptorDte for the serializer. The rut column acts as the row key
' for lookup, update, delete and the receptor upsert, which picks UpdateReceptor or SetReceptor
' after checking whether that rut already exists.
Imports Npgsql
Imports System.Web.UI
Imports System.Web.Services
Imports System.Collections.Generic

Partial Class Clientes
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Runs the base load first, then tests the session; the session object is converted to
    ''' Boolean, so an absent cajero value counts as False and the page loads normally.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If (System.Web.HttpContext.Current.Session("cajero")) Then

            ' Server.Transfer hands the request to Denegacion.aspx on the server, so this page's
            ' own content is not rendered for that session.
            Server.Transfer("Denegacion.aspx")
        End If
    End Sub

    ''' <summary>
    ''' Page methods are Shared and run without a page instance, so OnLoad never guards them; this
    ''' repeats the cajero test and throws instead of transferring.
    ''' </summary>
    Private Shared Sub ValidarAcceso()
        If (System.Web.HttpContext.Current.Session("cajero")) Then
            Throw New System.UnauthorizedAccessException()
        End If
    End Sub


    <WebMethod(EnableSession:=True)>
    Public Shared Function SetReceptor(ByVal rut As String, ByVal razon As String, ByVal direccion As String, ByVal ciudad As String, ByVal comuna As String, ByVal giro As String, ByVal mail As String, ByVal nacionalidad As String) As String
        ' Called before the Try, so a denied caller receives the exception itself rather than the
        ' Error "1" envelope.
        ValidarAcceso()
        Dim resultado As String = ""
        Dim msg As String = ""


        Try
            ' The Using block disposes the connection even when the insert throws, so a failed
            ' call does not leave it open.
            Using con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
            con.Open()

            Dim cmd As New NpgsqlCommand()

            With cmd
                .Connection = con
                .CommandText = "INSERT INTO receptor(rut,giro,direccion,ciudad,comuna,razon_social,nacionalidad,email) values(@rut,@giro,@direccion,@ciudad,@comuna,@razon_social,@nacionalidad,@email)"
                .CommandType = CommandType.Text

                ' Parameters are matched by name, so the order of these Add calls need not follow
                ' the column list in the INSERT.
                .Parameters.Add(New NpgsqlParameter("@rut", rut))
                .Parameters.Add(New NpgsqlParameter("@giro", giro))
                .Parameters.Add(New NpgsqlParameter("@direccion", direccion))
                .Parameters.Add(New NpgsqlParameter("@ciudad", ciudad))
                .Parameters.Add(New NpgsqlParameter("@comuna", comuna))
                .Parameters.Add(New NpgsqlParameter("@razon_social", razon))
                .Parameters.Add(New NpgsqlParameter("@nacionalidad", nacionalidad))
                .Parameters.Add(New NpgsqlParameter("@email", mail))

                ' Any database error raised here skips the success text and jumps to the Catch
                ' below.
                .ExecuteNonQuery()
            End With

            con.Close()
            End Using

            ' Builds [{"Error":"0","Descripcion":"..."}] by hand; for rut 1-9 and razon Foo "SA"
            ' the text becomes Receptor: 1-9 - Foo \"SA\" Guardado Correctamente, the escaping of
            ' razon keeping the JSON string closed.
            resultado = "[{"
            resultado &= """Error"":"""
            resultado &= "0"","
            resultado &= """Descripcion"": """
            resultado &= "Receptor: " & rut & " - " & System.Web.HttpUtility.JavaScriptStringEncode(razon) & " Guardado Correctamente"
            resultado &= """}]"
        Catch ex As Exception
            ' The exception detail is discarded; the caller only sees Error "1" with a fixed
            ' message.
            resultado = "[{"
            resultado &= """Error"":"""
            resultado &= "1"","
            resultado &= """Descripcion"": """
            resultado &= "No fue Posible Guardar Los Datos"
            resultado &= """}]"
        End Try

        Return resultado
    End Function

    <WebMethod()>
    Public Shared Function GetReceptores() As List(Of ReceptorDte)

        Dim definicion As String = ""
        ' The connection opens outside the Try, so a failed open or query propagates to the caller
        ' instead of yielding an empty list.
        Dim con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        con.Open()
        Dim stmt As NpgsqlCommand = New NpgsqlCommand("SELECT * FROM receptor", con)
        Dim sdr As NpgsqlDataReader = stmt.ExecuteReader()

        Dim resultado As New List(Of ReceptorDte)
        Try

            ' A failure while reading is swallowed, so the returned list holds the rows read
            ' before the error.
            While sdr.Read()

                ' Direccion merges three columns, e.g. direccion "Av 1", comuna "Centro", ciudad
                ' "Talca" give "Av 1 - Centro - Talca"; Comuna, Ciudad, Giro, Nacionalidad and
                ' Email stay unset in this list, and DBNull columns become empty strings through
                ' ToString.
                resultado.Add(New ReceptorDte() With {
                                    .Id = Trim(sdr("id_receptor").ToString),
                                    .Rut = Trim(sdr("rut").ToString),
                                    .Razon = Trim(sdr("razon_social").ToString),
                                    .Direccion = Trim(sdr("direccion").ToString) & " - " & Trim(sdr("comuna").ToString) & " - " & Trim(sdr("ciudad").ToString)
                                    })
            End While


        Catch ex As Exception

        End Try
        con.Close()
        Return resultado
    End Function

    ''' <summary>
    ''' Returns the receptor rows whose rut equals identificador, empty when none matches, with each
    ''' column in its own property.
    ''' </summary>
    <WebMethod()>
    Public Shared Function GetReceptor(ByVal identificador As String) As List(Of ReceptorDte)

        Dim definicion As String = ""
        Dim con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        con.Open()
        Dim stmt As NpgsqlCommand = New NpgsqlCommand("SELECT * FROM receptor where rut=@rut", con)
        stmt.Parameters.Add(New NpgsqlParameter("@rut", identificador))
        Dim sdr As NpgsqlDataReader = stmt.ExecuteReader()

        Dim resultado As New List(Of ReceptorDte)
        Try

            While sdr.Read()

                resultado.Add(New ReceptorDte() With {
                                    .Id = Trim(sdr("id_receptor").ToString),
                                    .Rut = Trim(sdr("rut").ToString),
                                    .Razon = Trim(sdr("razon_social").ToString),
                                    .Direccion = Trim(sdr("direccion").ToString),
                                    .Comuna = Trim(sdr("comuna").ToString),
                                    .Ciudad = Trim(sdr("ciudad").ToString),
                                    .Giro = Trim(sdr("giro").ToString),
                                    .Nacionalidad = Trim(sdr("nacionalidad").ToString),
                                    .Email = Trim(sdr("email").ToString)
                                    })
            End While


        Catch ex As Exception

        End Try
        con.Close()
        Return resultado
    End Function

    ''' <summary>
    ''' Overwrites every column except rut on the row whose rut matches; when no row matches, zero
    ''' rows change and the success envelope is still returned.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Shared Function UpdateReceptor(ByVal rut As String, ByVal razon As String, ByVal direccion As String, ByVal ciudad As String, ByVal comuna As String, ByVal giro As String, ByVal mail As String, ByVal nacionalidad As String) As String
        ValidarAcceso()
        Dim resultado As String = ""
        Dim msg As String = ""
        Try
            Using con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
            con.Open()

            Dim cmd As New NpgsqlCommand()

            With cmd
                .Connection = con
                .CommandText = "UPDATE receptor SET giro=@giro,direccion=@direccion,ciudad=@ciudad,comuna=@comuna,razon_social=@razon_social,nacionalidad=@nacionalidad,email=@email where rut=@rut"
                .CommandType = CommandType.Text


                .Parameters.Add(New NpgsqlParameter("@giro", giro))
                .Parameters.Add(New NpgsqlParameter("@direccion", direccion))
                .Parameters.Add(New NpgsqlParameter("@ciudad", ciudad))
                .Parameters.Add(New NpgsqlParameter("@comuna", comuna))
                .Parameters.Add(New NpgsqlParameter("@razon_social", razon))
                .Parameters.Add(New NpgsqlParameter("@nacionalidad", nacionalidad))
                .Parameters.Add(New NpgsqlParameter("@email", mail))
                .Parameters.Add(New NpgsqlParameter("@rut", rut))

                .ExecuteNonQuery()
            End With

            con.Close()
            End Using

            resultado = "[{"
            resultado &= """Error"":"""
            resultado &= "0"","
            resultado &= """Descripcion"": """
            ' Same envelope as SetReceptor, with razon escaped for the JSON string and the verb
            ' changed to Actualizado.
            resultado &= "Receptor: " & rut & " - " & System.Web.HttpUtility.JavaScriptStringEncode(razon) & " Actualizado Correctamente"
            resultado &= """}]"
        Catch ex As Exception
            resultado = "[{"
            resultado &= """Error"":"""
            resultado &= "1"","
            resultado &= """Descripcion"": """
            resultado &= "No fue Posible Actualizar Los Datos"
            resultado &= """}]"
        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Deletes by rut; a rut with no row deletes nothing and still reports success.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Shared Function BajaReceptor(ByVal identificador As String) As String
        ValidarAcceso()

        Dim resultado As String = ""
        Dim msg As String = ""
        Try
            Using con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
            con.Open()
            Dim cmd As New NpgsqlCommand()

            With cmd
                .Connection = con
                .CommandText = "DELETE FROM receptor WHERE rut=@rut"
                .CommandType = CommandType.Text

                .Parameters.Add(New NpgsqlParameter("@rut", identificador))
                .ExecuteNonQuery()
            End With

            con.Close()
            End Using

            resultado = "[{"
            resultado &= """Error"":"""
            resultado &= "0"","
            resultado &= """Descripcion"": """
            resultado &= "Cliente: " & identificador & " -  Borrado Correctamente"
            resultado &= """}]"
        Catch ex As Exception
            resultado = "[{"
            resultado &= """Error"":"""
            resultado &= "1"","
            resultado &= """Descripcion"": """
            resultado &= "No fue Posible Borrar Los Datos"
            resultado &= """}]"
        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Upsert entry point: looks up the rut, then delegates to UpdateReceptor when a row exists or
    ''' SetReceptor otherwise, returning their JSON text unchanged.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Shared Function receptor(ByVal rut As String, ByVal razon As String, ByVal direccion As String, ByVal ciudad As String, ByVal comuna As String, ByVal giro As String, ByVal mail As String, ByVal nacionalidad As String) As String
        ValidarAcceso()

        Dim resultado As String = ""
        Dim con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        con.Open()
        Dim stmt As NpgsqlCommand = New NpgsqlCommand("SELECT * FROM receptor where rut=@rut", con)
        stmt.Parameters.Add(New NpgsqlParameter("@rut", rut))
        ' The reader and this connection stay open while the delegated method runs on a second
        ' connection of its own.
        Dim sdr As NpgsqlDataReader = stmt.ExecuteReader()

        Dim resultL As New List(Of ReceptorDte)
        Try
            ' Only whether a first row exists matters here; none of the row's values are read.
            If sdr.Read() Then
                resultado = UpdateReceptor(rut, razon, direccion, ciudad, comuna, giro, mail, nacionalidad)
            Else
                resultado = SetReceptor(rut, razon, direccion, ciudad, comuna, giro, mail, nacionalidad)
            End If
        Catch ex As Exception
            ' An exception from the lookup or the delegated call returns its bare message text,
            ' not the JSON envelope the other writers produce.
            resultado = ex.Message
        End Try
        con.Close()
        Return resultado
    End Function

End Class

''' <summary>
''' Data carrier serialized back to the browser by the readers; every value is trimmed text copied
''' from a receptor column, with Id taken from id_receptor.
''' </summary>
Public Class ReceptorDte

    Private m_Id As String

    Public Property Id() As String
        Get
            Return m_Id
        End Get
        Set(ByVal value As String)
            m_Id = value
        End Set
    End Property

    Private m_Rut As String

    Public Property Rut() As String
        Get
            Return m_Rut
        End Get
        Set(ByVal value As String)
            m_Rut = value
        End Set
    End Property

    Private m_Razon As String

    Public Property Razon() As String
        Get
            Return m_Razon
        End Get
        Set(ByVal value As String)
            m_Razon = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the combined "direccion - comuna - ciudad" text when filled by GetReceptores, but only
    ''' the street column when filled by GetReceptor.
    ''' </summary>
    Private m_Direccion As String

    Public Property Direccion() As String
        Get
            Return m_Direccion
        End Get
        Set(ByVal value As String)
            m_Direccion = value
        End Set
    End Property
    Private m_Giro As String

    Public Property Giro() As String
        Get
            Return m_Giro
        End Get
        Set(ByVal value As String)
            m_Giro = value
        End Set
    End Property

    Private m_Comuna As String

    Public Property Comuna() As String
        Get
            Return m_Comuna
        End Get
        Set(ByVal value As String)
            m_Comuna = value
        End Set
    End Property

    Private m_Ciudad As String

    Public Property Ciudad() As String
        Get
            Return m_Ciudad
        End Get
        Set(ByVal value As String)
            m_Ciudad = value
        End Set
    End Property

    Private m_Nacionalidad As String

    Public Property Nacionalidad() As String
        Get
            Return m_Nacionalidad
        End Get
        Set(ByVal value As String)
            m_Nacionalidad = value
        End Set
    End Property

    Private m_Email As String

    Public Property Email() As String
        Get
            Return m_Email
        End Get
        Set(ByVal value As String)
            m_Email = value
        End Set
    End Property
End Class
