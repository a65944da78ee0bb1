''' <summary>
''' Rewrites an absolute value that encloses a single constant term as one explained step, storing
''' the text before and after the bars so the step can be shown in its place.
''' </summary>
Public MustInherit Class AbsOperBase

    Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder

        Dim st As New StepHolder(Nothing)
        Dim simp As String, comment As String, tutorial As String
        ' A term with a variable, or more than one term, adds no step, and the empty holder is
        ' returned.
        If Not insideAbs.hasVariableNoConst AndAlso insideAbs.numberOfTerms = 1 Then
            Dim theExpr As New ExprStr(insideAbs.getExpr(0).str)
            st.startPoly = beforeabs
            st.endPoly = afterabs
            tutorial = "The_Real_Number_System.htm#Absolute_Value"
            simp = "+" + theExpr.absNoSign()
            comment = "The absolute value of #" + theExpr.str + "# is #" + simp + "#, so the absolute value symbols can be removed."
            ' The result goes bare only when nothing follows it and nothing or a plus precedes it;
            ' a leading minus, for example, keeps it in parentheses.
            If (beforeabs = "" Or beforeabs = "+") And afterabs = "" Then
                st.add(simp, comment, 1, insideAbs.str, tutorial, False, False, False)
            Else
                st.add("(" + simp + ")", comment, 1, insideAbs.str, tutorial, False, False, False)
            End If
            st.setTutorialLastStep(2, tutorial)
            st.setTutorialLastStep(3, tutorial)
        End If
        Return st
    End Function

End Class
