''' <summary>
''' Wraps one term; absNoSign strips every leading plus and minus sign.
''' </summary>
Public Class ExprStr
    Public str As String

    Public Sub New(ByVal s As String)
        str = s
    End Sub

    Public Function absNoSign() As String
        Return str.TrimStart("+"c, "-"c)
    End Function
End Class
