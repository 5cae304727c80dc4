' Maps the schema's coded values to .NET enums and back. For each of DTEType, IdDoc_IndServicio
' and Detalle_IndExe, a ToString function gives the code text and a FromString function parses it.
' Parsing collapses whitespace before matching and throws LtInvalidValueException for any text
' outside the listed codes. Formatting throws the same exception for an enum value that has no
' member.
Namespace SiiDte
    ''' <summary>
    ''' The enumerated types of the boleta schema, with the methods that turn each member into its code
    ''' text and back (the names the mapping attributes give).
    ''' </summary>
    Public Class Enumerations

#Region "DTEType"
        ''' <summary>
        ''' The members carry no explicit values, so _39 is 0 and _41 is 1. The code text, not the
        ''' numeric value, identifies the type, and CType(39, DTEType) names no member.
        ''' </summary>
        Public Enum DTEType
            _39
            _41
        End Enum

        Public Shared Function DTETypeToString(ByVal enumValue As DTEType) As String
            Select Case enumValue
                Case DTEType._39
                    Return "39"
                Case DTEType._41
                    Return "41"
            End Select
            ' This line is reached only for a value cast from an integer outside 0 and 1, for
            ' example CType(2, DTEType).
            Throw New LtInvalidValueException("Unknown enumeration value " & enumValue.ToString() & " for type DTEType")
        End Function

        Public Shared Function DTETypeFromString(ByVal enumValue As String) As DTEType
            ' The input is collapsed first, so text that differs from "39" or "41" only in
            ' whitespace the collapse removes still matches. Anything else falls through to the
            ' exception.
            Select Case WhitespaceUtils.Collapse(enumValue)
                Case "39"
                    Return DTEType._39
                Case "41"
                    Return DTEType._41
            End Select
            Throw New LtInvalidValueException("Value '" & enumValue & "' is not valid for the enumeration DTEType")
        End Function
#End Region

#Region "IdDoc_IndServicio"
        Public Enum IdDoc_IndServicio
            _1
            _2
            _3
            _4
        End Enum

        Public Shared Function IdDoc_IndServicioToString(ByVal enumValue As IdDoc_IndServicio) As String
            Select Case enumValue
                Case IdDoc_IndServicio._1
                    Return "1"
                Case IdDoc_IndServicio._2
                    Return "2"
                Case IdDoc_IndServicio._3
                    Return "3"
                Case IdDoc_IndServicio._4
                    Return "4"
            End Select
            Throw New LtInvalidValueException("Unknown enumeration value " & enumValue.ToString() & " for type IdDoc_IndServicio")
        End Function

        Public Shared Function IdDoc_IndServicioFromString(ByVal enumValue As String) As IdDoc_IndServicio
            Select Case WhitespaceUtils.Collapse(enumValue)
                Case "1"
                    Return IdDoc_IndServicio._1
                Case "2"
                    Return IdDoc_IndServicio._2
                Case "3"
                    Return IdDoc_IndServicio._3
                Case "4"
                    Return IdDoc_IndServicio._4
            End Select
            Throw New LtInvalidValueException("Value '" & enumValue & "' is not valid for the enumeration IdDoc_IndServicio")
        End Function
#End Region

#Region "Detalle_IndExe"
        ''' <summary>
        ''' _1 is this enum's zero value, and Detalle uses it as the reset value for IndExe.
        ''' </summary>
        Public Enum Detalle_IndExe
            _1
            _2
            _3
            _4
            _5
            _6
        End Enum

        Public Shared Function Detalle_IndExeToString(ByVal enumValue As Detalle_IndExe) As String
            Select Case enumValue
                Case Detalle_IndExe._1
                    Return "1"
                Case Detalle_IndExe._2
                    Return "2"
                Case Detalle_IndExe._3
                    Return "3"
                Case Detalle_IndExe._4
                    Return "4"
                Case Detalle_IndExe._5
                    Return "5"
                Case Detalle_IndExe._6
                    Return "6"
            End Select
            Throw New LtInvalidValueException("Unknown enumeration value " & enumValue.ToString() & " for type Detalle_IndExe")
        End Function

        ''' <summary>
        ''' Detalle's IndExe attribute refers to this function and to Detalle_IndExeToString by
        ''' their names as strings, which the compiler does not check against these declarations.
        ''' </summary>
        Public Shared Function Detalle_IndExeFromString(ByVal enumValue As String) As Detalle_IndExe
            Select Case WhitespaceUtils.Collapse(enumValue)
                Case "1"
                    Return Detalle_IndExe._1
                Case "2"
                    Return Detalle_IndExe._2
                Case "3"
                    Return Detalle_IndExe._3
                Case "4"
                    Return Detalle_IndExe._4
                Case "5"
                    Return Detalle_IndExe._5
                Case "6"
                    Return Detalle_IndExe._6
            End Select
            Throw New LtInvalidValueException("Value '" & enumValue & "' is not valid for the enumeration Detalle_IndExe")
        End Function
#End Region

    End Class
End Namespace
