''' <summary>
''' Collects solution steps as StepItem records: add appends one with its first tutorial link, and
''' setTutorialLastStep changes a link on the newest step.
''' </summary>
Public Class StepHolder
    Public startPoly As String
    Public endPoly As String
    Public steps As List(Of StepItem)

    Public Sub New(ByVal x As List(Of StepItem))
        ' A Nothing list becomes an empty one, so steps starts out usable.
        steps = If(x, New List(Of StepItem))
    End Sub

    Public Sub add(ByVal result As String, ByVal explanation As String, ByVal number As Integer, ByVal before As String, ByVal link As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        Dim s As New StepItem With {.result = result, .explanation = explanation, .number = number, .before = before, .flag1 = flag1, .flag2 = flag2, .flag3 = flag3}
        s.tutorial(1) = link
        steps.Add(s)
    End Sub

    Public Sub setTutorialLastStep(ByVal slot As Integer, ByVal link As String)
        ' Needs at least one step; on an empty list the index is -1 and this throws.
        steps(steps.Count - 1).tutorial(slot) = link
    End Sub
End Class

Public Class StepItem
    Public result, explanation, before As String
    Public number As Integer
    Public flag1, flag2, flag3 As Boolean
    ''' <summary>Tutorial links by slot, 1 to 3.</summary>
    Public tutorial(3) As String
End Class
