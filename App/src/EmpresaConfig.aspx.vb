Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web
Imports System.Web.UI.WebControls.WebControl
Imports Npgsql

Partial Class EmpresaConfig
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Runs only for normal page requests. The shared web methods below are called without a page
    ''' instance, so this check does not cover them and each one repeats it through esSuperAdmin.
    ''' CBool of a missing session value gives False, so a session that never set the flag is
    ''' transferred away.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        If CBool(HttpContext.Current.Session("super_admin")) Then
            ''continua
        Else
            ' Server.Transfer hands the request to Denegacion.aspx on the server and ends this
            ' page's processing, so the browser keeps the EmpresaConfig.aspx address and nothing
            ' after this point runs for the request.
            Server.Transfer("Denegacion.aspx")
        End If
    End Sub
    ''' <summary>
    ''' Guard used at the start of every web method. AndAlso stops before the key is read when the
    ''' session is absent, so a call without session state returns False instead of throwing. A
    ''' stored value that CBool cannot convert would still throw.
    ''' </summary>
    Private Shared Function esSuperAdmin() As Boolean
        Return HttpContext.Current.Session IsNot Nothing AndAlso CBool(HttpContext.Current.Session("super_admin"))
    End Function
    ''' <summary>
    ''' Denial answer in the same [{Error, Descripcion}] shape as every other response, with Error
    ''' "1", so the client handles it through its normal error path.
    ''' </summary>
    Private Shared Function sinPermiso() As String
        Return "[{""Error"":""1"",""Descripcion"": ""Acceso denegado""}]"
    End Function
    ''' <summary>
    ''' Lists every company as a radio button for choosing which one to configure. The label is the
    ''' HtmlEncoded "rut - razon_social" followed by a badge chosen from the xdoc column.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function getEA() As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim htmlC As String = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        con.Open()
        ' There is no ORDER BY, so the radio buttons appear in whatever order PostgreSQL returns
        ' the rows.
        Dim cmd As New NpgsqlCommand("SELECT xdoc,rut,razon_social,id_empresa FROM empresas", con)
        ' The connection is opened and the reader obtained before the Try, so a connection or
        ' query failure propagates out of the method as an exception. Only failures while reading
        ' rows become the Error "1" response.
        Dim reader As NpgsqlDataReader = cmd.ExecuteReader
        Try
            htmlC &= "<em>Selecciona Empresa pra continuar configuración</em><br/>"
            While reader.Read
                htmlC &= "<p>"
                ' id and value both carry id_empresa. The badge depends on the text form of xdoc:
                ' false gives "False" and shows GDExpress, while true, or a NULL that ToString
                ' turns into "", shows Signature. HtmlEncode turns any double quote in rut or
                ' razon_social into &quot;, and the markup uses single-quoted attributes, so the
                ' fragment can sit inside the double-quoted JSON string built below.
                htmlC &= "<div class='radio'><label><input type='radio' name='empresa' id='" & reader("id_empresa").ToString & "' value='" & reader("id_empresa").ToString & "'><span class='cr'><i class='cr-icon fa fa-check fa-2x'></i></span>" & HttpUtility.HtmlEncode(Trim(reader("rut").ToString)) & " - " & HttpUtility.HtmlEncode(Trim(reader("razon_social").ToString)) & If(reader("xdoc").ToString = "False", " <span class='label label-primary'>GDExpress</span>", " <span class='label label-danger'>Signature</span>")
                htmlC &= "</label></div></p>"
            End While
            ' The fragment becomes the Descripcion string of a single-object array, giving
            ' [{"Error":"0","Descripcion":"<html>"}].
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= htmlC
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible obtener la información"
            jsonResult &= """}]"
        End Try
        ' Reached after both the success path and the caught-failure path, so the connection is
        ' closed either way once the query has run.
        con.Close()
        Return jsonResult
    End Function
    ''' <summary>
    ''' Lists the addresses of the company whose id arrives as text in i. CInt(i) runs before the
    ''' Try, so a non-numeric or empty i throws out of the method instead of returning Error "1".
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function getED(ByVal i As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim htmlD As String = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        con.Open()
        Dim cmd As New NpgsqlCommand("SELECT id_direccion,direccion,comuna,ciudad FROM direccion WHERE id_empresa =@id_empresa", con)
        cmd.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(i)))
        Dim reader As NpgsqlDataReader = cmd.ExecuteReader
        Try
            ' All rows share one paragraph that is closed after the loop. With no addresses, the
            ' caller still gets the heading and an empty paragraph.
            htmlD &= "<em>Direcciones de la empresa seleccionada</em><br/><br/><P>"
            While reader.Read
                ' Each address gets a trash link calling delEl(id_direccion, 2). Code 2 is the
                ' branch of delDau that deletes from direccion by id_direccion. Trim on the raw
                ' database value converts it to text for the script call.
                htmlD &= "<a title='Eliminar' onclick='delEl(" & Trim(reader("id_direccion")) & ",2)'><i class='fa fa-trash'></i></a>  " & reader("direccion").ToString & " - " & Trim(reader("comuna").ToString) & " - " & Trim(reader("ciudad").ToString) & "<br/>"
            End While
            htmlD &= "</P>"
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= htmlD
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible obtener la información"
            jsonResult &= """}]"

        End Try

        con.Close()
        Return jsonResult

    End Function
    ''' <summary>
    ''' Lists the acteco rows of company i with delete links. Opening the connection, CInt(i) and
    ''' the query all sit inside the Try, so any failure, including a non-numeric i, returns Error
    ''' "1" and the connection is closed in the catch.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function getEAc(ByVal i As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim htmlA As String = ""
        Dim conA = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        Try
            conA.Open()
            Dim cmdA As New NpgsqlCommand("SELECT acteco.id_acteco,acteco.codigo,acteco.descripcion FROM public.acteco WHERE acteco.id_empresa =@id_empresa", conA)
            cmdA.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(i)))
            Dim readerA As NpgsqlDataReader = cmdA.ExecuteReader
            htmlA &= "<em>Actecos de la empresa seleccionada</em><br/><br/><P>"
            While readerA.Read
                ' Code 1 in delEl selects the acteco branch of delDau, which deletes by id_acteco,
                ' the value emitted here.
                htmlA &= "<a  title='Eliminar' onclick='delEl(" & Trim(readerA("id_acteco")) & ",1)'><i class='fa fa-trash'></i></a>  " & readerA("codigo").ToString & " - " & Trim(readerA("descripcion").ToString) & "<br/>"
            End While
            htmlA &= "</P>"

            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= htmlA
            jsonResult &= """}]"
            ' Each exit closes the connection itself, here on success and in the catch on failure,
            ' since there is no close after the Try.
            conA.Close()
        Catch ex As Exception
            conA.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible obtener la información"
            jsonResult &= """}]"

        End Try
        Return jsonResult
    End Function
    ''' <summary>
    ''' Builds a read-only summary of company r: a header with razon_social, rut, giro, xdoc and
    ''' es_produccion, followed by sections for its acteco rows, its addresses and the documents
    ''' enabled for it. All four queries share one connection that is closed and reopened between
    ''' them. Closing ends the open reader, and Npgsql runs only one command per connection at a
    ''' time, so issuing the next command while a reader is still open would fail.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function getE(ByVal r As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim htmlB As String = ""
        Dim readerA As Npgsql.NpgsqlDataReader
        Dim readerB As Npgsql.NpgsqlDataReader
        Dim readerC As Npgsql.NpgsqlDataReader
        Dim readerD As Npgsql.NpgsqlDataReader

        Dim conD = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        conD.Open()
        ' CInt(r) and this first query run outside any Try, so a non-numeric r or a failing query
        ' throws out of the method. A missing company leaves the header empty while the later
        ' sections still print their headings.
        Dim cmdB As New NpgsqlCommand("SELECT * FROM empresas where id_empresa=@id_empresa", conD)
        cmdB.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(r)))
        readerB = cmdB.ExecuteReader
        Try
            ' Each section's catch is empty. A failure while reading keeps whatever was appended
            ' so far, skips the rest of that section and carries on with the next query.
            While readerB.Read
                htmlB = htmlB & "<h3>" & HttpUtility.HtmlEncode(readerB("razon_social").ToString) & "</h3>"
                htmlB &= "<p class='text-muted'>"
                htmlB = htmlB & "Rut: " & HttpUtility.HtmlEncode(Trim(readerB("rut").ToString)) & "<br/>"
                htmlB = htmlB & "Giro: " & HttpUtility.HtmlEncode(Trim(readerB("giro").ToString)) & "<br/>"
                ' xdoc and es_produccion are shown in their raw text form, for example True or
                ' False, without the badge mapping used in the company list.
                htmlB = htmlB & "Integración: " & Trim(readerB("xdoc").ToString) & "<br/>"
                htmlB = htmlB & "Ambiente: " & Trim(readerB("es_produccion").ToString) & "<br/>"
                htmlB &= "</p>"
            End While

        Catch ex As Exception
        End Try
        ' Closing here ends readerB before the acteco command runs on the same connection.
        conD.Close()
        conD.Open()
        Dim cmdA As New NpgsqlCommand("SELECT acteco.codigo,acteco.descripcion FROM public.acteco WHERE acteco.id_empresa =@id_empresa", conD)
        cmdA.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(r)))
        readerA = cmdA.ExecuteReader
        Try
            htmlB = htmlB & "<h4>Acteco</h4>"
            htmlB = htmlB & "<p class='text-muted'>"
            While readerA.Read
                htmlB = htmlB & Trim(readerA("codigo").ToString) & " - " & Trim(readerA("descripcion").ToString) & "<br/>"
            End While
            htmlB = htmlB & "</p>"
        Catch ex As Exception
        End Try
        conD.Close()
        conD.Open()
        Dim cmdC As New NpgsqlCommand("SELECT  direccion.direccion, direccion.ciudad,direccion.comuna FROM public.direccion WHERE direccion.id_empresa =@id_empresa", conD)
        cmdC.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(r)))
        readerC = cmdC.ExecuteReader
        Try
            htmlB = htmlB & "<h4>Dirección</h4>"
            htmlB = htmlB & "<p class='text-muted'>"
            While readerC.Read
                htmlB = htmlB & Trim(readerC("direccion").ToString) & " - " & Trim(readerC("comuna").ToString) & " - " & Trim(readerC("ciudad").ToString) & "<br/>"
            End While
            htmlB = htmlB & "</p>"
        Catch ex As Exception
        End Try
        conD.Close()
        conD.Open()
        ' Documents are reached through documentos_por_empresa, so only documents linked to this
        ' company appear, one line per link row.
        Dim cmdD As New NpgsqlCommand("SELECT documento.codigo, documento.descripcion FROM public.documento, public.documentos_por_empresa WHERE documentos_por_empresa.id_documento = documento.id_documento AND documentos_por_empresa.id_empresa =@id_empresa", conD)
        cmdD.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(r)))
        readerD = cmdD.ExecuteReader
        Try
            htmlB = htmlB & "<h4>Documentos Habilitados</h4>"
            htmlB = htmlB & "<p class='text-muted'>"
            While readerD.Read
                htmlB = htmlB & Trim(readerD("codigo").ToString) & " - " & Trim(readerD("descripcion").ToString) & "<br/>"
            End While
            htmlB = htmlB & "</p>"
        Catch ex As Exception
        End Try
        conD.Close()
        Try
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= htmlB
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible obtener la información"
            jsonResult &= """}]"
        End Try

        Return jsonResult
    End Function
    ''' <summary>
    ''' Returns the stored fields of company id as one flat JSON object for filling an edit form,
    ''' with keys Id, Razon, Rut, Giro, Xdoc, Prod, Area, Clave, Ruta, llave, Nro and Fecha. Each
    ''' text value goes through JavaScriptStringEncode, which escapes quotes, backslashes and
    ''' control characters so the value stays inside its JSON string.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function getEmp(ByVal id As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()

        Dim jsonResult = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        ' The opening "[{" is written first so that the closing step can tell whether anything
        ' followed it.
        jsonResult &= "[{"
        con.Open()
        Dim cmd As New NpgsqlCommand("SELECT * FROM empresas where id_empresa=@id_empresa", con)
        ' CInt(id) runs before the Try, so an unconvertible id throws out of the method.
        cmd.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(id)))
        Dim reader As NpgsqlDataReader = cmd.ExecuteReader
        Try
            While reader.Read
                jsonResult &= """Id"":"""
                jsonResult = jsonResult & reader("id_empresa").ToString & ""","
                jsonResult &= """Razon"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("razon_social").ToString)) & ""","
                jsonResult &= """Rut"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("rut").ToString)) & ""","
                jsonResult &= """Giro"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("giro").ToString)) & ""","
                jsonResult &= """Xdoc"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("xdoc").ToString)) & ""","
                jsonResult &= """Prod"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("es_produccion").ToString)) & ""","
                jsonResult &= """Area"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("area").ToString)) & ""","
                jsonResult &= """Clave"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("clave_area").ToString)) & ""","
                jsonResult &= """Ruta"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("ruta_aplicacion").ToString)) & ""","
                jsonResult &= """llave"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("llave_dte_box").ToString)) & ""","
                jsonResult &= """Nro"":"""
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("nro_resolucion").ToString)) & ""","
                jsonResult &= """Fecha"":"""
                ' The last field leaves its closing quote open. The closing step after the loop
                ' supplies that quote together with the "}]".
                jsonResult = jsonResult & HttpUtility.JavaScriptStringEncode(Trim(reader("fecha_resolucion").ToString)) & ""


            End While
        Catch ex As Exception
            ' The Descripcion here is the exception's own message. When the failure comes before
            ' any row is read, the result is [{"Error":"1","Descripcion":"<message>"}], with the
            ' final quote again coming from the closing step.
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= ex.Message

        End Try
        con.Close()
        ' Worked cases: with no matching row, jsonResult is still "[{", which becomes [{}]. A
        ' found row ending in "Fecha":"X becomes ..."Fecha":"X"}], the added quote closing the
        ' last value.
        jsonResult &= If(jsonResult = "[{", "}]", """}]")
        Return jsonResult
    End Function
    ''' <summary>
    ''' Saves a company keyed by its rut, updating the row when that rut already exists and
    ''' inserting a new one otherwise. The arguments bind as follows: r to rut, rzn to razon_social,
    ''' g to giro, s to xdoc, p to es_produccion, a to area, c to clave_area, ip to ruta_aplicacion,
    ''' ll to llave_dte_box, n to nro_resolucion and f to fecha_resolucion.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function sE(ByVal r As String, ByVal rzn As String, ByVal g As String, ByVal s As String, ByVal p As String, ByVal a As String, ByVal c As String,
                              ByVal ip As String, ByVal ll As String, ByVal n As String, ByVal f As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim existe As Boolean = False
        Dim strSQL = ""
        Dim jsonResult = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        Dim reader As NpgsqlDataReader
        ' Existence check: any returned row with this rut sets existe. Errors here are swallowed
        ' and leave existe False, so the method goes on to the insert path.
        Try
            con.Open()
            Dim cmd As New NpgsqlCommand("SELECT rut FROM empresas where rut=@rut", con)
            cmd.Parameters.Add(New NpgsqlParameter("@rut", r))
            reader = cmd.ExecuteReader
            While reader.Read()
                existe = True
            End While
            con.Close()
        Catch ex As Exception
        End Try
        Dim ultid As String = ""
        Try
            ' The UPDATE sets rut from the same @rut it filters on, so this method never changes a
            ' company's rut. Rows are matched by rut, not by id_empresa.
            strSQL = If(existe, "UPDATE empresas SET razon_social=@razon_social,rut=@rut,giro=@giro,xdoc=@xdoc,area=@area,clave_area=@clave_area,ruta_aplicacion=@ruta_aplicacion,llave_dte_box=@llave_dte_box,es_produccion=@es_produccion,nro_resolucion=@nro_resolucion,fecha_resolucion=@fecha_resolucion" & " where rut=@rut",
                "INSERT INTO empresas (id_empresa,razon_social,rut,giro,xdoc,area,clave_area,ruta_aplicacion,llave_dte_box,es_produccion,nro_resolucion,fecha_resolucion)" &
                    " values(@id_empresa,@razon_social,@rut,@giro,@xdoc,@area,@clave_area,@ruta_aplicacion,@llave_dte_box,@es_produccion,@nro_resolucion,@fecha_resolucion)")
            ' For a new company, the id is the current maximum plus one. max() over an empty table
            ' yields NULL, whose text form is "", so ultid becomes 1 and the first company gets id
            ' 2. With a maximum of 7 the new id is 8, and a maximum of zero or below is treated as
            ' 1.
            If Not existe Then
                con.Open()
                Dim consulta As New NpgsqlCommand("SELECT max(empresas.id_empresa) as id FROM public.empresas", con)
                reader = consulta.ExecuteReader
                While reader.Read
                    If reader(0).ToString <> "" Then
                        ' reader(0) > 0 is evaluated late-bound on the database value. The chosen
                        ' value is stored in the String ultid and converted back with CDbl when
                        ' the insert parameter is built.
                        ultid = If(reader(0) > 0, reader(0), 1)
                    Else
                        ultid = 1
                    End If
                End While
                con.Close()
            End If
            con.Open()
            Dim c_Sql As New NpgsqlCommand
            c_Sql.Connection = con
            c_Sql.CommandText = strSQL
            c_Sql.CommandType = CommandType.Text
            If Not existe Then
                ' @id_empresa is added only for the INSERT, the only statement that names it. The
                ' id is sent as a Double from CDbl(ultid) + 1.
                c_Sql.Parameters.Add(New NpgsqlParameter("@id_empresa", CDbl(ultid) + 1))
            End If
            c_Sql.Parameters.Add(New NpgsqlParameter("@razon_social", rzn))
            c_Sql.Parameters.Add(New NpgsqlParameter("@rut", r))
            c_Sql.Parameters.Add(New NpgsqlParameter("@giro", g))
            ' If(s, 0, 1) converts the string s to Boolean and picks 0 for true and 1 for false,
            ' and CBool turns that back into a Boolean, so xdoc is stored as the opposite of s.
            ' For example, s = "true" stores False, which the company list badges as GDExpress,
            ' and s = "false" stores True. A string that cannot be converted throws and yields
            ' Error "1".
            c_Sql.Parameters.Add(New NpgsqlParameter("@xdoc", CBool(If(s, 0, 1))))
            c_Sql.Parameters.Add(New NpgsqlParameter("@area", a))
            c_Sql.Parameters.Add(New NpgsqlParameter("@clave_area", c))
            c_Sql.Parameters.Add(New NpgsqlParameter("@ruta_aplicacion", ip))
            c_Sql.Parameters.Add(New NpgsqlParameter("@llave_dte_box", ll))
            ' p must convert to Boolean, for example "true" or "false". Anything else throws
            ' before the statement runs, and the caller gets Error "1".
            c_Sql.Parameters.Add(New NpgsqlParameter("@es_produccion", CBool(p)))
            c_Sql.Parameters.Add(New NpgsqlParameter("@nro_resolucion", n))
            c_Sql.Parameters.Add(New NpgsqlParameter("@fecha_resolucion", f))
            ' A single statement, committed on its own. The success message is the same for an
            ' update and an insert.
            c_Sql.ExecuteNonQuery()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "Empresa Guardada"
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible Guardar la empresa"
            jsonResult &= """}]"
        End Try
        con.Close()
        Return jsonResult
    End Function
    ''' <summary>
    ''' Builds the option list of all companies for a select element. An empty-valued placeholder
    ''' comes first and is selected, followed by one option per company whose value is id_empresa
    ''' and whose text is the HtmlEncoded "rut - razon_social".
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function eUsr() As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim htmlB As String = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        ' As in the company radio list, opening and querying happen before the Try, so only
        ' failures while reading produce Error "1".
        con.Open()
        Dim cmd As New NpgsqlCommand("SELECT rut,razon_social,id_empresa FROM empresas", con)
        Dim reader As NpgsqlDataReader = cmd.ExecuteReader
        Try
            htmlB &= "<option value='' selected='selected'>- Selecciona empresa -</option>"
            While reader.Read
                htmlB &= "<option value='" & reader("id_empresa").ToString & "'>" & HttpUtility.HtmlEncode(Trim(reader("rut").ToString)) & " - " & HttpUtility.HtmlEncode(Trim(reader("razon_social").ToString)) & "</option>"
            End While

            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= htmlB
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible obtener la información"
            jsonResult &= """}]"
        End Try

        con.Close()
        Return jsonResult
    End Function
    ''' <summary>
    ''' Builds the option list of all users, with value id_usuario and text "nombre apellido_p -
    ''' mail", after a selected empty placeholder. It selects every column but uses only these four.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function asigE() As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim htmlB As String = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        con.Open()
        Dim cmd As New NpgsqlCommand("SELECT * FROM usuario", con)
        Dim reader As NpgsqlDataReader = cmd.ExecuteReader
        Try
            htmlB &= "<option value='' selected='selected'>- Selecciona Usuario -</option>"
            While reader.Read
                htmlB &= "<option value='" & Trim(reader("id_usuario").ToString) & "' >" & Trim(reader("nombre").ToString) & " " & Trim(reader("apellido_p").ToString) & " - " & Trim(reader("mail").ToString) & "</option>"
            End While

            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= htmlB
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible obtener la información"
            jsonResult &= """}]"

        End Try
        con.Close()
        Return jsonResult

    End Function
    ''' <summary>
    ''' Inserts one address for company e: dir goes to direccion, com to comuna and ciu to ciudad.
    ''' The id is the maximum id_direccion plus one, so an empty table starts at 2. Everything,
    ''' including CInt(e), runs inside the Try, so any failure closes the connection and returns
    ''' Error "1".
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function sDir(ByVal e As String, ByVal dir As String, ByVal com As String, ByVal ciu As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim strSQL = ""
        Dim jsonResult = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        Dim reader As NpgsqlDataReader
        Dim ultid As String = ""
        Try
            con.Open()
            Dim cmd As New NpgsqlCommand("SELECT max(direccion.id_direccion) as id FROM public.direccion", con)
            reader = cmd.ExecuteReader
            While reader.Read
                If reader(0).ToString <> "" Then
                    ultid = If(reader(0) > 0, reader(0), 1)
                Else
                    ultid = 1
                End If
            End While
            ' The connection is closed and reopened so that the max() reader is finished before
            ' the insert command runs on the same connection.
            con.Close()
            strSQL = "INSERT INTO direccion(id_direccion, direccion, ciudad, comuna, id_empresa) values(@id_direccion,@direccion,@ciudad,@comuna,@id_empresa)"
            con.Open()
            Dim c_Sql As New NpgsqlCommand
            c_Sql.Connection = con
            c_Sql.CommandText = strSQL
            c_Sql.CommandType = CommandType.Text
            c_Sql.Parameters.Add(New NpgsqlParameter("@id_direccion", CDbl(ultid) + 1))
            c_Sql.Parameters.Add(New NpgsqlParameter("@direccion", dir))
            c_Sql.Parameters.Add(New NpgsqlParameter("@ciudad", ciu))
            c_Sql.Parameters.Add(New NpgsqlParameter("@comuna", com))
            c_Sql.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(e)))
            c_Sql.ExecuteNonQuery()
            con.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "Dirección Guardada"
            jsonResult &= """}]"
        Catch ex As Exception
            con.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible guardar la información"
            jsonResult &= """}]"
        End Try
        Return jsonResult
    End Function
    ''' <summary>
    ''' Inserts one acteco row for company e, with the argument dir filling codigo and com filling
    ''' descripcion. id_acteco is the current maximum plus one, or 2 on an empty table, computed the
    ''' same way as in sDir.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function guardaActeco(ByVal e As String, ByVal dir As String, ByVal com As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim strSQL = ""
        Dim jsonResult = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        Dim reader As NpgsqlDataReader

        Dim ultid As String = ""
        Try
            con.Open()
            Dim cmd As New NpgsqlCommand("SELECT max(acteco.id_acteco) as id FROM public.acteco", con)
            reader = cmd.ExecuteReader
            While reader.Read
                If reader(0).ToString <> "" Then
                    ultid = If(reader(0) > 0, reader(0), 1)
                Else
                    ultid = 1
                End If
            End While
            con.Close()
            strSQL = "INSERT INTO acteco(id_acteco, codigo, descripcion, id_empresa) VALUES (@id_acteco, @codigo, @descripcion, @id_empresa);"
            con.Open()
            Dim c_Sql As New NpgsqlCommand
            c_Sql.Connection = con
            c_Sql.CommandText = strSQL
            c_Sql.CommandType = CommandType.Text
            c_Sql.Parameters.Add(New NpgsqlParameter("@id_acteco", CDbl(ultid) + 1))
            c_Sql.Parameters.Add(New NpgsqlParameter("@codigo", dir))
            c_Sql.Parameters.Add(New NpgsqlParameter("@descripcion", com))
            c_Sql.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(e)))
            c_Sql.ExecuteNonQuery()
            con.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "Acteco Guardado"
            jsonResult &= """}]"
        Catch ex As Exception
            con.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible guardar la información"
            jsonResult &= """}]"
        End Try
        Return jsonResult
    End Function
    ''' <summary>
    ''' Shows, inside a primary panel, the users linked to company em through usuario_por_empresa.
    ''' Each row's trash link passes usuario_por_empresa.id with code 4, so delDau removes only the
    ''' link and leaves the user account in place.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function usuarioEmpresa(ByVal em As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim r_usr = ""
        Dim titulo = ""
        Dim jsonResult = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        ' The connection opens before the Try, but CInt(em) and the query run inside it. An empty
        ' or non-numeric em therefore lands in the catch, whose panel asks the user to select a
        ' company.
        con.Open()
        Try
            Dim cmd As New NpgsqlCommand("SELECT usuario_por_empresa.id, usuario.nombre, usuario.apellido_p, usuario.mail, usuario.activo, usuario.admin,usuario.sesion_id, usuario.cajero FROM public.usuario, public.usuario_por_empresa WHERE usuario_por_empresa.id_usuario = usuario.id_usuario AND usuario_por_empresa.id_empresa =@id_empresa", con)
            cmd.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(em)))
            Dim reader As NpgsqlDataReader = cmd.ExecuteReader
            titulo = "Usuarios Asignados a la empresa seleccionada"
            While reader.Read
                r_usr &= "<p><a title='Quitar permisos sobre la empresa' onclick='delEl(" & Trim(reader("id")) & ",4)'><i class='fa fa-trash'></i></a>  " & Trim(reader("nombre").ToString) & " " & Trim(reader("apellido_p").ToString) & " - " & Trim(reader("mail").ToString) & "</p>"
            End While
            ' With no linked users, the panel body shows a fixed notice instead of staying empty.
            r_usr = If(r_usr = "", "<p>Esta empresa no tiene usuarios asignados</p>", r_usr)
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "<div class='panel panel-primary'>"
            jsonResult &= "<div class='panel-heading'>" & titulo & "</div>"
            jsonResult &= "<div class='panel-body'>" & r_usr
            jsonResult &= "</div></div>"
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "<div class='panel panel-primary'>"
            jsonResult &= "<div class='panel-heading'>Usuarios Asignados a la empresa seleccionada</div>"
            jsonResult &= "<div class='panel-body'>Debes seleccionar una empresa"
            jsonResult &= "</div></div>"
            jsonResult &= """}]"
        End Try
        con.Close()
        Return jsonResult
    End Function
    ''' <summary>
    ''' Runs the same users-by-company query and builds the same markup as usuarioEmpresa. The only
    ''' difference in output is the panel-default class instead of panel-primary.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function dteEmpresa(ByVal em As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim r_usr = ""
        Dim titulo = ""
        Dim jsonResult = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        con.Open()
        Try
            Dim cmd As New NpgsqlCommand("SELECT usuario_por_empresa.id, usuario.nombre, usuario.apellido_p, usuario.mail, usuario.activo, usuario.admin,usuario.sesion_id, usuario.cajero FROM public.usuario, public.usuario_por_empresa WHERE usuario_por_empresa.id_usuario = usuario.id_usuario AND usuario_por_empresa.id_empresa =@id_empresa", con)
            cmd.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(em)))
            Dim reader As NpgsqlDataReader = cmd.ExecuteReader
            titulo = "Usuarios Asignados a la empresa seleccionada"
            While reader.Read
                r_usr &= "<p><a title='Quitar permisos sobre la empresa' onclick='delEl(" & Trim(reader("id")) & ",4)'><i class='fa fa-trash'></i></a>  " & Trim(reader("nombre").ToString) & " " & Trim(reader("apellido_p").ToString) & " - " & Trim(reader("mail").ToString) & "</p>"
            End While
            r_usr = If(r_usr = "", "<p>Esta empresa no tiene usuarios asignados</p>", r_usr)
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "<div class='panel panel-default'>"
            jsonResult &= "<div class='panel-heading'>" & titulo & "</div>"
            jsonResult &= "<div class='panel-body'>" & r_usr
            jsonResult &= "</div></div>"
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "<div class='panel panel-default'>"
            jsonResult &= "<div class='panel-heading'>Usuarios Asignados a la empresa seleccionada</div>"
            jsonResult &= "<div class='panel-body'>Debes seleccionar una empresa"
            jsonResult &= "</div></div>"
            jsonResult &= """}]"
        End Try
        con.Close()
        Return jsonResult
    End Function
    ''' <summary>
    ''' Links user idu to company ide by inserting a usuario_por_empresa row. Only id_usuario and
    ''' id_empresa are supplied, and the row's id, later used by the code 4 delete, is not set here.
    ''' Nothing here checks for an existing link, so a repeated call adds another row unless the
    ''' database refuses it.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function asignUsr(ByVal ide As String, ByVal idu As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim strSQL = ""
        Dim ultid As String = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        Try
            strSQL = "INSERT INTO usuario_por_empresa(id_usuario, id_empresa) VALUES (@idu, @ide)"
            con.Open()
            Dim c_Sql As New NpgsqlCommand
            c_Sql.Connection = con
            c_Sql.CommandText = strSQL
            c_Sql.CommandType = CommandType.Text
            ' Parameters are bound by name, so adding @ide before @idu does not affect the
            ' statement.
            c_Sql.Parameters.Add(New NpgsqlParameter("@ide", CInt(ide)))
            c_Sql.Parameters.Add(New NpgsqlParameter("@idu", CInt(idu)))
            c_Sql.ExecuteNonQuery()
            con.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "Usuario Asignado"
            jsonResult &= """}]"
        Catch ex As Exception
            con.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible Asignar el usuario"
            jsonResult &= """}]"
        End Try
        Return jsonResult
    End Function
    ''' <summary>
    ''' Deletes company id and everything this page attaches to it, in a fixed order: acteco,
    ''' direccion, documentos_por_empresa, usuario_por_empresa, and the empresas row last. The five
    ''' statements run separately without a transaction, so if one fails, the earlier ones stay
    ''' applied and the caller gets Error "1".
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function delEm(ByVal id As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim strSQL = ""
        Dim c_conn As NpgsqlConnection = Nothing
        Try
            c_conn = New NpgsqlConnection(DAL.Dal_Acces.conexion())
            Dim c_Sql As New NpgsqlCommand()
            ' One command and its single @id_empresa parameter are reused for all five statements,
            ' and only CommandText changes. CInt(id) is inside the Try, so a bad id returns Error
            ' "1" before anything is deleted.
            c_Sql.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(id)))
            c_conn.Open()
            c_Sql.Connection = c_conn
            c_Sql.CommandText = "DELETE FROM acteco WHERE id_empresa=@id_empresa"
            c_Sql.CommandType = CommandType.Text
            c_Sql.ExecuteNonQuery()
            c_conn.Close()

            c_conn.Open()
            c_Sql.Connection = c_conn
            c_Sql.CommandText = "DELETE FROM direccion WHERE id_empresa=@id_empresa"
            c_Sql.CommandType = CommandType.Text
            c_Sql.ExecuteNonQuery()
            c_conn.Close()

            c_conn.Open()
            c_Sql.Connection = c_conn
            c_Sql.CommandText = "DELETE FROM documentos_por_empresa WHERE id_empresa=@id_empresa"
            c_Sql.CommandType = CommandType.Text
            c_Sql.ExecuteNonQuery()
            c_conn.Close()

            c_conn.Open()
            c_Sql.Connection = c_conn
            c_Sql.CommandText = "DELETE FROM usuario_por_empresa WHERE id_empresa=@id_empresa"
            c_Sql.CommandType = CommandType.Text
            c_Sql.ExecuteNonQuery()
            c_conn.Close()

            c_conn.Open()
            c_Sql.Connection = c_conn
            c_Sql.CommandText = "DELETE FROM empresas WHERE id_empresa=@id_empresa"
            c_Sql.CommandType = CommandType.Text
            c_Sql.ExecuteNonQuery()
            c_conn.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "Borrado correcto, Empresa Seleccionada / direcciones / actecos / relacion de usuarios"
            jsonResult &= """}]"
        Catch ex As Exception
            ' c_conn is still Nothing only if creating the connection itself failed.
            If c_conn IsNot Nothing Then c_conn.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "No fue Posible Borrar Los Datos"
            jsonResult &= """}]"
        End Try
        Return jsonResult
    End Function
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function delDau(ByVal id_em As String, ByVal id_elem As String, ByVal act As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim razo = ""
        Dim c_conn As NpgsqlConnection = Nothing
        Try
            c_conn = New NpgsqlConnection(DAL.Dal_Acces.conexion())
            Dim c_Sql As New NpgsqlCommand()
            ' CInt(id_elem) is inside the Try, so an unconvertible id returns Error "1" with an
            ' empty item name.
            c_Sql.Parameters.Add(New NpgsqlParameter("@id_elem", CInt(id_elem)))
            ' An act outside "1" to "5" matches no case. Nothing is deleted, yet the method still
            ' reports "Borrado correcto, " with an empty razo.
            Select Case act
                Case "1"
                    c_conn.Open()
                    c_Sql.Connection = c_conn
                    c_Sql.CommandText = "DELETE FROM acteco WHERE id_acteco=@id_elem"
                    c_Sql.CommandType = CommandType.Text
                    c_Sql.ExecuteNonQuery()
                    c_conn.Close()
                    razo = "acteco"
                Case "2"
                    c_conn.Open()
                    c_Sql.Connection = c_conn
                    c_Sql.CommandText = "DELETE FROM direccion WHERE id_direccion=@id_elem"
                    c_Sql.CommandType = CommandType.Text
                    c_Sql.ExecuteNonQuery()
                    c_conn.Close()
                    razo = "direccion"
                Case "3"
                    c_conn.Open()
                    c_Sql.Connection = c_conn
                    c_Sql.CommandText = "DELETE FROM documentos_por_empresa WHERE id_documento_por_empresa=@id_elem"
                    c_Sql.CommandType = CommandType.Text
                    c_Sql.ExecuteNonQuery()
                    c_conn.Close()
                    razo = "La empresa ya no tiene Asignado este documento"
                Case "4"
                    c_conn.Open()
                    c_Sql.Connection = c_conn
                    c_Sql.CommandText = "DELETE FROM usuario_por_empresa WHERE id=@id_elem"
                    c_Sql.CommandType = CommandType.Text
                    c_Sql.ExecuteNonQuery()
                    c_conn.Close()
                    razo = "El Usuario ya no tiene permisos sobre la empresa"
                Case "5"
                    c_conn.Open()
                    c_Sql.Connection = c_conn
                    c_Sql.CommandText = "DELETE FROM usuario WHERE id_usuario=@id_elem"
                    c_Sql.CommandType = CommandType.Text
                    c_Sql.ExecuteNonQuery()
                    ' For a user, the usuario row is deleted first. Its historial rows are removed
                    ' only when id_em is not the literal text "undefined". The two deletes are
                    ' separate statements, so a failure in the second leaves the user already
                    ' removed.
                    c_conn.Close()
                    ''borra historial
                    If id_em <> "undefined" Then
                        c_conn.Open()
                        c_Sql.Connection = c_conn
                        c_Sql.CommandText = "DELETE FROM historial WHERE id_usuario=@id_elem"
                        c_Sql.CommandType = CommandType.Text
                        c_Sql.ExecuteNonQuery()
                        c_conn.Close()
                    End If

                    razo = "Usuario y su historial fueron eliminados"

            End Select

            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            ' razo is assigned only after a successful delete, so after a failure it stays empty
            ' and the error message ends without naming the item.
            jsonResult &= "Borrado correcto, " & razo
            jsonResult &= """}]"
        Catch ex As Exception
            If c_conn IsNot Nothing Then c_conn.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "No fue Posible Borrar " & razo
            jsonResult &= """}]"
        End Try
        Return jsonResult
    End Function
    ''' <summary>
    ''' Lists every user in a default panel with a delete link that passes id_usuario and code 5,
    ''' which makes delDau delete the user itself rather than a company link. With no users, the
    ''' panel shows a fixed notice. On failure, the Descripcion is plain text rather than a panel.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function usrAll() As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim r_usr = ""
        Dim titulo = ""
        Dim jsonResult = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        con.Open()
        Try
            Dim cmd As New NpgsqlCommand("SELECT usuario.nombre, usuario.apellido_p, usuario.mail, usuario.activo, usuario.admin,usuario.sesion_id, usuario.cajero, usuario.id_usuario FROM public.usuario ", con)
            Dim reader As NpgsqlDataReader = cmd.ExecuteReader
            titulo = "Usuarios Existentes en el Facturador"
            While reader.Read
                r_usr &= "<p><a title='Eliminar Usuario ' onclick='delEl(" & Trim(reader("id_usuario")) & ",5)'><i class='fa fa-trash'></i></a>  " & Trim(reader("nombre").ToString) & " " & Trim(reader("apellido_p").ToString) & " - " & Trim(reader("mail").ToString) & "</p>"
            End While
            r_usr = If(r_usr = "", "<p>No Existen usuarios en el Facturador</p>", r_usr)
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "<div class='panel panel-default'>"
            jsonResult &= "<div class='panel-heading'>" & titulo & "</div>"
            jsonResult &= "<div class='panel-body'>" & r_usr
            jsonResult &= "</div></div>"
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "Debes seleccionar una empresa"
            jsonResult &= """}]"
        End Try
        con.Close()
        Return jsonResult
    End Function
    ''' <summary>
    ''' Shows every documento as "codigo - descripcion" lines in a default panel, without delete
    ''' links. The empty-table notice uses the same text as the user list.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function usrDoc() As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim r_usr = ""
        Dim titulo = ""
        Dim jsonResult = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        con.Open()
        Try
            Dim cmd As New NpgsqlCommand("SELECT codigo,descripcion,id_documento FROM documento ", con)
            Dim reader As NpgsqlDataReader = cmd.ExecuteReader
            titulo = "Documentos Existentes en el Facturador"
            While reader.Read
                r_usr &= Trim(reader("codigo").ToString) & " - " & Trim(reader("descripcion").ToString) & "</p>"
            End While
            r_usr = If(r_usr = "", "<p>No Existen usuarios en el Facturador</p>", r_usr)
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "<div class='panel panel-default'>"
            jsonResult &= "<div class='panel-heading'>" & titulo & "</div>"
            jsonResult &= "<div class='panel-body'>" & r_usr
            jsonResult &= "</div></div>"
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "Debes seleccionar una empresa"
            jsonResult &= """}]"
        End Try
        con.Close()
        Return jsonResult
    End Function
    ''' <summary>
    ''' Builds the option list of all documents for a select element, with value id_documento and
    ''' text "codigo - descripcion", after an empty placeholder that starts selected.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function docEmp() As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim htmlB As String = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        con.Open()
        Dim cmd As New NpgsqlCommand("SELECT codigo,descripcion,id_documento FROM documento", con)
        Dim reader As NpgsqlDataReader = cmd.ExecuteReader
        Try
            htmlB &= "<option value='' selected='selected'>- Selecciona Documento -</option>"
            While reader.Read
                htmlB &= "<option value='" & reader("id_documento").ToString & "'>" & Trim(reader("codigo").ToString) & " - " & Trim(reader("descripcion").ToString) & "</option>"
            End While

            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= htmlB
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible obtener la información"
            jsonResult &= """}]"
        End Try

        con.Close()
        Return jsonResult
    End Function
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function asignDte(ByVal ide As String, ByVal idDte As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim jsonResult = ""
        Dim strSQL = ""
        Dim ultid As String = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        Try
            strSQL = "INSERT INTO documentos_por_empresa(id_documento,id_empresa) VALUES (@idu, @ide)"
            con.Open()
            Dim c_Sql As New NpgsqlCommand
            c_Sql.Connection = con
            c_Sql.CommandText = strSQL
            c_Sql.CommandType = CommandType.Text
            c_Sql.Parameters.Add(New NpgsqlParameter("@ide", CInt(ide)))
            c_Sql.Parameters.Add(New NpgsqlParameter("@idu", CInt(idDte)))
            c_Sql.ExecuteNonQuery()
            con.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "Documento Asignado"
            jsonResult &= """}]"
        Catch ex As Exception
            con.Close()
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "no fue posible Asignar el Documento"
            jsonResult &= """}]"
        End Try
        Return jsonResult
    End Function
    ''' <summary>
    ''' Lists the documents enabled for company em in a primary panel, each with a link passing
    ''' id_documento_por_empresa and code 3. That code makes delDau remove only the link row,
    ''' leaving the documento itself in place. CInt(em) runs inside the Try, so an empty or
    ''' non-numeric em produces the catch panel.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function docEmpre(ByVal em As String) As String
        If Not esSuperAdmin() Then Return sinPermiso()
        Dim r_usr = ""
        Dim titulo = ""
        Dim jsonResult = ""
        Dim con = New NpgsqlConnection(DAL.Dal_Acces.conexion())
        con.Open()
        Try
            Dim cmd As New NpgsqlCommand("SELECT documentos_por_empresa.id_documento_por_empresa, documento.codigo, documento.descripcion FROM public.documento, public.documentos_por_empresa WHERE documentos_por_empresa.id_documento = documento.id_documento AND documentos_por_empresa.id_empresa =@id_empresa", con)
            cmd.Parameters.Add(New NpgsqlParameter("@id_empresa", CInt(em)))
            Dim reader As NpgsqlDataReader = cmd.ExecuteReader
            titulo = "Documentos Asignados a la empresa seleccionada"
            While reader.Read
                r_usr &= "<p><a title='Quitar documento de la empresa' onclick='delEl(" & Trim(reader("id_documento_por_empresa")) & ",3)'><i class='fa fa-trash'></i></a>  " & Trim(reader("codigo").ToString) & " - " & Trim(reader("descripcion").ToString) & "</p>"
            End While
            r_usr = If(r_usr = "", "<p>Esta empresa no tiene usuarios asignados</p>", r_usr)
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "0"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "<div class='panel panel-primary'>"
            jsonResult &= "<div class='panel-heading'>" & titulo & "</div>"
            jsonResult &= "<div class='panel-body'>" & r_usr
            jsonResult &= "</div></div>"
            jsonResult &= """}]"
        Catch ex As Exception
            jsonResult &= "[{"
            jsonResult &= """Error"":"""
            jsonResult &= "1"","
            jsonResult &= """Descripcion"": """
            jsonResult &= "<div class='panel panel-primary'>"
            jsonResult &= "<div class='panel-heading'>Usuarios Asignados a la empresa seleccionada</div>"
            jsonResult &= "<div class='panel-body'>Debes seleccionar una empresa"
            jsonResult &= "</div></div>"
            jsonResult &= """}]"
        End Try
        con.Close()
        Return jsonResult
    End Function
End Class
