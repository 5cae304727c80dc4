''' <summary>
''' Holds a product's price, definition, code and descriptions as strings.
''' </summary>
Public Class Producto
    Public Property Precio() As String
    Public Property Definicion() As String
    Public Property Codigo As String
    Public Property Descripcion As String
    Public Property Descripcion_adicional As String
End Class
