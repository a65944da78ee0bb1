Public Class ComplexPolyStr
    Public str As String

    Public Sub New(ByVal str As String)
        Me.str = str
    End Sub

    ' A term starts at a sign that follows anything but ^, *, /, ( or another sign.
    Public Function numberOfTerms() As Integer
        Return Regex.Split(str, "(?<=[^-+^*/(])(?=[-+])").Length
    End Function

    Public Function getExpr(ByVal i As Integer) As ExprStr
        Return New ExprStr(Regex.Split(str, "(?<=[^-+^*/(])(?=[-+])")(i))
    End Function

    ' The constants pi and e are not variables.
    Public Function hasVariableNoConst() As Boolean
        Return str.Replace("pi", "") Like "*[a-df-zA-Z]*"
    End Function
End Class
