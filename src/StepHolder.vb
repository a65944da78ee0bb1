''' <summary>
''' Collects solve steps shown between start and end text; add appends a step, then sets that step's
''' tutorial.
''' </summary>
Public Class StepHolder
    Public startPoly As String
    Public endPoly As String
    Public steps As New List(Of SolveStep)

    Public Sub New(ByVal startPoly As String)
        Me.startPoly = startPoly
    End Sub

    Public Sub add(ByVal expr As String, ByVal comment As String, ByVal level As Integer, ByVal fromExpr As String, ByVal tutorial As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
        steps.Add(New SolveStep With {.expr = expr, .comment = comment})
        setTutorialLastStep(level, tutorial)
    End Sub

    Public Sub setTutorialLastStep(ByVal level As Integer, ByVal tutorial As String)
        ' Targets the last step, so it needs a non-empty list; level runs 0 to 3, as tutorials(3)
        ' has four slots.
        steps(steps.Count - 1).tutorials(level) = tutorial
    End Sub
End Class

Public Class SolveStep
    Public expr As String
    Public comment As String
    Public tutorials(3) As String
End Class
