''' <summary>Clients (Clientes.aspx), keyed by rut.</summary>
Public Class ClientesTests

    ''' <summary>
    ''' Builds the argument object for SetReceptor, UpdateReceptor and receptor: only rut and razon
    ''' vary, and every other field is fixed so the test can compare them after reading the client
    ''' back.
    ''' </summary>
    Private Shared Function Cliente(ByVal rut As String, ByVal razon As String) As Object
        Return New With {.rut = rut, .razon = razon, .direccion = "Calle 1", .ciudad = "Santiago", .comuna = "Ñuñoa",
                         .giro = "Comercio", .mail = "c@cliente.cl", .nacionalidad = "Chilena"}
    End Function

    ''' <summary>
    ''' Asks GetReceptores for the clients visible to b's session and keeps only each item's Rut.
    ''' </summary>
    Private Shared Function Ruts(ByVal b As Navegador) As List(Of String)
        Dim lista As New List(Of String)
        For Each c As Object In b.Metodo("Clientes.aspx/GetReceptores")
            lista.Add(c("Rut"))
        Next
        Return lista
    End Function

    <Fact>
    Public Sub Un_usuario_crea_ve_actualiza_y_borra_un_cliente()
        ' A seven-digit random number gives eight-digit ruts that differ between runs: with
        ' 1234567 the test uses 91234567-1 and 81234567-2.
        Dim mail As String, n As Integer = New Random().Next(1000000, 9999999)
        Dim rut As String = "9" & n & "-1", otro As String = "8" & n & "-2"
        ' An admin session creates a fresh user, and the second session logs in as that user.
        Using a As New Navegador()
            a.Ingresar(UsuariosTests.Admin())
            mail = a.NuevoUsuario()
        End Using
        Using b As New Navegador()
            b.Ingresar(mail)
            ' A successful save echoes the rut and company name in its description.
            Assert.Equal("Receptor: " & rut & " - Uno SpA Guardado Correctamente", b.Metodo("Clientes.aspx/SetReceptor", Cliente(rut, "Uno SpA"))(0)("Descripcion"))
            ' Saving the same rut twice fails with a generic message, so SetReceptor does not
            ' overwrite an existing client.
            Assert.Equal("No fue Posible Guardar Los Datos", b.Metodo("Clientes.aspx/SetReceptor", Cliente(rut, "Otra"))(0)("Descripcion"))
            Assert.Contains(rut, Ruts(b))
            Dim c As Object = b.Metodo("Clientes.aspx/GetReceptor", New With {.identificador = rut})(0)
            Assert.Equal({"Uno SpA", "Calle 1", "Ñuñoa", "Santiago", "Comercio", "c@cliente.cl", "Chilena"},
                         {c("Razon"), c("Direccion"), c("Comuna"), c("Ciudad"), c("Giro"), c("Email"), c("Nacionalidad")})
            ' UpdateReceptor reports success as Error "0" rather than as a description.
            Assert.Equal("0", b.Metodo("Clientes.aspx/UpdateReceptor", Cliente(rut, "Uno Ltda"))(0)("Error"))
            Assert.Equal("Uno Ltda", b.Metodo("Clientes.aspx/GetReceptor", New With {.identificador = rut})(0)("Razon"))
            ' The receptor method updates an existing rut and creates a missing one, and the two
            ' messages' endings tell the cases apart.
            Assert.EndsWith("Actualizado Correctamente", b.Metodo("Clientes.aspx/receptor", Cliente(rut, "Uno SA"))(0)("Descripcion"))
            Assert.EndsWith("Guardado Correctamente", b.Metodo("Clientes.aspx/receptor", Cliente(otro, "Dos SA"))(0)("Descripcion"))
            Assert.Equal("Uno SA", b.Metodo("Clientes.aspx/GetReceptor", New With {.identificador = rut})(0)("Razon"))
            Assert.Equal("Dos SA", b.Metodo("Clientes.aspx/GetReceptor", New With {.identificador = otro})(0)("Razon"))
            ' The removal results are not checked; the next two asserts confirm both removals.
            b.Metodo("Clientes.aspx/BajaReceptor", New With {.identificador = rut})
            b.Metodo("Clientes.aspx/BajaReceptor", New With {.identificador = otro})
            Assert.DoesNotContain(rut, Ruts(b))
            ' After removal GetReceptor returns an empty array rather than an item with blank
            ' fields.
            Assert.Empty(b.Metodo("Clientes.aspx/GetReceptor", New With {.identificador = otro}))
        End Using
    End Sub
End Class
