''' <summary>
''' Dialog that gathers a loan's terms (currency, price, down payment, start date, term, early
''' repayment, payment scheme, interest, one-off and regular fees) and copies them into the matching
''' controls on frmM. The Checked and TextChanged handlers keep the dialog's own labels and paired
''' fields consistent while the user edits. Only OK_Button_Click writes to frmM; it fills the fields
''' first and then clicks frmM.btnApply so that form acts on the new values. Cancel closes the
''' dialog and leaves frmM untouched.
''' </summary>
Public Class frmCECreditMaster
    Public FirstPaidStatus As Byte

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'Если выбрана валюта рубли
        If rbRUR.Checked = True Then
            ' The three currency buttons map to indexes 0, 1 and 2 of frmM.cbCreditSumVal. If none
            ' is checked, that index keeps its previous value.
            frmM.cbCreditSumVal.SelectedIndex = 0
        End If

        'Если выбрана валюта доллары
        If rbUSD.Checked = True Then
            frmM.cbCreditSumVal.SelectedIndex = 1
        End If

        'Если выбрана валюта евро
        If rbEUR.Checked = True Then
            frmM.cbCreditSumVal.SelectedIndex = 2
        End If

        'Записываем стоимость покупки:
        If Val(txtCreditSum.Text) > 0 Then
            frmM.txtCreditSum.Text = txtCreditSum.Text
        End If

        'Записуем, сколько сразу внесены деньги:
        If txtCreditFirstPaidVal.Text <> "" Then
            frmM.cbCreditFirstPaid.Checked = True
            frmM.txtCreditFirstPaid.Enabled = True
            frmM.cboxCreditFirstPaid.Enabled = True
            frmM.cboxCreditFirstPaid.SelectedIndex = 1
            frmM.txtCreditFirstPaid.Text = txtCreditFirstPaidVal.Text
        End If

        'Записываем дату:
        frmM.dtpCreditDate.Value = dtpCreditDate.Value

        ' The term in months is years × 12 + months; for example, 2 years and 3 months gives 27.
        ' Only a term above one month is written, with the unit combo set to index 0, so 0 or 1
        ' month leaves frmM's term unchanged.
        Dim creditMonths As Integer = Convert.ToInt32(nudCreditYears.Value * 12 + nudCreditMonth.Value)
        If creditMonths > 1 Then
            frmM.nudCreditPeriod.Value = creditMonths
            frmM.cbCreditPeriodMY.SelectedIndex = 0
        End If

        'Если хотят досрочно погасить кредит
        If rbNoPrePay.Checked = True Then
            lblq7.Enabled = True
            pans7.Enabled = True
        Else
            lblq7.Enabled = False
            pans7.Enabled = False
            frmM.cbCreditType.SelectedIndex = 2
            frmM.cbCreditPrePay.Checked = True

            ' The prepay amount is copied only when Val reads it as positive. A blank or
            ' non-numeric entry leaves frmM's existing text.
            If Val(txtCreditPrePay.Text) > 0 Then
                frmM.txtCreditPrePay.Text = txtCreditPrePay.Text
            End If
        End If

        'Если выбирают платить каждый месяц одинокавую сумму
        If rbYesPrePay.Checked = True Then
            ' Early repayment disables question 7, so the fixed-payment type set above stays.
        ElseIf rbAnnuitent.Checked = True Then
            ' Checking rbNoPrePay here raises its CheckedChanged handler, which re-enables
            ' question 7.
            If rbNoPrePay.Checked = False Then
                rbNoPrePay.Checked = True
            End If

            ' Credit type indexes chosen by this method: 0 for annuity, 1 for the other scheme, 2
            ' for early repayment.
            frmM.cbCreditType.SelectedIndex = 0
        Else
            If rbYesPrePay.Checked = True Then
                rbYesPrePay.Checked = False
                rbNoPrePay.Checked = True
            End If

            frmM.cbCreditType.SelectedIndex = 1
        End If

        'Проценты по кредитру
        If Val(txtCreditPercent.Text) > 0 And Val(txtCreditPercent.Text) < 100 Then
            frmM.cbCreditPercentMY.SelectedIndex = 0
            frmM.txtCreditPercent.Text = txtCreditPercent.Text
        End If

        'Одноразовый сбор
        If Val(txtCreditOneComVal.Text) > 0 Then
            frmM.cbCreditOneComm.SelectedIndex = 1
            frmM.txtCreditOneComm.Text = txtCreditOneComVal.Text
        End If

        ' This test runs after the amount test. If both boxes somehow hold values, the percentage
        ' (index 0) overwrites the amount (index 1).
        If Val(txtCreditOneComPer.Text) > 0 And Val(txtCreditOneComPer.Text) < 100 Then
            frmM.cbCreditOneComm.SelectedIndex = 0
            frmM.txtCreditOneComm.Text = txtCreditOneComPer.Text
        End If

        'Регулярный сбор
        If Val(txtCreditRegComVal.Text) > 0 Then
            frmM.cbCreditRegComm.SelectedIndex = 1
            frmM.txtCreditRegComm.Text = txtCreditRegComVal.Text
        End If

        If Val(txtCreditRegComPer.Text) > 0 And Val(txtCreditRegComPer.Text) < 100 Then
            frmM.cbCreditRegComm.SelectedIndex = 0
            frmM.txtCreditRegComm.Text = txtCreditRegComPer.Text
        End If

        ' This runs only after every field above has been set, so the click handler on frmM sees
        ' the complete set of values.
        frmM.btnApply.PerformClick()

        'Закрываем форму и отправляем сигнал
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing is copied to frmM on cancel.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        'Закрываем форму и отправляем сигнал
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Labels 1 to 3 take the bare currency sign, while 5 and 6 add "или" (or) because they come
    ''' before the percentage alternative of each fee.
    ''' </summary>
    Private Sub rbRUR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRUR.CheckedChanged
        lblCreditVal1.Text = "₽"
        lblCreditVal2.Text = "₽"
        lblCreditVal3.Text = "₽"
        lblCreditVal5.Text = "₽ или"
        lblCreditVal6.Text = "₽ или"
    End Sub

    Private Sub rbUSD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUSD.CheckedChanged
        lblCreditVal1.Text = "$"
        lblCreditVal2.Text = "$"
        lblCreditVal3.Text = "$"
        lblCreditVal5.Text = "$ или"
        lblCreditVal6.Text = "$ или"
    End Sub

    Private Sub rbEUR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEUR.CheckedChanged
        lblCreditVal1.Text = "€"
        lblCreditVal2.Text = "€"
        lblCreditVal3.Text = "€"
        lblCreditVal5.Text = "€ или"
        lblCreditVal6.Text = "€ или"
    End Sub

    Private Sub txtCreditOneComVal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCreditOneComVal.TextChanged
        ' Amount and percentage exclude each other. Only a box that holds text empties the other,
        ' so the other box's handler, raised by that, leaves the text being typed.
        If txtCreditOneComVal.Text <> "" Then
            txtCreditOneComPer.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' This is the mirror of the amount handler above: typing a percentage clears the one-off fee
    ''' amount.
    ''' </summary>
    Private Sub txtCreditOneComPer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCreditOneComPer.TextChanged
        If txtCreditOneComPer.Text <> "" Then
            txtCreditOneComVal.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The regular fee uses the same exclusion between amount and percentage as the one-off fee.
    ''' </summary>
    Private Sub txtCreditRegComVal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCreditRegComVal.TextChanged
        If txtCreditRegComVal.Text <> "" Then
            txtCreditRegComPer.Text = ""
        End If
    End Sub

    Private Sub txtCreditRegComPer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCreditRegComPer.TextChanged
        If txtCreditRegComPer.Text <> "" Then
            txtCreditRegComVal.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The word form follows Russian plural rules: 1 takes "год", 2 to 4 take "года" and 5 to 10
    ''' take "лет". Any other value, such as 0, keeps the label's last text.
    ''' </summary>
    Private Sub nudCreditYears_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCreditYears.ValueChanged
        'Если выбрали 1 год
        If Me.nudCreditYears.Value = 1 Then
            lblCreditYears.Text = "год"
        End If

        'Если выбрали 2, 3 и 4 года
        If Me.nudCreditYears.Value = 2 Or Me.nudCreditYears.Value = 3 Or Me.nudCreditYears.Value = 4 Then
            lblCreditYears.Text = "года"
        End If

        'Если выбрали 5 и более лет
        If Me.nudCreditYears.Value = 5 Or Me.nudCreditYears.Value = 6 Or Me.nudCreditYears.Value = 7 Or Me.nudCreditYears.Value = 8 Or Me.nudCreditYears.Value = 9 Or Me.nudCreditYears.Value = 10 Then
            lblCreditYears.Text = "лет"
        End If
    End Sub

    'Меняем отображение величины "месяц"
    Private Sub nudCreditMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCreditMonth.ValueChanged
        'Если выбрали 1 месяц
        If Me.nudCreditMonth.Value = 1 Then
            lblCreditMonth.Text = "месяц"
        End If

        'Если выбрали 2, 3 и 4 месяца
        If Me.nudCreditMonth.Value = 2 Or Me.nudCreditMonth.Value = 3 Or Me.nudCreditMonth.Value = 4 Then
            lblCreditMonth.Text = "месяца"
        End If

        'Если выбрали 5 и более месяцев
        If Me.nudCreditMonth.Value = 5 Or Me.nudCreditMonth.Value = 6 Or Me.nudCreditMonth.Value = 7 Or Me.nudCreditMonth.Value = 8 Or Me.nudCreditMonth.Value = 9 Or Me.nudCreditMonth.Value = 10 Or Me.nudCreditMonth.Value = 11 Then
            lblCreditMonth.Text = "месяцев"
        End If
    End Sub

    ''' <summary>
    ''' This handler runs whenever the button's Checked state changes, in either direction, and it
    ''' does not read Checked. Switching between the two prepay buttons therefore fires both
    ''' handlers.
    ''' </summary>
    Private Sub rbYesPrePay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbYesPrePay.CheckedChanged
        lblq7.Enabled = False
        pans7.Enabled = False
    End Sub

    Private Sub rbNoPrePay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoPrePay.CheckedChanged
        lblq7.Enabled = True
        pans7.Enabled = True
    End Sub

    Private Sub frmCECreditMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both duration spinners are passed in when the form loads, before the user can change
        ' them.
        TakeTypedNumbers(nudCreditYears, nudCreditMonth)

    End Sub
End Class
