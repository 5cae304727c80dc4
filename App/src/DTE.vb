''' <summary>
''' Declares Buscador, a set of private search filter fields whose constructor stores none of its
''' arguments, and DTE, which carries an Empresa string.
''' </summary>
Public Class Buscador
    Private grupo As String
    Private emisor As String
    Private dte As String
    Private estadoDte As String

    Private fechaDesde As String
    Private fechaHasta As String
    Private esEntreFechas As Boolean

    Private folioDesde As String
    Private folioHasta As String


    Public Sub New(ByVal g As String, ByVal e As String, ByVal d As String, ByVal est As String)

    End Sub
End Class

Public Class DTE
    Public Property Empresa As String
End Class
