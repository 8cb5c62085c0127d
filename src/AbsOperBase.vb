Public MustInherit Class AbsOperBase

    ''' <summary>
    ''' If the insideAbs does not have a variable and holds a single term, simply remove the
    ''' absolute value symbols.
    ''' Add the step(s) to sh.
    ''' </summary>
    ''' <param name="insideAbs">The polynomial within the absolute value symbols</param>
    ''' <param name="beforeabs">Operator before the CurAns</param>
    ''' <param name="afterabs">Operator after the CurAns</param>
    ''' <returns>StepHolder that stores the step if it occurred.</returns>
    Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder
        Dim s, t As String
        Dim sh As StepHolder
        ' Returned with no step added when either condition below fails.
        sh = New StepHolder(Nothing)
        If insideAbs.hasVariableNoConst = False Then
            If insideAbs.numberOfTerms = 1 Then
                Dim term As ExprStr
                term = insideAbs.getExpr(0)
                sh.startPoly = beforeabs
                sh.endPoly = afterabs
                Dim link As String = "The_Real_Number_System.htm#Absolute_Value"
                ' Result always carries an explicit plus sign.
                s = "+" & term.absNoSign()
                t = "The absolute value of #" & term.str & "# is #" & s & "#, so the absolute value symbols can be removed."
                ' Bare value only when nothing follows and the preceding operator is empty or
                ' plus; otherwise parentheses keep the signed value grouped.
                If (beforeabs = "" Or beforeabs = "+") And afterabs = "" Then
                    sh.add(s, t, 1, insideAbs.str, link, False, False, False)
                Else
                    sh.add("(" & s & ")", t, 1, insideAbs.str, link, False, False, False)
                End If
                ' Tutorial slots 2 and 3 reuse the step's link.
                sh.setTutorialLastStep(2, link)
                sh.setTutorialLastStep(3, link)
            End If
        End If
        Return sh
    End Function
End Class
