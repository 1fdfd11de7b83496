Partial Public Class frmM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any change of the value shows the number-entry status text.
    ''' </summary>
    Private Sub Value12_ValueChanged(sender As Object, e As EventArgs) Handles Value12.ValueChanged
        lblStatusBar.Text = "Ввод числа"
    End Sub
End Class
