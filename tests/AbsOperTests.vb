''' <summary>
''' Checks that removeAbs drops bars around lone numbers and keeps them otherwise.
''' </summary>
Public Class AbsOperTests
    Class AbsOper
        Inherits AbsOperBase
    End Class

    <Fact>
    Sub removesBarsAroundNumber()
        Assert.Equal("+7/2", New AbsOper().removeAbs(New ComplexPolyStr("-7/2"), "+", "").steps(0).expr)
        Dim st = New AbsOper().removeAbs(New ComplexPolyStr("-5"), "3*", "")
        ' After the 3* prefix the expected result gains parentheses.
        Assert.Equal("(+5)", st.steps(0).expr)
        Assert.StartsWith("The absolute value of #-5# is", st.steps(0).comment)
    End Sub

    <Fact>
    Sub keepsBarsAroundVariableOrSeveralTerms()
        Assert.Empty(New AbsOper().removeAbs(New ComplexPolyStr("x"), "", "").steps)
        Assert.Empty(New AbsOper().removeAbs(New ComplexPolyStr("3-5"), "", "").steps)
        ' Both minus signs follow ^ or *, so this is one term, and pi is no variable.
        Assert.Single(New AbsOper().removeAbs(New ComplexPolyStr("2^-3*-pi"), "", "").steps)
    End Sub
End Class
