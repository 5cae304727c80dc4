''' <summary>Products (Productos.aspx).</summary>
Public Class ProductosTests

    ''' <summary>
    ''' Looks a product up by Codigo in the getAll list and gives Nothing when no row matches, which
    ''' the test uses to show that a deleted product leaves the list.
    ''' </summary>
    Private Shared Function Fila(ByVal b As Navegador, ByVal codigo As String) As Object
        For Each p As Object In b.Metodo("Productos.aspx/getAll")
            If p("Codigo") = codigo Then Return p
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Un_usuario_crea_ve_actualiza_y_borra_un_producto()
        ' A fresh code each run, so Fila cannot find a product left by an earlier run.
        Dim mail As String, codigo As String = "P" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Using a As New Navegador()
            a.Ingresar(UsuariosTests.Admin())
            mail = a.NuevoUsuario()
        End Using
        Using b As New Navegador()
            b.Ingresar(mail)
            Assert.Equal("Producto: Libro Guardado Correctamente", b.Metodo("Productos.aspx/SetProducto",
                    New With {.definicion = "1", .nombre = "Libro", .codigo = codigo, .precio = "5000", .descripcion = "tapa dura"})(0)("Descripcion"))
            Dim p As Object = Fila(b, codigo)
            ' Definicion "1" is listed as the EXENTO label.
            Assert.Equal({"Libro", "5000", "tapa dura", "<span class='label label-success'>EXENTO</span>"}, {p("Nombre"), p("Precio"), p("Descripcion"), p("Definicion")})
            Dim id As String = p("Identificador")
            ' The update clears definicion, so GetProducto then shows " " and the list shows the
            ' AFECTO label.
            Assert.Equal("0", b.Metodo("Productos.aspx/UpdateProducto", New With {.identificador = CInt(id), .definicion = "",
                    .nombre = "Libro nuevo", .codigo = codigo, .precio = "6000", .descripcion = ""})(0)("Error"))
            p = b.Metodo("Productos.aspx/GetProducto", New With {.identificador = id})(0)
            Assert.Equal({"Libro nuevo", "6000", " "}, {p("Nombre"), p("Precio"), p("Definicion")})
            Assert.Equal("<span class='label label-primary'>AFECTO</span>", Fila(b, codigo)("Definicion"))
            Assert.Equal("Producto Borrado Correctamente", b.Metodo("Productos.aspx/BajaProducto", New With {.identificador = CInt(id)})(0)("Descripcion"))
            Assert.Null(Fila(b, codigo))
            ' GetProducto for the deleted id returns an empty list rather than failing.
            Assert.Empty(b.Metodo("Productos.aspx/GetProducto", New With {.identificador = id}))
        End Using
    End Sub
End Class
