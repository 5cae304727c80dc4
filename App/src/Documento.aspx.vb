' Serves an ASP.NET page whose web methods read companies, printers, document types, issuer data,
' products and clients from PostgreSQL through Npgsql, using the connection string in
' Dal_Acces.conexion. Most methods open their own connection, run one query, read the rows and
' close the connection before returning. Many build HTML option lists for select boxes, each
' starting with an empty placeholder option. Several wrap those lists or field values in a
' one-element JSON array assembled by string concatenation. Page load sends the request on to
' DocumentoFN.aspx when the session flag "cajero" is set.
Imports System.Web
Imports System.Web.Services
Imports Npgsql
Imports DAL

Public Class toExcel
    Inherits System.Web.UI.Page

    Protected Overrides Sub OnLoad(e As EventArgs)

    End Sub

    <WebMethod()>
    Public Shared Sub b(ByVal a As String)

    End Sub

End Class

Public Class Documento
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Calls the base OnLoad first so that the page's Load handlers still run, then checks the
    ''' session before any further work.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        Dim s As String = Nothing

        MyBase.OnLoad(e)

        ' Session values are Object, so VB converts this one to Boolean; a missing key is Nothing
        ' and converts to False, so no transfer happens, while a stored value that is not
        ' boolean-like throws InvalidCastException.
        If HttpContext.Current.Session("cajero") Then
            ' Server.Transfer ends processing of this page and runs DocumentoFN.aspx under the
            ' same URL and session.
            Server.Transfer("DocumentoFN.aspx")
        End If

        'if it's still null (indicating that the Session was null)
        If (s Is Nothing) Then
            s = "Here is some default text."

        End If

    End Sub

    ''' <summary>
    ''' Returns an already opened connection; the caller owns it and must close it.
    ''' </summary>
    Public Function openConeccion() As NpgsqlConnection
        Dim cn As NpgsqlConnection

        cn = New NpgsqlConnection(Dal_Acces.conexion)
        cn.Open()

        Return cn
    End Function

    ''' <summary>
    ''' CommandBehavior.CloseConnection ties the connection opened here to the returned reader, so
    ''' closing the reader also closes the connection; the caller must close it.
    ''' </summary>
    Public Function obtieneDatos(ByVal consulta As String) As NpgsqlDataReader

        Dim cn As NpgsqlConnection = openConeccion()

        Dim cmdLotes As NpgsqlCommand = New NpgsqlCommand(consulta, cn)
        Dim rdLotes As NpgsqlDataReader = cmdLotes.ExecuteReader(CommandBehavior.CloseConnection)

        Return rdLotes
    End Function

    ''' <summary>
    ''' Instance web method that writes option markup straight into the response instead of
    ''' returning a value.
    ''' </summary>
    <WebMethod()>
    Public Sub obtieneEmpresas()

        Dim s As String = ""
        s = HttpContext.Current.Session("prueba")


        Dim conn As NpgsqlConnection
        conn = New NpgsqlConnection(Dal_Acces.conexion)
        conn.Open()


        Dim cmdEmpresas As NpgsqlCommand = New NpgsqlCommand("SELECT empresas.id_empresa,empresas.rut,empresas.razon_social FROM public.usuario_por_empresa usr, public.empresas WHERE usr.id_empresa = empresas.id_empresa AND usr.id_usuario = @id_usuario", conn)
        ' CInt of a missing session value is 0, which is expected to match no rows and leave only
        ' the placeholder.
        cmdEmpresas.Parameters.AddWithValue("@id_usuario", CInt(HttpContext.Current.Session("id_usuario")))
        Dim rdEmpresas As NpgsqlDataReader = cmdEmpresas.ExecuteReader()

        ' The placeholder is both selected and disabled, so it shows first but cannot be chosen
        ' again once the user picks a company.
        s = "<option value='' selected='selected' disabled>- Selecciona empresa -</option>"

        While rdEmpresas.Read
            ' The option value is the company id and the visible text is its legal name.
            s += "<option value='" & rdEmpresas("id_empresa").ToString & "'>" & rdEmpresas("razon_social").ToString & "</option>"
        End While

        conn.Close()

        Response.Write(s)

    End Sub

    <WebMethod()>
    Public Sub obtieneImpresoras()

        Dim s As String = ""
        s = HttpContext.Current.Session("prueba")

        Dim conn As NpgsqlConnection
        conn = New NpgsqlConnection(Dal_Acces.conexion)
        conn.Open()

        ' Each printer becomes an option whose value is its valor column and whose label is its
        ' nombre column.
        Dim cmdEmpresas As NpgsqlCommand = New NpgsqlCommand("SELECT nombre,valor FROM impresoras", conn)
        Dim rdEmpresas As NpgsqlDataReader = cmdEmpresas.ExecuteReader()

        ' Unlike the company list, this placeholder is not disabled, so choosing no printer stays
        ' possible.
        s = "<option value='' selected='selected'>- Selecciona Impresora -</option>"

        While rdEmpresas.Read
            s += "<option value='" & rdEmpresas("valor").ToString & "'>" & rdEmpresas("nombre").ToString & "</option>"
        End While

        conn.Close()

        Response.Write(s)

    End Sub
    ''' <summary>
    ''' Funcion que retorna datos correspondientes a tabla DTE. (ComboBox Doc a emitir en Documento.aspx)
    ''' </summary>
    ''' <returns>*strings de los codigos del dte separados por ';', ej: 33,34,61,56,52 ...  </returns>
    ''' <remarks>regulariza Tipos de Documentos emitidos por la empresa.
    ''' </remarks>
    <WebMethod()>
    Public Shared Function getDte(id As String) As String
        Dim s As String = ""

        Dim result As String = ""
        ' The reply has the shape [{"dte":"<options>"}]; the option markup uses single-quoted
        ' attributes so it can sit inside the double-quoted JSON string.
        result = "[{"

        Dim conn As NpgsqlConnection
        conn = New NpgsqlConnection(Dal_Acces.conexion)

        Dim cmd As NpgsqlCommand = New NpgsqlCommand("SELECT Documento.codigo,Documento.descripcion FROM public.documentos_por_empresa, public.documento, public.empresas WHERE documentos_por_empresa.id_documento = documento.id_documento AND empresas.id_empresa = documentos_por_empresa.id_empresa AND empresas.id_empresa = @id", conn)
        ' CInt throws for an empty or non-numeric id, so this method expects a company already
        ' chosen.
        cmd.Parameters.AddWithValue("@id", CInt(id))
        conn.Open()
        Dim rd As NpgsqlDataReader = cmd.ExecuteReader()

        s = "<option value='' selected='selected' disabled>- Selecciona Documento a Emitir -</option>"

        While rd.Read

            ' The document code is both the value and the start of the label; code 33 with
            ' description X becomes value '33' and label "33 - X".
            s += "<option value='" & Trim(rd("codigo").ToString) & "'>" & Trim(rd("codigo").ToString) & " - " & Trim(rd("descripcion").ToString) & "</option>"

        End While

        conn.Close()

        'get dte json format: start
        result += """dte"":"""
        result += s
        result += """}]"

        Return (result)

    End Function


    ''' <summary>
    ''' Funcion que busca datos del emisor identificados por un Id Empresa.
    ''' </summary>
    ''' <returns>JSON Empresa{Rut,Giro,Acteco,Direccion} , JSON Direccion{Direccion - Comuna - Ciudad, ...n... , Direccion - Comuna - Ciudad} </returns>
    ''' <remarks>
    ''' </remarks>
    <WebMethod()>
    Public Shared Function getEmisor(id_empresa As String) As String


        Dim listEmisor As List(Of Empresa2)

        Dim cmd As NpgsqlCommand
        Dim rd As NpgsqlDataReader


        Dim cmd2 As NpgsqlCommand
        Dim rd2 As NpgsqlDataReader

        Dim nume As Integer = 0

        Dim s2 As String = ""
        Dim s4 As String = ""

        Dim rut As String = ""
        Dim giro As String = ""

        Dim result As String = ""  'String de Respuesta del WebMetthod
        result = "[{"


        'caso vacio
        If id_empresa = "" Then
            result += """Rut"":"""
            result += rut + ""","
            result += """Giro"": """
            result += giro + ""","
            result += """Acteco"":"""
            result += "<option value='' selected='selected' disabled>- Selecciona Acteco -</option>"","
            result += """Direccion"":"""
            result += "<option value='' selected='selected' disabled>- Selecciona dirección -</option>"
            result += """}]"


        Else

            Dim conn As NpgsqlConnection
            conn = New NpgsqlConnection(Dal_Acces.conexion)
            ' The string id is converted implicitly to Integer; non-numeric text throws here
            ' before any query runs.
            nume = id_empresa
            conn.Open()


            ' The id is inserted into the SQL as the text of the integer.
            cmd2 = New NpgsqlCommand("SELECT * FROM direccion where id_empresa=" & nume, conn)
            rd2 = cmd2.ExecuteReader()

            s2 = "<option value='' selected='selected' disabled>- Selecciona dirección -</option>"

            While rd2.Read
                ' The value joins the three parts with bare hyphens while the label uses " - ";
                ' direccion "Av 1", comuna "Centro", ciudad "Sur" gives value 'Av 1-Centro-Sur'
                ' and label "Av 1 - Centro - Sur".
                s2 += "<option value='" & Trim(rd2("direccion").ToString) & "-" + Trim(rd2("comuna").ToString) + "-" + Trim(rd2("ciudad").ToString) & "'>" & Trim(rd2("direccion").ToString) & " - " & Trim(rd2("comuna").ToString) & " - " & Trim(rd2("ciudad").ToString) & "</option>"
            End While

            ' Closing between queries releases the open reader, because a connection serves only
            ' one open reader at a time; the next query reopens the same connection.
            conn.Close()


            conn.Open()
            cmd = New NpgsqlCommand("SELECT * FROM acteco where id_empresa=" & nume.ToString, conn)
            rd = cmd.ExecuteReader()

            s4 = "<option value='' selected='selected' disabled>- Selecciona Acteco -</option>"


            While rd.Read

                s4 += "<option value='" & Trim(rd("codigo").ToString) & "'>" & Trim(rd("codigo").ToString) & " - " & Trim(rd("descripcion").ToString) & "</option>"

            End While

            conn.Close()


            Dim cmd3 As NpgsqlCommand
            Dim rd3 As NpgsqlDataReader


            conn.Open()
            cmd3 = New NpgsqlCommand("SELECT * FROM empresas where id_empresa=" & nume.ToString, conn)
            rd3 = cmd3.ExecuteReader()

            listEmisor = New List(Of Empresa2)

            ' If several company rows match, the last one read sets rut and giro; if none match,
            ' both stay empty.
            While rd3.Read
                rut = Trim(rd3("rut").ToString)
                giro = Trim(rd3("giro").ToString)

            End While

            conn.Close()


            ' Field order and key names match the empty case, so the client parses one shape
            ' either way.
            result += """Rut"":"""
            result += rut + ""","
            result += """Giro"": """
            result += giro + ""","
            result += """Acteco"":"""
            result += s4 + ""","
            result += """Direccion"":"""
            result += s2

            result += """}]"
        End If



        Return (result)

    End Function

    <WebMethod()>
    Public Shared Function AktualisiereSilo() As String
        ' Returns a constant reply with the same keys as getEmisor, without reading the database.
        Dim result As String = "[{ ""Rut"": ""guest01"", ""Giro"": ""29"", ""Acteco"": ""7"", ""Direccion"": ""7"" }]"

        Return (result)

    End Function

    <WebMethod()>
    Public Shared Function getProductosAutocomplete(codigo As String) As String()

        Dim result As String = ""
        Dim conn As NpgsqlConnection
        conn = New NpgsqlConnection(Dal_Acces.conexion)

        conn.Open()
        Dim cmd As NpgsqlCommand = New NpgsqlCommand("SELECT * FROM producto where descripcion ilike @codigo", conn)
        ' The term is wrapped in % wildcards and matched with ilike, so any case-insensitive
        ' substring matches; "tor" finds "Motor", and an empty term matches every product.
        cmd.Parameters.AddWithValue("@codigo", "%" & codigo & "%")
        Dim rd As NpgsqlDataReader = cmd.ExecuteReader()
        Dim List = New List(Of String)
        While rd.Read

            ' Only the trimmed description is returned, which is the key getProducto later matches
            ' exactly.
            List.Add(Trim(rd("descripcion").ToString))

        End While

        conn.Close()

        Return (List.ToArray())

    End Function

    ''' <summary>
    ''' Funcion que busca datos del producto identificados por una descripcion
    ''' </summary>
    ''' <param name="descripcion"></param>
    ''' <returns>List(Of Producto{Codigo,Precio,Descripcion})</returns>
    ''' <remarks>
    ''' </remarks>
    <WebMethod()>
    Public Shared Function getProducto(descripcion As String) As List(Of Producto)

        Dim result As String = ""
        Dim conn As NpgsqlConnection
        conn = New NpgsqlConnection(Dal_Acces.conexion)

        conn.Open()
        Dim cmd As NpgsqlCommand = New NpgsqlCommand("SELECT * FROM producto where descripcion = @descripcion", conn)
        ' Unlike the autocomplete search this is an exact match, and a Nothing description is sent
        ' as an empty string.
        cmd.Parameters.AddWithValue("@descripcion", If(descripcion, ""))
        Dim rd As NpgsqlDataReader = cmd.ExecuteReader()
        Dim List = New List(Of Producto)
        ' Any error while reading rows is swallowed, so the caller gets the products collected
        ' before the failure, possibly none.
        Try
            While rd.Read
                List.Add(New Producto With {
                     .Codigo = Trim(rd("codigo").ToString),
                     .Descripcion = Trim(rd("descripcion").ToString),
                     .Descripcion_adicional = Trim(rd("descripcion_adicional").ToString),
                     .Precio = If(rd("precio").ToString = "", "0", rd("precio").ToString),
                     .Definicion = rd("definicion").ToString
                                        })
            End While
        Catch ex As Exception

        End Try

        conn.Close()

        Return (List)

    End Function
    ''' <summary>
    ''' Funcion que busca datos del Cliente identificados por una variable identificador en conjunto con esPorRut verdadero o en caso contrario Rzn_Social.
    ''' </summary>
    ''' <returns>JSON cliente{Rut,Giro,Direccion,Ciudad,Comuna,Razon,Email}</returns>
    ''' <remarks>Se regulariza Ciudad maximo a 20 caracters 
    ''' </remarks>
    <WebMethod()>
    Public Shared Function getCliente(identificador As String, esPorRut As Boolean) As String

        Dim result As String = ""
        Dim conn As NpgsqlConnection

        Dim rd As NpgsqlDataReader
        Dim result2 As String = ""
        Dim s3 As String = ""

        Dim resultPrint As String = ""

        Dim cmd As NpgsqlCommand

        Dim sqlCliente As String = ""
        result2 = "[{"

        conn = New NpgsqlConnection(Dal_Acces.conexion)
        conn.Open()

        ' The Boolean is converted to the string "True" and upper-cased, so true searches by rut
        ' and false by legal name.
        If UCase(esPorRut) = "TRUE" Then
            sqlCliente = "SELECT * FROM receptor where rut ilike @identificador"
        Else
            sqlCliente = "SELECT * FROM receptor where razon_social ilike @identificador"
        End If

        cmd = New NpgsqlCommand(sqlCliente, conn)
        cmd.Parameters.AddWithValue("@identificador", "%" & identificador & "%")
        rd = cmd.ExecuteReader()


        ' Only the first returned row is used; a partial term such as "76" can match several
        ' clients and the query sets no order.
        If rd.Read Then
            result2 += """Rut"":"""
            result2 += Trim(rd("rut").ToString) + ""","
            result2 += """Giro"":"""
            ' Each field is cut with Left before trimming: giro to 39, direccion to 69, ciudad and
            ' comuna to 19 and razon_social to 99 characters, so a 25-character ciudad keeps its
            ' first 19.
            result2 += Trim(Left(rd("giro").ToString, 39)) + ""","
            result2 += """Direccion"":"""
            result2 += Trim(Left(rd("direccion").ToString, 69)) + ""","
            result2 += """Ciudad"":"""
            result2 += Trim(Left(rd("ciudad").ToString, 19)) + ""","

            result2 += """Comuna"":"""
            result2 += Trim(Left(rd("comuna").ToString, 19)) + ""","
            result2 += """Razon"":"""
            result2 += Trim(Left(rd("razon_social").ToString, 99)) + ""","
            result2 += """Nacionalidad"":"""
            result2 += Trim(rd("nacionalidad").ToString) + ""","
            result2 += """Email"":"""
            ' The Email value is left without its closing quote because the shared ending below
            ' adds it for both branches.
            result2 += Trim(rd("email").ToString)

        Else
            ' With no match the same keys are sent with empty values, so the client always gets a
            ' full object.
            result2 += """Rut"":"""",""Giro"":"""",""Direccion"":"""",""Ciudad"":"""",""Comuna"":"""",""Razon"":"""",""Nacionalidad"":"""",""Email"":"""
        End If

        conn.Close()

        result2 += """}]"

        Return (result2)

    End Function


    <WebMethod()>
    Public Shared Function getClienteAutocomplete(identificador As String, esPorRut As String) As String()

        Dim result As String = ""
        Dim conn As NpgsqlConnection
        Dim cmd4 As NpgsqlCommand

        Dim SQLCliente As String = ""
        Dim cola As String = ""
        conn = New NpgsqlConnection(Dal_Acces.conexion)

        conn.Open()

        If UCase(esPorRut) = "TRUE" Then
            SQLCliente = "SELECT * FROM receptor where rut ilike @identificador"
            cola = "rut"
        Else
            SQLCliente = "SELECT * FROM receptor where razon_social ilike @identificador"
            cola = "razon_social"
        End If

        cmd4 = New NpgsqlCommand(SQLCliente, conn)
        cmd4.Parameters.AddWithValue("@identificador", "%" & identificador & "%")
        Dim rd4 As NpgsqlDataReader = cmd4.ExecuteReader()
        Dim List = New List(Of String)
        While rd4.Read

            ' Returns the raw, untrimmed value of the searched column, either rut or razon_social,
            ' for each matching client.
            List.Add(rd4(cola.ToString).ToString)

        End While

        conn.Close()

        Return (List.ToArray())


    End Function

End Class
