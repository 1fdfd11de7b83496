Partial Public Class frmM
    Inherits System.Windows.Forms.Form

    ' Кнопка процента: the typed number is taken as a percent of v1, so 200 + 10 % shows 20 and
    ' "=" then gives 220.
    Private Sub btnPercentC_Click(sender As Object, e As EventArgs) Handles btnPercentC.Click
        AdvPerc = v1 * Val(txtResult.Text) / 100
        txtResult.Text = AdvPerc
    End Sub
    ' The chosen row's expression goes back into the line; leaving a row selects none.
    Private Sub lvCalcString_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvCalcString.SelectedIndexChanged
        If lvCalcString.SelectedItems.Count > 0 Then txtResultString.Text = lvCalcString.SelectedItems(0).SubItems(1).Text
    End Sub
    ' Очистка списка выражений
    Private Sub btnCalcStringListErase_Click(sender As Object, e As EventArgs) Handles btnCalcStringListErase.Click
        lvCalcString.Items.Clear()
    End Sub
    ' All constants: the program's page of them, opened as the Help menu opens its pages.
    Private Sub mnuConstAllConst_Click(sender As Object, e As EventArgs) Handles mnuConstAllConst.Click
        System.Diagnostics.Process.Start("http://calcexcess.example/constants.html")
    End Sub
    ' The File menu's run item does what btnApply does on every tab.
    Private Sub mnuResult_Click(sender As Object, e As EventArgs) Handles mnuResult.Click
        btnApply.PerformClick()
    End Sub
    ' Only what the expression buttons type passes: digits, the point, the operators, brackets,
    ' " Mod " and Backspace.
    Private Sub txtResultString_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtResultString.KeyPress
        If InStr("0123456789.+-*/\^() Mod", e.KeyChar) = 0 And e.KeyChar <> vbBack Then e.Handled = True
    End Sub
    ' A comma, as constants and results in the Russian culture are written, becomes the point
    ' that Visual Basic reads; the length limit is the one numbersString keeps.
    Private Sub txtResultString_TextChanged(sender As Object, e As EventArgs) Handles txtResultString.TextChanged
        txtResultString.Text = txtResultString.Text.Replace(",", ".")
        txtResultString.MaxLength = nudStringCalcLimit
    End Sub
    ' The expression under the result goes back into the line.
    Private Sub lblResFormula_Click(sender As Object, e As EventArgs) Handles lblResFormula.Click
        txtResultString.Text = lblResFormula.Text
    End Sub
End Class
