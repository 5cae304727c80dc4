' Serves page methods that insert, list, read, update and delete rows of the PostgreSQL producto
' table through Npgsql, each with its own connection from DAL.Dal_Acces.conexion. Insert, update
' and delete first call ValidarAcceso, which throws for sessions whose cajero value is true, and
' OnLoad sends such sessions to Denegacion.aspx. Writers reply with a hand-built JSON array of one
' object carrying Error "0" or "1" and a Descripcion text, while readers return ProductoItem
' lists. Rows are keyed by the integer id_producto, and the definicion column holds a category
' code that getAll turns into an HTML label while GetProducto returns it raw.
Imports Npgsql
Imports System.Web.UI
Imports System.Web.Services
Imports System.Collections.Generic

Partial Class Productos
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' An absent cajero value converts to False, so only sessions where it is true are transferred
    ''' to Denegacion.aspx.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If (System.Web.HttpContext.Current.Session("cajero")) Then

            Server.Transfer("Denegacion.aspx")
        End If
    End Sub

    ''' <summary>
    ''' Shared page methods bypass OnLoad, so this repeats the cajero test and throws
    ''' UnauthorizedAccessException instead.
    ''' </summary>
    Private Shared Sub ValidarAcceso()
        If (System.Web.HttpContext.Current.Session("cajero")) Then
            Throw New System.UnauthorizedAccessException()
        End If
    End Sub


    <WebMethod(EnableSession:=True)>
    Public Shared Function SetProducto(ByVal definicion As String, ByVal nombre As String, ByVal codigo As String, ByVal precio As String, ByVal descripcion As String) As String

        Dim resultado As String = ""
        Dim msg As String = ""
        ' Runs before the Try, so denial surfaces as an exception rather than as the Error "1"
        ' envelope.
        ValidarAcceso()
        Try
            Using con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
            con.Open()
            Dim cmd As New NpgsqlCommand()

            With cmd
                .Connection = con
                .CommandText = "INSERT INTO producto(descripcion,codigo,descripcion_adicional,precio,definicion) values(@descripcion,@codigo,@descripcion_adicional,@precio,@definicion)"
                .CommandType = CommandType.Text

                ' nombre is stored in the descripcion column and descripcion in
                ' descripcion_adicional; precio is passed as the caller's string, and names, not
                ' Add order, bind the parameters.
                .Parameters.Add(New NpgsqlParameter("@definicion", definicion))
                .Parameters.Add(New NpgsqlParameter("@codigo", codigo))
                .Parameters.Add(New NpgsqlParameter("@precio", precio))
                .Parameters.Add(New NpgsqlParameter("@descripcion_adicional", descripcion))
                .Parameters.Add(New NpgsqlParameter("@descripcion", nombre))

                .ExecuteNonQuery()
            End With

            End Using

            resultado = "[{"
            resultado &= """Error"":"""
            resultado &= "0"","
            resultado &= """Descripcion"": """
            ' HtmlEncode runs first and JavaScriptStringEncode second: a nombre of <b> becomes
            ' &lt;b&gt;, then is escaped for the JSON string, so after parsing the client holds
            ' the HTML-encoded text.
            resultado &= "Producto: " & System.Web.HttpUtility.JavaScriptStringEncode(System.Web.HttpUtility.HtmlEncode(nombre)) & " Guardado Correctamente"
            resultado &= """}]"
        Catch ex As Exception
            ' The exception detail is discarded; callers only see Error "1" with a fixed message.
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
    Public Shared Function getAll() As List(Of ProductoItem)

        Dim definicion As String = ""
        ' Opened outside the Try, so a connection or query failure propagates instead of returning
        ' an empty list.
        Dim con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        con.Open()
        Dim stmt As NpgsqlCommand = New NpgsqlCommand("SELECT * FROM producto", con)
        Dim sdr As NpgsqlDataReader = stmt.ExecuteReader()

        Dim resultado As New List(Of ProductoItem)
        Try
            Dim pro_def As String
            While sdr.Read()
                ' Trimmed code selects the label: "" (including a DBNull column) gives AFECTO, "1"
                ' EXENTO, "2" NO FACTURABLE; definicion is reassigned on every row, so one row's
                ' label never carries into the next.
                pro_def = Trim(sdr("definicion").ToString)
                If pro_def = "" Then
                    definicion = "<span class='label label-primary'>AFECTO</span>"
                ElseIf pro_def = "1" Then
                    definicion = "<span class='label label-success'>EXENTO</span>"
                ElseIf pro_def = "2" Then
                    definicion = "<span class='label label-warning'>NO FACTURABLE</span>"
                Else
                    ' Any other code yields an empty label rather than an error.
                    definicion = ""
                End If


                ' Identificador is the only field not trimmed; errors while reading are swallowed,
                ' leaving the rows read so far.
                resultado.Add(New ProductoItem() With {
                                    .Codigo = Trim(sdr("codigo").ToString),
                                    .Nombre = Trim(sdr("descripcion").ToString),
                                    .Precio = Trim(sdr("precio").ToString),
                                    .Descripcion = Trim(sdr("descripcion_adicional").ToString),
                                    .Identificador = (sdr("id_producto").ToString),
                                    .Definicion = definicion
                                        })
            End While


        Catch ex As Exception

        End Try
        con.Close()
        Return resultado
    End Function

    <WebMethod()>
    Public Shared Function GetProducto(ByVal identificador As String) As List(Of ProductoItem)

        Dim definicion As String = ""
        ' CInt throws on an empty or non-numeric identificador before any connection is opened.
        Dim id_producto As Integer = CInt(identificador)
        Dim con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
        con.Open()
        Dim stmt As NpgsqlCommand = New NpgsqlCommand("SELECT * FROM producto where id_producto=@id_producto", con)
        stmt.Parameters.Add(New NpgsqlParameter("@id_producto", id_producto))
        Dim sdr As NpgsqlDataReader = stmt.ExecuteReader()

        Dim resultado As New List(Of ProductoItem)
        Try

            While sdr.Read()

                resultado.Add(New ProductoItem() With {
                                    .Codigo = Trim(sdr("codigo").ToString),
                                    .Nombre = Trim(sdr("descripcion").ToString),
                                    .Precio = Trim(sdr("precio").ToString),
                                    .Descripcion = Trim(sdr("descripcion_adicional").ToString),
                                    .Identificador = (sdr("id_producto").ToString),
                                    .Definicion = If((sdr("definicion").ToString) = "", " ", (sdr("definicion").ToString))
                                        })
            End While


        Catch ex As Exception

        End Try
        con.Close()
        Return resultado
    End Function


    ''' <summary>
    ''' Overwrites all editable columns on the row with this id_producto; an id with no row changes
    ''' nothing and still reports success.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Shared Function UpdateProducto(ByVal identificador As Integer, ByVal definicion As String, ByVal nombre As String, ByVal codigo As String, ByVal precio As String, ByVal descripcion As String) As String
        Dim resultado As String = ""
        Dim msg As String = ""
        ValidarAcceso()
        Try
            Using con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
            con.Open()
            Dim cmd As New NpgsqlCommand()

            With cmd
                .Connection = con
                .CommandText = "UPDATE producto SET descripcion=@descripcion,codigo=@codigo,descripcion_adicional=@descripcion_adicional,precio=@precio,definicion=@definicion where id_producto=@id_producto"
                .CommandType = CommandType.Text

                .Parameters.Add(New NpgsqlParameter("@definicion", definicion))
                .Parameters.Add(New NpgsqlParameter("@codigo", codigo))
                .Parameters.Add(New NpgsqlParameter("@precio", precio))
                .Parameters.Add(New NpgsqlParameter("@descripcion_adicional", descripcion))
                .Parameters.Add(New NpgsqlParameter("@descripcion", nombre))
                ' identificador arrives as Integer, so this parameter binds as an integer instead
                ' of text.
                .Parameters.Add(New NpgsqlParameter("@id_producto", identificador))

                .ExecuteNonQuery()
            End With

            End Using

            resultado = "[{"
            resultado &= """Error"":"""
            resultado &= "0"","
            resultado &= """Descripcion"": """
            ' Same double encoding of nombre as SetProducto, with the verb changed to Actualizado.
            resultado &= "Producto: " & System.Web.HttpUtility.JavaScriptStringEncode(System.Web.HttpUtility.HtmlEncode(nombre)) & " Actualizado Correctamente"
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
    ''' Deletes by id_producto; the success message does not name the product, and a missing id
    ''' still reports success.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Shared Function BajaProducto(ByVal identificador As Integer) As String

        Dim resultado As String = ""
        Dim msg As String = ""
        ValidarAcceso()
        Try
            Using con As New NpgsqlConnection(DAL.Dal_Acces.conexion)
            con.Open()
            Dim cmd As New NpgsqlCommand()

            With cmd
                .Connection = con
                .CommandText = "DELETE FROM producto WHERE id_producto=@id_producto"
                .CommandType = CommandType.Text

                .Parameters.Add(New NpgsqlParameter("@id_producto", identificador))
                .ExecuteNonQuery()
            End With

            End Using

            resultado = "[{"
            resultado &= """Error"":"""
            resultado &= "0"","
            resultado &= """Descripcion"": """
            resultado &= "Producto Borrado Correctamente"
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



