Partial Public Class ClassConverter
    Public Sub ListboxConv()
    End Sub
    Public Sub ComboBoxConv()
    End Sub
    Public Sub ResultConv()
    End Sub
End Class
