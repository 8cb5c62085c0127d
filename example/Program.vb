Imports finiteMathSolved06

Module Program
    Class AbsOper
        Inherits AbsOperBase
    End Class

    ''' <summary>Args: the text inside the bars, the operator before, the operator after.</summary>
    Sub Main(ByVal args As String())
        For Each s In New AbsOper().removeAbs(New ComplexPolyStr(args(0)), args(1), args(2)).steps
            Console.WriteLine(s.result & " " & s.explanation)
        Next
    End Sub
End Module
