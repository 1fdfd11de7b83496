Imports System.Reflection

Public Class FinanceTests
    ''' <summary>
    ''' The main window as the program shows it, on the Finance tab with tool lbIndex chosen and
    ''' cleared by Erase.
    ''' </summary>
    Private Shared Function OnFinance(lbIndex As Integer) As CalcExcess.frmM
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        ' Pumps the messages queued by Show before the menu is clicked.
        Application.DoEvents()
        f.FinanceToolStripMenuItem.PerformClick()
        ' List index 0 is used for currency conversion and 1 for credit; the Erase after it starts
        ' each test from cleared fields.
        f.lbFinance.SelectedIndex = lbIndex
        f.btnErase.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' Runs act as on a system whose decimal separator is a period and whose dates put the month
    ''' first, as the window's sep reads it at its start there.
    ''' </summary>
    Private Shared Sub InEnglish(f As CalcExcess.frmM, act As Action)
        ' The thread culture and the window's sep are both saved, because sep is read once at
        ' start and does not follow a later culture change on its own.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Dim sep = f.sep
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            f.sep = "."
            act()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            f.sep = sep
        End Try
    End Sub

    ''' <summary>
    ''' Enters a credit of sum at 12 % a year over months, of the given type, and clicks Apply.
    ''' </summary>
    Private Shared Sub Calculate(f As CalcExcess.frmM, sum As String, months As Integer, type As Integer)
        f.txtCreditSum.Text = sum
        f.txtCreditPercent.Text = "12"
        f.nudCreditPeriod.Value = months
        f.cbCreditType.SelectedIndex = type
        f.btnApply.PerformClick()
    End Sub

    Private Shared Sub Wait(seconds As Double)
        ' Pumps messages instead of sleeping, so the window's timers and events can run on this
        ' thread while the time passes.
        Dim until = Now.AddSeconds(seconds)
        Do While Now < until
            Application.DoEvents()
        Loop
    End Sub

    <Fact>
    Public Sub EnterConvertsTheAmountAtTheRatesOfTheChosenDateIntoEachRowAndEraseZeroesThem()
        Dim f = OnFinance(0)
        ' A fixed past date keeps the rates, and so the expected amounts below, constant; rounding
        ' to 4 places matches the Math.Round(..., 4) in the assertions.
        f.dtpValuteDate.Value = New Date(2016, 2, 2)
        f.txtValValute.Text = "100"
        f.cbValute.SelectedItem = "Доллар США"
        f.nudValuteRound = 4
        ' Choosing the currency by its display name updates the code label beside it.
        Assert.Equal("USD", f.lblCheckValute.Text)
        ' OnKeyDown is protected, so reflection calls it on the amount box to raise KeyDown with
        ' Enter as a key press would; enter is reused for each conversion below.
        Dim enter = Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtValValute, {New KeyEventArgs(Keys.Enter)})
        enter()
        Assert.Equal("Перевод валюты Доллар США произведен успешно.", f.lblStatusBar.Text)
        ' Row 9 is expected to repeat the entered amount unchanged.
        Assert.Equal("100", f.lvValuteConv.Items(9).SubItems(1).Text)
        ' Other rows are expected as 100 × 77.9023 divided by that row's value, rounded to 4
        ' places and formatted in the current culture: row 10 with 84.641, row 31 with 0.64411.
        Assert.Equal(Math.Round(100 * 77.9023 / 84.641, 4).ToString, f.lvValuteConv.Items(10).SubItems(1).Text)
        Assert.Equal(Math.Round(100 * 77.9023 / 0.64411, 4).ToString, f.lvValuteConv.Items(31).SubItems(1).Text)
        ' With the first currency chosen, row 9 becomes 100 / 77.9023, the inverse of the same
        ' factor.
        f.cbValute.SelectedIndex = 0
        enter()
        Assert.Equal(Math.Round(100 / 77.9023, 4).ToString, f.lvValuteConv.Items(9).SubItems(1).Text)
        ' With the month first in the culture's dates, 2 March still gets the rates of 1 March,
        ' not those of 3 February, and the service's decimal commas are read as such.
        InEnglish(f, Sub()
                         f.dtpValuteDate.Value = New Date(2016, 3, 2)
                         enter()
                         Assert.Equal(Math.Round(100 / 75.9406, 4).ToString, f.lvValuteConv.Items(9).SubItems(1).Text)
                     End Sub)
        ' Erase sets the amount and every row's value column to "0", not to empty text.
        f.btnErase.PerformClick()
        Assert.Equal("0", f.txtValValute.Text)
        Assert.All(f.lvValuteConv.Items.Cast(Of ListViewItem)(), Sub(r) Assert.Equal("0", r.SubItems(1).Text))
        f.Close()
    End Sub

    <Fact>
    Public Sub WithTheRatesServerStoppedTheConnectionErrorShows()
        Dim f = OnFinance(0)
        f.txtValValute.Text = "100"
        Dim seen As List(Of String) = Nothing
        ' With no server, Apply is expected to raise exactly one window, which the handler closes
        ' and whose caption seen records.
        WithoutServer(Sub() seen = Answering(f, Sub() f.btnApply.PerformClick(), Sub(w) w.Close()))
        Assert.Equal({"Ошибка соединения"}, seen)
        ' The status text names the currency still chosen, and row 10 keeps the "0" Erase left, so
        ' a failed fetch writes no amounts.
        Assert.Equal("Перевод валюты " & f.cbValute.Text & " произвести не удалось.", f.lblStatusBar.Text)
        Assert.Equal("0", f.lvValuteConv.Items(10).SubItems(1).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub AmountBoxesTakeDigitsBackspaceAndOneDecimalSeparator()
        Dim f = OnFinance(1)
        ' Only the first character of the culture's separator is used, as a key press carries a
        ' single char.
        Dim sep = Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator(0)
        ' A letter is refused by every amount box, the currency one included.
        For Each box In {f.txtValValute, f.txtCreditSum, f.txtCreditPercent, f.txtCreditOneComm, f.txtCreditRegComm}
            Assert.False(Takes(box, "a"c))
        Next
        f.txtCreditSum.Text = "12"
        Assert.True(Takes(f.txtCreditSum, "7"c))
        ' ChrW(8) is Backspace, which passes so entries can be corrected.
        Assert.True(Takes(f.txtCreditSum, ChrW(8)))
        Assert.True(Takes(f.txtCreditSum, sep))
        ' The separator the culture does not use is refused.
        Assert.False(Takes(f.txtCreditSum, If(sep = "."c, ","c, "."c)))
        f.txtCreditSum.Text = "12" & sep & "5"
        ' Once the text holds a separator, a second one is refused.
        Assert.False(Takes(f.txtCreditSum, sep))
        Assert.Equal("Ввод числа", f.lblStatusBar.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub CreditFillsTheScheduleAndTotalsOfAnnuityAndDifferentiatedPayments()
        Dim f = OnFinance(1)
        ' At 12 % a year, 1 % a month: the annuity payment is 100000 × 0.01 / (1 − 1.01^−12) ≈
        ' 8884.88; the total 106618.55 is 12 times the unrounded payment (12 × 8884.88 would give
        ' 106618.56), and the interest is 6618.55.
        Calculate(f, "100000", 12, 0)
        Assert.Equal((8884.88).ToString, f.lblCreditOnePaid.Text)
        Assert.Equal(12, f.lvCreditDetails.Items.Count)
        ' The first month's interest is 1 % of 100000, shown with two decimals.
        Assert.Equal(1000.ToString("F2"), f.lvCreditDetails.Items(0).SubItems(4).Text)
        Assert.Equal((106618.55).ToString, f.lblCreditSumAll.Text)
        Assert.Equal((106618.55).ToString & " ₽", f.lvsResult.Items(0).SubItems(1).Text)
        Assert.Equal((6618.55).ToString, f.lblCreditPercentOnly.Text)
        ' lblCreditEffect shows for type 0 and is hidden again for type 1 below.
        Assert.True(f.lblCreditEffect.Visible)
        Assert.Equal("Расчет кредита завершен. Детализация платежей произведена успешно.", f.lblStatusBar.Text)
        ' Each month repays 100000 / 12 = 8333.33 plus 1 % of what is left: first 8333.33 + 1000 =
        ' 9333.33, last 8333.33 + 83.33 = 8416.67, interest 1000 × 78 / 12 = 6500; the payment
        ' label shows first and last as whole numbers.
        Calculate(f, "100000", 12, 1)
        Assert.Equal("9333 ... 8417", f.lblCreditOnePaid.Text)
        Assert.Equal(12, f.lvCreditDetails.Items.Count)
        Assert.Equal((9333.33).ToString, f.lvCreditDetails.Items(0).SubItems(2).Text)
        Assert.Equal((8416.67).ToString, f.lvCreditDetails.Items(11).SubItems(2).Text)
        Assert.Equal((6500).ToString, f.lblCreditPercentOnly.Text)
        Assert.False(f.lblCreditEffect.Visible)
        ' Where the decimal separator is a period, a rate of 7.5 stays seven and a half.
        InEnglish(f, Sub()
                         f.txtCreditPercent.Text = "7.5"
                         f.cbCreditType.SelectedIndex = 0
                         f.btnApply.PerformClick()
                         ' At 0.625 % a month the payment is 100000 × 0.00625 / (1 − 1.00625^−12)
                         ' ≈ 8675.74.
                         Assert.Equal((8675.74).ToString, f.lblCreditOnePaid.Text)
                     End Sub)
        f.Close()
    End Sub

    <Fact>
    Public Sub DownPaymentAndFixedPaymentEnableTheFieldsTheCalculationReads()
        Dim f = OnFinance(1)
        ' The down-payment check box enables and disables its amount box and its unit list
        ' together.
        f.cbCreditFirstPaid.Checked = True
        Assert.True(f.txtCreditFirstPaid.Enabled And f.cboxCreditFirstPaid.Enabled)
        f.cbCreditFirstPaid.Checked = False
        Assert.False(f.txtCreditFirstPaid.Enabled Or f.cboxCreditFirstPaid.Enabled)
        f.cbCreditFirstPaid.Checked = True
        ' Type 2 ticks the fixed-payment box and enables its amount.
        f.cbCreditType.SelectedIndex = 2
        Assert.True(f.cbCreditPrePay.Checked And f.txtCreditPrePay.Enabled)
        ' Unit 0 reads the down payment as a percentage: 20 % of 12500 is 2500, so 10000 is
        ' borrowed.
        f.cboxCreditFirstPaid.SelectedIndex = 0
        f.txtCreditFirstPaid.Text = "20"
        f.txtCreditPrePay.Text = "3000"
        Calculate(f, "12500", 4, 2)
        Assert.Equal("10000 ₽", f.lvsResult.Items(0).SubItems(2).Text)
        Assert.Equal((3000).ToString, f.lblCreditOnePaid.Text)
        ' At 1 % a month and 3000 a payment the debt runs 10000 → 7100 → 4171 → 1212.71, the
        ' amount the fourth row shows in column 3.
        Assert.Equal((1212.71).ToString, f.lvCreditDetails.Items(3).SubItems(3).Text)
        ' A term of 2 years is cut by months, to the 4 that payments of 3000 need.
        f.nudCreditPeriod.Value = 2
        ' Unit 1 is years, so 2 means 24 months; Apply cuts the term to the 4 payments needed and
        ' sets the unit back to months.
        f.cbCreditPeriodMY.SelectedIndex = 1
        f.btnApply.PerformClick()
        Assert.Equal(4, f.nudCreditPeriod.Value)
        Assert.Equal(0, f.cbCreditPeriodMY.SelectedIndex)
        Assert.Equal(4, f.lvCreditDetails.Items.Count)
        ' A two-month term counts the borrowed amount once in the total, as longer terms do.
        f.txtCreditFirstPaid.Text = "0"
        f.txtCreditPrePay.Text = "4000"
        ' Month 1 pays 4000 with 50 interest, leaving 1050; month 2 pays 1050 + 10.5; the total
        ' 5060.5 is 5000 plus 60.5 interest.
        Calculate(f, "5000", 2, 2)
        Assert.Equal((5060.5).ToString, f.lblCreditSumAll.Text)
        Assert.Equal((5060.5).ToString & " ₽", f.lvsResult.Items(0).SubItems(1).Text)
        ' Another currency sets the down payment back to a percentage, as the fees.
        f.cbCreditSumVal.SelectedIndex = 1
        Assert.Equal(0, f.cboxCreditFirstPaid.SelectedIndex)
        f.txtCreditFirstPaid.Text = "20"
        f.txtCreditPrePay.Text = "3000"
        Calculate(f, "12500", 4, 2)
        Assert.Equal("10000 $", f.lvsResult.Items(0).SubItems(2).Text)
        ' Leaving type 2 unticks and disables the fixed payment.
        f.cbCreditType.SelectedIndex = 0
        Assert.False(f.cbCreditPrePay.Checked Or f.txtCreditPrePay.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub EmptySumShowsTheErrorAndWithTheHelperOnTheWizard()
        Dim f = OnFinance(1)
        f.txtCreditSum.Text = ""
        f.cbActivCreditHelper = False
        ' With the helper off, the empty sum raises the error window alone.
        Assert.Equal({"Расчет невозможен"}, Answering(f, Sub() f.btnApply.PerformClick(), Sub(w) w.Close()))
        Assert.Equal("Рассчитать кредит не удалось. Детализация платежей невозможна.", f.lblStatusBar.Text)
        f.cbActivCreditHelper = True
        ' With the helper on, the same error window is followed by the wizard, and the help link
        ' becomes visible.
        Dim seen = Answering(f, Sub() f.btnApply.PerformClick(), Sub(w) w.Close())
        Assert.Equal({"Расчет невозможен", CalcExcess.My.MyProject.Forms.frmCECreditMaster.Text}, seen)
        Assert.True(f.llblCreditHelp.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub WizardOpensFromTheHelpLinkAndItsAnswersFillTheCreditFields()
        Dim f = OnFinance(1)
        Dim link = f.llblCreditHelp
        ' The link is clicked through ClickOn; seen collects each window the click raises, and the
        ' handler fills the wizard and presses its OK.
        Dim clickLink As Action = Sub() ClickOn(link)
        Dim seen = Answering(f, clickLink,
                             Sub(w)
                                 Dim m = DirectCast(w, CalcExcess.frmCECreditMaster)
                                 m.rbUSD.Checked = True
                                 m.txtCreditSum.Text = "200000"
                                 m.txtCreditFirstPaidVal.Text = "50000"
                                 m.nudCreditYears.Value = 1
                                 m.nudCreditMonth.Value = 6
                                 m.rbAnnuitent.Checked = True
                                 m.txtCreditPercent.Text = "10"
                                 m.txtCreditOneComPer.Text = "1"
                                 m.OK_Button.PerformClick()
                             End Sub)
        ' Only the wizard appeared, so its answers raised no error.
        Assert.Single(seen)
        Assert.Equal(1, f.cbCreditSumVal.SelectedIndex)
        Assert.Equal("200000", f.txtCreditSum.Text)
        Assert.True(f.cbCreditFirstPaid.Checked)
        Assert.Equal("50000", f.txtCreditFirstPaid.Text)
        ' 1 year and 6 months fold into 1 × 12 + 6 = 18; the down payment arrives as an amount, so
        ' 200000 − 50000 = 150000 is borrowed over 18 rows.
        Assert.Equal(18, f.nudCreditPeriod.Value)
        Assert.Equal(0, f.cbCreditType.SelectedIndex)
        Assert.Equal("10", f.txtCreditPercent.Text)
        Assert.Equal(0, f.cbCreditOneComm.SelectedIndex)
        Assert.Equal("1", f.txtCreditOneComm.Text)
        Assert.Equal(18, f.lvCreditDetails.Items.Count)
        Assert.Equal("150000 $", f.lvsResult.Items(0).SubItems(2).Text)
        ' Early repayment reaches the main form as the fixed payment of the sum given.
        seen = Answering(f, clickLink,
                         Sub(w)
                             Dim m = DirectCast(w, CalcExcess.frmCECreditMaster)
                             m.rbYesPrePay.Checked = True
                             m.txtCreditPrePay.Text = "30000"
                             m.OK_Button.PerformClick()
                         End Sub)
        Assert.Single(seen)
        ' With the earlier answers still in force, 150000 at 10 % a year repaid by 30000 a month
        ' takes 6 payments.
        Assert.Equal(2, f.cbCreditType.SelectedIndex)
        Assert.Equal("30000", f.txtCreditPrePay.Text)
        Assert.Equal(6, f.lvCreditDetails.Items.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub FinanceChoicesComeBackAfterARestartWhenKept()
        Dim f = OnFinance(0)
        ' Both keep flags are set before the choices change, so the changes are stored.
        f.cbSaveFinance = True
        f.cbSaveValute = True
        f.cbValute.SelectedIndex = 32
        ' Each wait pumps messages for 1.2 s after a change, giving the window time to store it
        ' before the next step.
        Wait(1.2)
        f.lbFinance.SelectedIndex = 1
        Wait(1.2)
        f.Close()
        ' Close disposed the window, so My.Forms builds a new frmM, which reads the kept choices
        ' as it starts.
        f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        Assert.Equal(1, f.lbFinance.SelectedIndex)
        Assert.Equal(32, f.cbValute.SelectedIndex)
        ' Resets to tab 0 and currency 10 and waits, so later starts begin from these.
        f.lbFinance.SelectedIndex = 0
        f.cbValute.SelectedIndex = 10
        Wait(1.2)
        f.Close()
    End Sub
End Class
