''' <summary>
''' Keeps a polynomial string split into signed terms, each returned as an ExprStr.
''' </summary>
Public Class ComplexPolyStr
    Public str As String
    Private terms As String()

    ''' <summary>Splits s into terms before each + or - that follows an operand.</summary>
    Public Sub New(ByVal s As String)
        str = s
        ' Zero-width split keeps each sign on its term: "3-4" gives "3" and "-4", while "-5" stays
        ' whole.
        terms = Text.RegularExpressions.Regex.Split(s, "(?<=[\w.)])(?=[+-])")
    End Sub

    Public Function numberOfTerms() As Integer
        Return terms.Length
    End Function

    Public Function getExpr(ByVal i As Integer) As ExprStr
        Return New ExprStr(terms(i))
    End Function

    Public Function hasVariableNoConst() As Boolean
        Return str.Any(AddressOf Char.IsLetter)
    End Function
End Class
