''' <summary>
''' Text helpers shared by the pages: password encoding and the fixed-width fields of the text documents.
''' </summary>
Public Module Bll_metodo

    ''' <summary>
    ''' One-way encoding of a password (SHA-256, hexadecimal): the same text always gives the same value,
    ''' so a sign-in compares the stored value with the encoding of what was typed.
    ''' </summary>
    Public Function encriptar(ByVal texto As String) As String
        Dim hash As Byte() = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(If(texto, "")))
        Return BitConverter.ToString(hash).Replace("-", "").ToLowerInvariant()
    End Function

    ''' <summary>
    ''' A field of fixed width: the value cut to the width or padded with spaces to it (Nothing counts as "").
    ''' </summary>
    Public Function txt(ByVal valor As String, ByVal ancho As Integer) As String
        valor = If(valor, "")
        If valor.Length > ancho Then Return valor.Substring(0, ancho)
        Return valor.PadRight(ancho)
    End Function

    ''' <summary>
    ''' The given number of empty lines, each holding only the prefix.
    ''' </summary>
    Public Function generaLineaVacia(ByVal cantidad As Integer, ByVal prefijo As String) As String
        Dim lineas As String = ""
        For i As Integer = 1 To cantidad
            lineas &= prefijo & vbCrLf
        Next
        Return lineas
    End Function
End Module
