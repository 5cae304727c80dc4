' Declares an empty class with no members or state.
Imports System.Data.SqlClient
Public Class sesiones
End Class
