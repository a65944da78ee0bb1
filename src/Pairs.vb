''' <summary>
''' Three plain field-only classes each pair two strings; the first also carries a congruent flag.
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
