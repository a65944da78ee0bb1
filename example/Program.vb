''' <summary>
''' Passes the second command-line argument to removeAbs with the first and third around it,
''' printing each step's full expression and comment.
''' </summary>
Module Program
    Class AbsOper
        Inherits AbsOperBase
    End Class

    Sub Main(ByVal args As String())
        Dim st = New AbsOper().removeAbs(New ComplexPolyStr(args(1)), args(0), args(2))
        If st.steps.Count = 0 Then Console.WriteLine("The absolute value bars stay.")
        For Each s In st.steps
            Console.WriteLine(st.startPoly + s.expr + st.endPoly)
            Console.WriteLine(s.comment)
        Next
    End Sub
End Module
