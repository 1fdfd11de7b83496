Public Class ClassGeometry
    Public Sub ListboxGeo()
    End Sub
    Public Sub FormulaGeo()
    End Sub
    Public Sub Formula2Geo()
    End Sub
    Public Sub ResultGeo()
    End Sub
    Public Sub EraseGeo()
    End Sub
    Public Sub TimerProcessGeo()
    End Sub
    Public Sub lblPicture()
    End Sub
End Class