End Class

''' <summary>
''' Carrier for product rows: Nombre holds the descripcion column and Descripcion holds
''' descripcion_adicional, while Definicion holds an HTML label from getAll or the raw code from
''' GetProducto.
''' </summary>
Public Class ProductoItem
    Private m_Nombre As String

    Public Property Nombre() As String
        Get
            Return m_Nombre
        End Get
        Set(ByVal value As String)
            m_Nombre = value
        End Set
    End Property

    Private m_Codigo As String

    Public Property Codigo() As String
        Get
            Return m_Codigo
        End Get
        Set(ByVal value As String)
            m_Codigo = value
        End Set
    End Property

    Private m_Precio As String

    Public Property Precio() As String
        Get
            Return m_Precio
        End Get
        Set(ByVal value As String)
            m_Precio = value
        End Set
    End Property

    Private m_Descripcion As String

    Public Property Descripcion() As String
        Get
            Return m_Descripcion
        End Get
        Set(ByVal value As String)
            m_Descripcion = value
        End Set
    End Property

    Private m_Definicion As String

    Public Property Definicion() As String
        Get
            Return m_Definicion
        End Get
        Set(ByVal value As String)
            m_Definicion = value
        End Set
    End Property

    Private m_Identificador As String

    Public Property Identificador() As String
        Get
            Return m_Identificador
        End Get
        Set(ByVal value As String)
            m_Identificador = value
        End Set
    End Property
End Class
