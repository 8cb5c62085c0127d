''' <summary>
''' Three field-only records: two sides with a congruence flag, and a name or id paired with a step
''' id.
''' </summary>
Public Class SidePairCong
    Public side1 As String
    Public side2 As String
    Public congruent As Boolean
End Class
Public Class SegStepPair
    Public name As String
    Public stepId As String
End Class
Public Class IdStepPair
    Public id As String
    Public stepId As String
End Class
