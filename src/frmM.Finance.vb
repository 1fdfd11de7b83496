Partial Public Class frmM
    Inherits System.Windows.Forms.Form

    '-----------------------------------Финансы-------------------------------------------------------------------------------------
    Private Sub TimerProcessFinance_Tick(sender As Object, e As EventArgs) Handles TimerProcessFinance.Tick
        cOptions.OptFinApply()
    End Sub

    ''' <summary>
    ''' Lets through digits, backspace and one decimal separator of the current culture (sep), the
    ''' one the conversion and the credit calculation read.
    ''' </summary>
    Private Sub FinanceNumber_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValValute.KeyPress, txtCreditSum.KeyPress, txtCreditPercent.KeyPress, txtCreditOneComm.KeyPress, txtCreditRegComm.KeyPress
        If Not Char.IsDigit(e.KeyChar) And (e.KeyChar <> sep Or InStr(sender.Text, sep) <> 0) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub FinanceNumber_TextChanged(sender As Object, e As EventArgs) Handles txtValValute.TextChanged, txtCreditSum.TextChanged, txtCreditPercent.TextChanged, txtCreditOneComm.TextChanged, txtCreditRegComm.TextChanged, txtCreditFirstPaid.TextChanged
        lblStatusBar.Text = "Ввод числа"
    End Sub

    ' Первоначальный взнос и досрочное погашение: поля, которые читает CreditCalc
    Private Sub cbCreditFirstPaid_CheckedChanged(sender As Object, e As EventArgs) Handles cbCreditFirstPaid.CheckedChanged
        txtCreditFirstPaid.Enabled = cbCreditFirstPaid.Checked
        cboxCreditFirstPaid.Enabled = cbCreditFirstPaid.Checked
    End Sub

    Private Sub cbCreditPrePay_CheckedChanged(sender As Object, e As EventArgs) Handles cbCreditPrePay.CheckedChanged
        txtCreditPrePay.Enabled = cbCreditPrePay.Checked
    End Sub

    ''' <summary>
    ''' Only the fixed payment (index 2) reads the monthly payment of txtCreditPrePay, so choosing
    ''' it ticks cbCreditPrePay, as the credit wizard does, and another type unticks it.
    ''' </summary>
    Private Sub cbCreditType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCreditType.SelectedIndexChanged
        cbCreditPrePay.Checked = (cbCreditType.SelectedIndex = 2)
    End Sub

    Private Sub llblCreditHelp_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblCreditHelp.LinkClicked
        frmCECreditMaster.ShowDialog()
    End Sub
End Class
