''' <summary>
''' The cashiers' document form, where Documento sends a cashier: Documento's form and look-ups, without
''' Documento's sending of cashiers here.
''' </summary>
Public Class DocumentoFN
    Inherits Documento

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
    End Sub
End Class
