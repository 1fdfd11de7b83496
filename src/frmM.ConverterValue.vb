Partial Public Class frmM
    Inherits System.Windows.Forms.Form

    Private Sub ValueConv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ValueConv.KeyPress
        ' Digits, backspace, one decimal point (typed as a point or a comma) and a minus only at the
        ' start of a number that has none.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> vbBack _
            And ((e.KeyChar <> "." And e.KeyChar <> ",") Or InStr(ValueConv.Text, ".") <> 0) _
            And (e.KeyChar <> "-" Or ValueConv.SelectionStart <> 0 Or InStr(ValueConv.Text, "-") <> 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub ValueConv_TextChanged(sender As Object, e As EventArgs) Handles ValueConv.TextChanged
        ' A comma becomes a point, which Val reads. Setting Text puts the caret at the start, so it
        ' is put back where it was. Under Mono, writing "" back here would raise this event again
        ' without end, so only a comma is replaced.
        Dim i As Integer = ValueConv.SelectionStart
        If InStr(ValueConv.Text, ",") = 0 Then Exit Sub
        ValueConv.Text = Replace(ValueConv.Text, ",", ".")
        ValueConv.SelectionStart = i
    End Sub
End Class
