' Keeps the credit section of the main form consistent: one routine blanks the result controls,
' one puts each credit option list on its first entry, and one rebuilds the currency labels and
' the fee and down-payment unit lists for the currency chosen in cbCreditSumVal. All state lives
' in frmM's controls, and the class itself stores nothing.
Partial Public Class ClassCredit

    ''' <summary>
    ''' Numeric results go back to "0", while the payoff date and the summary row show "-", so
    ''' figures from an earlier run do not stay in these controls.
    ''' </summary>
    Public Sub EraseOnErr()
        frmM.lblCreditOnePaid.Text = "0"
        frmM.lblCreditPercentOnly.Text = "0"
        frmM.lblCreditPercentAll.Text = "0"
        frmM.lblCreditSumAll.Text = "0"
        frmM.lblCreditEffect.Text = "0"
        frmM.lblCreditDateOff.Text = "-"

        frmM.lvCreditDetails.Items.Clear()

        ' lvsResult must already have a first row with at least five subitems, or these indexers
        ' throw ArgumentOutOfRangeException.
        frmM.lvsResult.Items(0).SubItems(1).Text = "-"
        frmM.lvsResult.Items(0).SubItems(2).Text = "-"
        frmM.lvsResult.Items(0).SubItems(3).Text = "-"
        frmM.lvsResult.Items(0).SubItems(4).Text = "-"
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex to 0 needs each combo box to hold at least one item, or WinForms
    ''' throws ArgumentOutOfRangeException, so the lists must be filled before this runs.
    ''' </summary>
    Public Sub InitCreditOptions()
        frmM.cbCreditSumVal.SelectedIndex = 0
        frmM.cbCreditPeriodMY.SelectedIndex = 0
        frmM.cbCreditPercentMY.SelectedIndex = 0
        frmM.cbCreditType.SelectedIndex = 0
        frmM.cbCreditOneComm.SelectedIndex = 0
        frmM.cbCreditRegComm.SelectedIndex = 0
        frmM.cboxCreditFirstPaid.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Index 0 picks rubles, 1 dollars and 2 euros. Any other value, such as -1 when nothing is
    ''' selected, leaves the labels and lists unchanged. In each rebuilt list, entry 0 means a
    ''' percent of the loan amount and entry 1 means a fixed sum in the chosen currency.
    ''' </summary>
    Public Sub ChangeValuteCredit()

        'задаём элементы рредств, в кредитах
        If frmM.cbCreditSumVal.SelectedIndex = 0 Then

            frmM.lblCreditVal1.Text = "₽"
            frmM.lblCreditVal2.Text = "₽"
            frmM.lblCreditVal3.Text = "₽"
            frmM.lblCreditVal4.Text = "₽"
            frmM.lblCreditVal5.Text = "₽ в месяц"

            frmM.cbCreditOneComm.Items.Clear()
            frmM.cbCreditOneComm.Items.Add("% от суммы кредита")
            frmM.cbCreditOneComm.Items.Add("₽")
            frmM.cbCreditRegComm.Items.Clear()
            frmM.cbCreditRegComm.Items.Add("% от суммы кредита")
            frmM.cbCreditRegComm.Items.Add("₽")

            frmM.cboxCreditFirstPaid.Items.Clear()
            frmM.cboxCreditFirstPaid.Items.Add("% от суммы кредита")
            frmM.cboxCreditFirstPaid.Items.Add("₽")

            ' Clearing the items drops the selection, so both fee lists and the down-payment
            ' list are set back to the percent option.
            frmM.cbCreditOneComm.SelectedIndex = 0
            frmM.cbCreditRegComm.SelectedIndex = 0
            frmM.cboxCreditFirstPaid.SelectedIndex = 0

        End If
        ' Picking index 1 makes lblCreditVal5 read "$ в месяц" (per month), and both fee lists
        ' then offer either percent or dollars.
        If frmM.cbCreditSumVal.SelectedIndex = 1 Then
            frmM.lblCreditVal1.Text = "$"
            frmM.lblCreditVal2.Text = "$"
            frmM.lblCreditVal3.Text = "$"
            frmM.lblCreditVal4.Text = "$"
            frmM.lblCreditVal5.Text = "$ в месяц"

            frmM.cbCreditOneComm.Items.Clear()
            frmM.cbCreditOneComm.Items.Add("% от суммы кредита")
            frmM.cbCreditOneComm.Items.Add("$")
            frmM.cbCreditRegComm.Items.Clear()
            frmM.cbCreditRegComm.Items.Add("% от суммы кредита")
            frmM.cbCreditRegComm.Items.Add("$")

            frmM.cboxCreditFirstPaid.Items.Clear()
            frmM.cboxCreditFirstPaid.Items.Add("% от суммы кредита")
            frmM.cboxCreditFirstPaid.Items.Add("$")

            frmM.cbCreditOneComm.SelectedIndex = 0
            frmM.cbCreditRegComm.SelectedIndex = 0
            frmM.cboxCreditFirstPaid.SelectedIndex = 0

        End If

        ' The three Ifs test distinct indexes, so at most one branch runs per call.
        If frmM.cbCreditSumVal.SelectedIndex = 2 Then
            frmM.lblCreditVal1.Text = "€"
            frmM.lblCreditVal2.Text = "€"
            frmM.lblCreditVal3.Text = "€"
            frmM.lblCreditVal4.Text = "€"
            frmM.lblCreditVal5.Text = "€ в месяц"

            frmM.cbCreditOneComm.Items.Clear()
            frmM.cbCreditOneComm.Items.Add("% от суммы кредита")
            frmM.cbCreditOneComm.Items.Add("€")
            frmM.cbCreditRegComm.Items.Clear()
            frmM.cbCreditRegComm.Items.Add("% от суммы кредита")
            frmM.cbCreditRegComm.Items.Add("€")

            frmM.cboxCreditFirstPaid.Items.Clear()
            frmM.cboxCreditFirstPaid.Items.Add("% от суммы кредита")
            frmM.cboxCreditFirstPaid.Items.Add("€")

            frmM.cbCreditOneComm.SelectedIndex = 0
            frmM.cbCreditRegComm.SelectedIndex = 0
            frmM.cboxCreditFirstPaid.SelectedIndex = 0
        End If

    End Sub

End Class
