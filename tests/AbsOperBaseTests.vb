Imports finiteMathSolved06
Imports Xunit

''' <summary>
''' Checks removeAbs through an empty subclass: a single constant yields one step, and a variable or
''' two-term input yields none.
''' </summary>
Public Class AbsOperBaseTests
    Class AbsOper
        Inherits AbsOperBase
    End Class

    <Fact>
    Sub RemovesBarsAroundOneConstant()
        Dim s = New AbsOper().removeAbs(New ComplexPolyStr("-5"), "", "").steps.Single()
        Assert.Equal("+5", s.result)
        Assert.Equal("The absolute value of #-5# is #+5#, so the absolute value symbols can be removed.", s.explanation)
        ' Slots 1 to 3 must all hold the same link; slot 0 is skipped.
        Assert.All(s.tutorial.Skip(1), Sub(l) Assert.Equal("The_Real_Number_System.htm#Absolute_Value", l))
        ' With "-" as the operator before, the result is expected in parentheses.
        Assert.Equal("(+3)", New AbsOper().removeAbs(New ComplexPolyStr("+3"), "-", "").steps.Single().result)
    End Sub

    <Fact>
    Sub VariableOrTwoTermsLeaveNoStep()
        Assert.Empty(New AbsOper().removeAbs(New ComplexPolyStr("-2x"), "", "").steps)
        Assert.Empty(New AbsOper().removeAbs(New ComplexPolyStr("3-4"), "", "").steps)
    End Sub
End Class
