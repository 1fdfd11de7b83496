Public Class ClassCalculator
    Public Sub ResultCalc()
    End Sub
    Public Sub CButton()
    End Sub
    Public Sub BackButton()
    End Sub
    Public Sub DotSign()
    End Sub
    Public Sub ChangeSign()
    End Sub
    Public Sub X2Button()
    End Sub
    Public Sub SqrButton()
    End Sub
End Class
