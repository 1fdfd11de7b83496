' Builds a monthly loan schedule from the inputs on frmM and writes it back into that form's
' labels and list views. It first works out the term in months, the amount left after any down
' payment, the monthly rate and the fees. cbCreditType then picks one of three branches: level
' payments, equal principal shares, or a payment the user fixes. Each branch adds one
' lvCreditDetails row per month, keeps months 1 to 24 in separate locals, and copies totals into
' the first lvsResult row. The fixed-payment branch may instead shorten the term on the form,
' click Apply and return.
Partial Public Class ClassCredit
    'Основной расчет кредита
    Public Sub CreditCalc()
        ' DateTMP holds the start date read from the picker and DateNzz the payment month of the
        ' row being added. Every branch resets both in each loop pass, so no date carries over
        ' from one row to the next.
        Dim DateTMP, DateNzz As Date
        ' Ob1 to Ob24 hold each month's interest: the balance owed at the start of that month
        ' times PercentSt. All three branches fill them. There is one slot per month number up to
        ' 24.
        Dim Ob1, Ob2, Ob3, Ob4, Ob5, Ob6, Ob7, Ob8, Ob9, Ob10, Ob11, Ob12, Ob13, Ob14, Ob15, Ob16, Ob17, Ob18, Ob19, Ob20, Ob21, Ob22, Ob23, Ob24 As Decimal
        ' Os1 to Os24 are filled only by the level-payment branch. Each is the part of month k's
        ' payment that lowers the balance, left after the interest and the monthly fee share are
        ' taken out.
        Dim Os1, Os2, Os3, Os4, Os5, Os6, Os7, Os8, Os9, Os10, Os11, Os12, Os13, Os14, Os15, Os16, Os17, Os18, Os19, Os20, Os21, Os22, Os23, Os24 As Decimal
        ' Sum1 to Sum23 hold the balance left after k payments, which is also the opening balance
        ' of month k + 1. VB names ignore case, so the sum1 to sum23 written in the other two
        ' branches are these same variables.
        Dim Sum1, Sum2, Sum3, Sum4, Sum5, Sum6, Sum7, Sum8, Sum9, Sum10, Sum11, Sum12, Sum13, Sum14, Sum15, Sum16, Sum17, Sum18, Sum19, Sum20, Sum21, Sum22, Sum23 As Decimal

        ' Later code reaches each row as Items(vr - 1). That index points at the row just added
        ' only because the list starts empty here, so this Clear has to run before any branch adds
        ' rows.
        frmM.lvCreditDetails.Items.Clear()

        ' Index 0 of the period box means the term is typed in months. Any other index treats it
        ' as years and multiplies by 12, so CountPerPaid is always a count of months.
        If frmM.cbCreditPeriodMY.SelectedIndex = 0 Then
            ' CInt rounds the NumericUpDown's Decimal value, with halves going to the even number.
            ' A whole value such as 12 stays 12 months.
            CountPerPaid = CInt(frmM.nudCreditPeriod.Value)
            ' The payoff date shown is the start date plus the whole term, in the current
            ' culture's long date format. A January start with 12 months gives January of the
            ' following year.
            frmM.lblCreditDateOff.Text = frmM.dtpCreditDate.Value.AddMonths(CountPerPaid).ToLongDateString()
        Else
            ' A term of 2 years becomes 24 months here. Every later step, including the per-month
            ' If blocks, works in months.
            CountPerPaid = CInt(frmM.nudCreditPeriod.Value * 12)
            ' CountPerPaid / 12 yields a Double and AddYears takes an Integer, so the value is
            ' converted implicitly. 24 months give 2 years, the same end date the month path would
            ' show.
            frmM.lblCreditDateOff.Text = frmM.dtpCreditDate.Value.AddYears(CountPerPaid / 12).ToLongDateString()
        End If

        'Вычисляем сумму кредита с учетом первоначального взноса
        If frmM.cbCreditFirstPaid.Checked = False Then
            ' With no down payment the whole typed amount is financed. CDec parses by the current
            ' culture and throws on empty or non-numeric text; this box does not get the period
            ' rewrite that the rate and fee boxes get.
            CreditSum = CDec(frmM.txtCreditSum.Text)
        Else
            ' Index 0 means the down payment is a percentage of the typed amount. If the box is
            ' checked but neither index 0 nor 1 is selected, CreditSum is not assigned at all in
            ' this call.
            If frmM.cboxCreditFirstPaid.SelectedIndex = 0 Then
                ' Multiplying two text values makes VB convert both to Double before CDec turns
                ' the result into a Decimal. An amount of 100000 with 20 gives a down payment of
                ' 20000.
                FirstPaid = CDec(frmM.txtCreditSum.Text * frmM.txtCreditFirstPaid.Text / 100)
                ' Continuing the example, 100000 - 20000 leaves 80000 to finance. The fees,
                ' payments and balances below all start from this reduced amount.
                CreditSum = CDec(frmM.txtCreditSum.Text - FirstPaid)
            End If
            If frmM.cboxCreditFirstPaid.SelectedIndex = 1 Then
                ' The amount is converted by the current culture, as in the percentage branch
                ' above. FirstPaid is not set on this path.
                CreditSum = CDec(frmM.txtCreditSum.Text - frmM.txtCreditFirstPaid.Text)
            End If
        End If

        'Вычисление процентной ставки в месяц по кредиту
        frmM.txtCreditPercent.Text = Replace(frmM.txtCreditPercent.Text, ".", frmM.sep, , , CompareMethod.Binary)
        ' The rate text has just had periods replaced by the current culture's decimal separator,
        ' sep, in the text box itself, so a rate typed as 7.5 is read as seven and a half whichever
        ' separator the culture uses. Index 0 means an annual rate: 12 / 12 / 100 = 0.01 a month.
        If frmM.cbCreditPercentMY.SelectedIndex = 0 Then
            PercentSt = CDec(frmM.txtCreditPercent.Text / 12 / 100)
        Else
            ' Any other index takes the typed rate as already monthly, so 1 gives 0.01. Dividing
            ' the text by a number converts it to Double, and CDec then turns the result into a
            ' Decimal.
            PercentSt = CDec(frmM.txtCreditPercent.Text / 100)
        End If

        ' The currency box only changes the symbol shown in three labels; no amount is converted.
        ' An index other than 0, 1 or 2 leaves the old symbols in place. lblCreditVal1 is later
        ' appended to every figure written to lvsResult.
        If frmM.cbCreditSumVal.SelectedIndex = 0 Then
            frmM.lblCreditVal1.Text = "₽"
            frmM.lblCreditVal2.Text = "₽"
            frmM.lblCreditVal3.Text = "₽"
        End If
        If frmM.cbCreditSumVal.SelectedIndex = 1 Then
            frmM.lblCreditVal1.Text = "$"
            frmM.lblCreditVal2.Text = "$"
            frmM.lblCreditVal3.Text = "$"
        End If
        If frmM.cbCreditSumVal.SelectedIndex = 2 Then
            frmM.lblCreditVal1.Text = "€"
            frmM.lblCreditVal2.Text = "€"
            frmM.lblCreditVal3.Text = "€"
        End If

        'Вычисление разовой комиссии
        frmM.txtCreditOneComm.Text = Replace(frmM.txtCreditOneComm.Text, ".", frmM.sep, , , CompareMethod.Binary)
        ' Same rewrite of periods as for the rate. This runs after CreditSum is set, so a
        ' percentage fee is charged on the amount left after the down payment: 1.5 on 80000 gives
        ' 1200. OneCom is one amount for the whole loan and is never divided by the term.
        If frmM.cbCreditOneComm.SelectedIndex = 0 Then
            OneCom = CreditSum * frmM.txtCreditOneComm.Text / 100
        Else
            ' A fixed one-off fee is read as typed, after the same period rewrite, and does not
            ' depend on CreditSum.
            OneCom = CDec(frmM.txtCreditOneComm.Text)
        End If

        'Вычисление регулярной комиссии
        frmM.txtCreditRegComm.Text = Replace(frmM.txtCreditRegComm.Text, ".", frmM.sep, , , CompareMethod.Binary)
        ' The regular fee is stored as its total over the whole term, and the schedule later
        ' divides it by CountPerPaid to get the monthly share back. Index 0 takes a percentage of
        ' CreditSum for each month: 0.1 on 12000 over 12 months gives 12 * 12 = 144. The box text
        ' gets the same period rewrite as the rate.
        If frmM.cbCreditRegComm.SelectedIndex = 0 Then
            RegCom = CreditSum * frmM.txtCreditRegComm.Text / 100 * CountPerPaid
        End If
        If frmM.cbCreditRegComm.SelectedIndex = 1 Then
            ' Index 1 takes a fixed amount per month, multiplied by the term: 100 over 12 months
            ' gives 1200. RegCom is not declared in this method, so if neither index is selected
            ' it keeps whatever value it already held.
            RegCom = frmM.txtCreditRegComm.Text * CountPerPaid
        End If

        ' Level-payment branch. Every month's payment is the same ValuePaid; only the split
        ' between interest and principal changes from row to row.
        If frmM.cbCreditType.SelectedIndex = 0 Then

            ' This is the annuity payment CreditSum * i / (1 - (1 + i)^-n) plus the monthly fee
            ' share; the ^ operator works in Double. With 12000, i = 0.01 and n = 12, 1.01^12 is
            ' about 1.126825 and the divisor about 0.112551, so 120 / 0.112551 gives 1066.19. A
            ' 144 regular fee adds 12. The divisor is zero when PercentSt is zero, so this formula
            ' needs a positive rate.
            ValuePaid = (CreditSum * PercentSt) / (1 - 1 / ((1 + PercentSt) ^ CountPerPaid)) + RegCom / CountPerPaid
            ' Math.Round rounds to two places with halves going to even. The number becomes label
            ' text through an implicit conversion that uses the current culture.
            frmM.lblCreditOnePaid.Text = Math.Round(ValuePaid, 2)
            ' Total overpayment is all payments less the amount borrowed, plus the one-off fee.
            ' ValuePaid already carries the fee share, so RegCom is included in this figure. With
            ' no fees in the example, 1066.1854 * 12 - 12000 gives 794.22.
            PercentSum = ValuePaid * CountPerPaid - CreditSum + OneCom
            PercentSum = Math.Round(PercentSum, 2)
            frmM.lblCreditPercentAll.Text = PercentSum.ToString
            ' Taking out both fees leaves only the interest: 794.22 - 0 - 0 = 794.22 in the
            ' example. PercentSum was rounded on the line above, so this subtraction starts from
            ' the rounded figure.
            PercentOnly = PercentSum - RegCom - OneCom
            PercentOnly = Math.Round(PercentOnly, 2)
            frmM.lblCreditPercentOnly.Text = PercentOnly.ToString
            ' The grand total paid includes the one-off fee: 12794.22 in the example with no fees.
            ' The summary at the end of the branch reads this label back with CDbl.
            frmM.lblCreditSumAll.Text = Math.Round(ValuePaid * CountPerPaid + OneCom, 2)

            'Вычисляем эффективную ставку
            Effi = frmM.txtCreditPercent.Text / CountPerPaid / 100

            ' Effi is the rate text divided by the term in months and by 100. It is read the same
            ' way whether the rate was entered as yearly or monthly, so 12 over 12 months gives
            ' 0.01. kod is Effi * (1 + Effi) * n, a product with n, so 0.01 * 1.01 * 12 = 0.1212.
            Dim kod As Double = Effi * (1 + Effi) * CountPerPaid
            ' lzn is (1 + Effi) * n - 1, here 1.01 * 12 - 1 = 11.12. EffKoef therefore becomes
            ' 0.1212 / 11.12, about 0.010899.
            Dim lzn As Double = (1 + Effi) * CountPerPaid - 1
            EffKoef = kod / lzn

            ' EffPaid scales EffKoef by the amount, adds the monthly fee share and OneCom,
            ' multiplies by the term and expresses the result as a percentage of CreditSum. With
            ' no fees, 0.010899 * 12000 = 130.79; times 12 that is 1569.50, which over 12000 gives
            ' 13.08.
            EffPaid = (EffKoef * CreditSum + RegCom / CountPerPaid + OneCom) * CountPerPaid / CreditSum * 100

            ' Only this branch shows the effective-rate label and its currency sign. The other two
            ' branches hide both and set the text to a dash, so switching the payment type leaves
            ' no old figure visible.
            frmM.lblCreditVal6.Visible = True
            frmM.lblCreditEffect.Visible = True
            frmM.lblCreditEffect.Text = Math.Round(EffPaid, 2).ToString

            'Вычисление с помощью аннуетета:
            For vr = 1 To CountPerPaid

                'расчет на первый месяц
                If vr = 1 Then
                    ' Each If block handles exactly one month number, from 1 to 24, and reads
                    ' values that the block for the month before set in an earlier pass. Month 1
                    ' starts from the full CreditSum: interest is 12000 * 0.01 = 120 and principal
                    ' is 1066.19 - 120 - 0 = 946.19. Because the fee share is taken out, the
                    ' principal schedule is the same whatever RegCom is.
                    Ob1 = CreditSum * PercentSt
                    Os1 = ValuePaid - Ob1 - RegCom / CountPerPaid
                End If
                'расчет на второй месяц
                If vr = 2 Then
                    ' Month 2 opens at CreditSum less month 1's principal: 12000 - 946.19 =
                    ' 11053.81. That gives interest of 110.54 and principal of 955.65. Each later
                    ' block repeats this chain, so the blocks depend on running in month order.
                    Sum1 = CreditSum - Os1
                    Ob2 = Sum1 * PercentSt
                    Os2 = ValuePaid - Ob2 - RegCom / CountPerPaid
                End If
                'расчет на третий месяц
                If vr = 3 Then
                    ' Month 3 opens at 11053.81 - 955.65 = 10098.17 owed, with interest 100.98 and
                    ' principal 965.20.
                    Sum2 = Sum1 - Os2
                    Ob3 = Sum2 * PercentSt
                    Os3 = ValuePaid - Ob3 - RegCom / CountPerPaid
                End If
                'расчет на четвертый месяц
                If vr = 4 Then
                    ' Month 4 opens at 9132.96 owed, with interest 91.33 and principal 974.86. The
                    ' interest share keeps shrinking while the payment stays at 1066.19.
                    Sum3 = Sum2 - Os3
                    Ob4 = Sum3 * PercentSt
                    Os4 = ValuePaid - Ob4 - RegCom / CountPerPaid
                End If
                'расчет на пятый месяц
                If vr = 5 Then
                    ' Month 5 opens at 8158.11 owed, with interest 81.58 and principal 984.60.
                    Sum4 = Sum3 - Os4
                    Ob5 = Sum4 * PercentSt
                    Os5 = ValuePaid - Ob5 - RegCom / CountPerPaid
                End If
                'расчет на шестой месяц
                If vr = 6 Then
                    ' Month 6 opens at 7173.50 owed, with interest 71.74 and principal 994.45.
                    Sum5 = Sum4 - Os5
                    Ob6 = Sum5 * PercentSt
                    Os6 = ValuePaid - Ob6 - RegCom / CountPerPaid
                End If
                'расчет на седьмой месяц
                If vr = 7 Then
                    ' Month 7 opens at 6179.05 owed, with interest 61.79 and principal 1004.39.
                    Sum6 = Sum5 - Os6
                    Ob7 = Sum6 * PercentSt
                    Os7 = ValuePaid - Ob7 - RegCom / CountPerPaid
                End If
                'расчет на восьмой месяц
                If vr = 8 Then
                    ' Month 8 opens at 5174.66 owed, with interest 51.75 and principal 1014.44.
                    Sum7 = Sum6 - Os7
                    Ob8 = Sum7 * PercentSt
                    Os8 = ValuePaid - Ob8 - RegCom / CountPerPaid
                End If
                'расчет на девятый месяц
                If vr = 9 Then
                    ' Month 9 opens at 4160.22 owed, with interest 41.60 and principal 1024.58.
                    Sum8 = Sum7 - Os8
                    Ob9 = Sum8 * PercentSt
                    Os9 = ValuePaid - Ob9 - RegCom / CountPerPaid
                End If
                'расчет на десятый месяц
                If vr = 10 Then
                    ' Month 10 opens at 3135.64 owed, with interest 31.36 and principal 1034.83.
                    Sum9 = Sum8 - Os9
                    Ob10 = Sum9 * PercentSt
                    Os10 = ValuePaid - Ob10 - RegCom / CountPerPaid
                End If
                'расчет на одинадцатый месяц
                If vr = 11 Then
                    ' Month 11 opens at 2100.81 owed, with interest 21.01 and principal 1045.18.
                    Sum10 = Sum9 - Os10
                    Ob11 = Sum10 * PercentSt
                    Os11 = ValuePaid - Ob11 - RegCom / CountPerPaid
                End If
                'расчет на двенадцатый месяц
                If vr = 12 Then
                    ' Month 12 opens at 1055.63 owed, with interest 10.56 and principal 1055.63,
                    ' so the last payment brings the balance down to within rounding of zero. On a
                    ' 12-month term Sum12 is never computed, because the block for month 13 never
                    ' runs.
                    Sum11 = Sum10 - Os11
                    Ob12 = Sum11 * PercentSt
                    Os12 = ValuePaid - Ob12 - RegCom / CountPerPaid
                End If
                'расчет на тринадцатый месяц
                If vr = 13 Then
                    ' Blocks from month 13 on run only when the term is longer than a year. Each
                    ' one follows the same chain: the opening balance is the previous opening
                    ' balance less the previous month's principal.
                    Sum12 = Sum11 - Os12
                    Ob13 = Sum12 * PercentSt
                    Os13 = ValuePaid - Ob13 - RegCom / CountPerPaid
                End If
                'расчет на четырнадцатый месяц
                If vr = 14 Then
                    Sum13 = Sum12 - Os13
                    Ob14 = Sum13 * PercentSt
                    Os14 = ValuePaid - Ob14 - RegCom / CountPerPaid
                End If
                'расчет на пятнадцатый месяц
                If vr = 15 Then
                    Sum14 = Sum13 - Os14
                    Ob15 = Sum14 * PercentSt
                    Os15 = ValuePaid - Ob15 - RegCom / CountPerPaid
                End If
                'расчет на шестнадцатый месяц
                If vr = 16 Then
                    Sum15 = Sum14 - Os15
                    Ob16 = Sum15 * PercentSt
                    Os16 = ValuePaid - Ob16 - RegCom / CountPerPaid
                End If
                'расчет на семнадцатый месяц
                If vr = 17 Then
                    Sum16 = Sum15 - Os16
                    Ob17 = Sum16 * PercentSt
                    Os17 = ValuePaid - Ob17 - RegCom / CountPerPaid
                End If
                'расчет на восемнадцатый месяц
                If vr = 18 Then
                    Sum17 = Sum16 - Os17
                    Ob18 = Sum17 * PercentSt
                    Os18 = ValuePaid - Ob18 - RegCom / CountPerPaid
                End If
                'расчет на девятнадцатый месяц
                If vr = 19 Then
                    ' In a 24-month schedule the later blocks carry ever smaller interest shares.
                    ' For 24000 at 0.01 the payment computed above is about 1129.76 in every
                    ' month.
                    Sum18 = Sum17 - Os18
                    Ob19 = Sum18 * PercentSt
                    Os19 = ValuePaid - Ob19 - RegCom / CountPerPaid
                End If
                'расчет на двадцатый месяц
                If vr = 20 Then
                    Sum19 = Sum18 - Os19
                    Ob20 = Sum19 * PercentSt
                    Os20 = ValuePaid - Ob20 - RegCom / CountPerPaid
                End If
                'расчет на двадцать первый месяц
                If vr = 21 Then
                    Sum20 = Sum19 - Os20
                    Ob21 = Sum20 * PercentSt
                    Os21 = ValuePaid - Ob21 - RegCom / CountPerPaid
                End If
                'расчет на двадцать второй месяц
                If vr = 22 Then
                    Sum21 = Sum20 - Os21
                    Ob22 = Sum21 * PercentSt
                    Os22 = ValuePaid - Ob22 - RegCom / CountPerPaid
                End If
                'расчет на двадцать третий месяц
                If vr = 23 Then
                    Sum22 = Sum21 - Os22
                    Ob23 = Sum22 * PercentSt
                    Os23 = ValuePaid - Ob23 - RegCom / CountPerPaid
                End If
                'расчет на двадцать четвертый месяц
                If vr = 24 Then
                    ' Month 24 is the last month with its own variables. Sum23 is the balance
                    ' before the final payment, and no balance after it is kept. A term longer
                    ' than 24 months matches none of these blocks.
                    Sum23 = Sum22 - Os23
                    Ob24 = Sum23 * PercentSt
                    Os24 = ValuePaid - Ob24 - RegCom / CountPerPaid
                End If

                ' Items.Add creates the row with the text vr - 1, and the assignment at once
                ' replaces it with the 1-based month number, so month 1 shows 1.
                frmM.lvCreditDetails.Items.Add(CStr(vr - 1)).Text = CStr(vr)
                ' The start date is read from the picker again for every row and the month offset
                ' is added to it, instead of stepping a running date forward.
                DateTMP = frmM.dtpCreditDate.Value
                ' Payment month k is k months after the start date, so the first row is one month
                ' after the loan date.
                DateNzz = DateTMP.AddMonths(vr)
                ' SubItems.Add(text) appends, so the column a value lands in follows the order of
                ' the Add calls, not the number passed; the 1 here is only placeholder text and is
                ' overwritten at once. Format with MMM yyyy gives the abbreviated month name and
                ' the four-digit year in the current culture.
                frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(1).Text = Format((DateNzz), "MMM yyyy")
                ' Column 2 repeats the same rounded payment on every row; it includes the monthly
                ' fee share.
                frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePaid, 2)
                'Os1···Os24
                If vr = 1 Then
                    ' Column 3 gets this month's principal. For a month up to 24 exactly one of
                    ' these blocks matches, so the row gets a single column 3 value before column
                    ' 4 is appended.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os1, 2)
                End If
                If vr = 2 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os2, 2)
                End If
                If vr = 3 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os3, 2)
                End If
                If vr = 4 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os4, 2)
                End If
                If vr = 5 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os5, 2)
                End If
                If vr = 6 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os6, 2)
                End If
                If vr = 7 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os7, 2)
                End If
                If vr = 8 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os8, 2)
                End If
                If vr = 9 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os9, 2)
                End If
                If vr = 10 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os10, 2)
                End If
                If vr = 11 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os11, 2)
                End If
                If vr = 12 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os12, 2)
                End If
                If vr = 13 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os13, 2)
                End If
                If vr = 14 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os14, 2)
                End If
                If vr = 15 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os15, 2)
                End If
                If vr = 16 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os16, 2)
                End If
                If vr = 17 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os17, 2)
                End If
                If vr = 18 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os18, 2)
                End If
                If vr = 19 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os19, 2)
                End If
                If vr = 20 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os20, 2)
                End If
                If vr = 21 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os21, 2)
                End If
                If vr = 22 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os22, 2)
                End If
                If vr = 23 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os23, 2)
                End If
                If vr = 24 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Os24, 2)
                End If

                'Ob1···Ob24
                If vr = 1 Then
                    ' Column 4 gets the month's interest. It is appended only after the principal,
                    ' so the order of these block groups decides the column order.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob1, 2)
                End If
                If vr = 2 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob2, 2)
                End If
                If vr = 3 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob3, 2)
                End If
                If vr = 4 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob4, 2)
                End If
                If vr = 5 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob5, 2)
                End If
                If vr = 6 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob6, 2)
                End If
                If vr = 7 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob7, 2)
                End If
                If vr = 8 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob8, 2)
                End If
                If vr = 9 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob9, 2)
                End If
                If vr = 10 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob10, 2)
                End If
                If vr = 11 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob11, 2)
                End If
                If vr = 12 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob12, 2)
                End If
                If vr = 13 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob13, 2)
                End If
                If vr = 14 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob14, 2)
                End If
                If vr = 15 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob15, 2)
                End If
                If vr = 16 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob16, 2)
                End If
                If vr = 17 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob17, 2)
                End If
                If vr = 18 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob18, 2)
                End If
                If vr = 19 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob19, 2)
                End If
                If vr = 20 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob20, 2)
                End If
                If vr = 21 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob21, 2)
                End If
                If vr = 22 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob22, 2)
                End If
                If vr = 23 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob23, 2)
                End If
                If vr = 24 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob24, 2)
                End If

                ' Column 5 is the monthly share of the regular fee, the same on every row: a 144
                ' total over 12 months shows 12.
                frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(5).Text = Math.Round(RegCom / CountPerPaid, 2)

                'Sum1···Sum23
                If vr = 1 Then
                    ' Column 6 shows the balance owed before this month's payment: the full
                    ' CreditSum for month 1, and for month k the Sum value left after k - 1
                    ' payments.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(CreditSum, 2)
                End If
                If vr = 2 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum1, 2)
                End If
                If vr = 3 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum2, 2)
                End If
                If vr = 4 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum3, 2)
                End If
                If vr = 5 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum4, 2)
                End If
                If vr = 6 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum5, 2)
                End If
                If vr = 7 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum6, 2)
                End If
                If vr = 8 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum7, 2)
                End If
                If vr = 9 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum8, 2)
                End If
                If vr = 10 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum9, 2)
                End If
                If vr = 11 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum10, 2)
                End If
                If vr = 12 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum11, 2)
                End If
                If vr = 13 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum12, 2)
                End If
                If vr = 14 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum13, 2)
                End If
                If vr = 15 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum14, 2)
                End If
                If vr = 16 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum15, 2)
                End If
                If vr = 17 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum16, 2)
                End If
                If vr = 18 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum17, 2)
                End If
                If vr = 19 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum18, 2)
                End If
                If vr = 20 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum19, 2)
                End If
                If vr = 21 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum20, 2)
                End If
                If vr = 22 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum21, 2)
                End If
                If vr = 23 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum22, 2)
                End If
                If vr = 24 Then
                    ' Month 24 shows Sum23, the balance owed just before the final payment.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Sum23, 2)
                End If

            Next vr

            'Новые результаты
            frmM.lvsResult.Items(0).SubItems(1).Text = (CDbl(frmM.lblCreditSumAll.Text) - OneCom).ToString & " " & frmM.lblCreditVal1.Text
            ' The first lvsResult row must already exist with at least five subitems, because
            ' these lines only change their text. Column 1, set just above, is the grand total
            ' less the one-off fee, parsed back from lblCreditSumAll by CDbl in the current
            ' culture. Column 2 is the financed amount. Each value is followed by the currency
            ' symbol.
            frmM.lvsResult.Items(0).SubItems(2).Text = CreditSum.ToString & " " & frmM.lblCreditVal1.Text
            ' Column 3 copies the interest-only label text, which was already rounded to two
            ' places.
            frmM.lvsResult.Items(0).SubItems(3).Text = frmM.lblCreditPercentOnly.Text.ToString & " " & frmM.lblCreditVal1.Text
            ' Column 4 shows the regular fee total for the whole term, written through ToString
            ' without rounding.
            frmM.lvsResult.Items(0).SubItems(4).Text = RegCom.ToString & " " & frmM.lblCreditVal1.Text

        End If

        '________________________________________________________________________________________________________________
        'дифференцированные платежи
        If frmM.cbCreditType.SelectedIndex = 1 Then

            ' Equal-principal branch. Dif1 is the share of the amount repaid each month and stays
            ' the same in every month.
            Dim Dif1 As Decimal
            ' FirstPay is month 1's payment and ValuePay is month 2's. From there ValuePayK
            ' belongs to month K + 1, so ValuePay23 is month 24. None of these payments includes
            ' the regular fee share.
            Dim FirstPay, ValuePay, ValuePay2, ValuePay3, ValuePay4, ValuePay5, ValuePay6, ValuePay7, ValuePay8, ValuePay9, ValuePay10, ValuePay11, ValuePay12, ValuePay13, ValuePay14, ValuePay15, ValuePay16, ValuePay17, ValuePay18, ValuePay19, ValuePay20, ValuePay21, ValuePay22, ValuePay23 As Double

            ' This branch has no effective-rate figure, so that label reads a dash and is hidden
            ' together with its currency sign.
            frmM.lblCreditEffect.Text = "-"
            frmM.lblCreditVal6.Visible = False
            frmM.lblCreditEffect.Visible = False

            'Вычисление с помощью диф:
            For vr = 1 To CountPerPaid

                'расчет на первый месяц
                If vr = 1 Then

                    ' 12000 over 12 months gives 1000 a month. Dif1 is set only in month 1, and
                    ' the later blocks rely on it keeping that value through the loop.
                    Dif1 = CreditSum / CountPerPaid
                    ' For month 1 the opening balance is simply the full amount, which gives
                    ' interest of 120 at 0.01.
                    sum1 = CreditSum
                    Ob1 = sum1 * PercentSt
                    ' The payment is the principal share plus interest on what is still owed
                    ' before this month: 1000 + (12000 - 1000 * 0) * 0.01 = 1120.
                    FirstPay = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt

                End If
                'расчет на второй месяц
                If vr = 2 Then

                    ' Month 2 opens at 12000 - 1000 * 1 = 11000. Each balance is worked out from
                    ' CreditSum and Dif1, not carried over from the previous month's balance. On a
                    ' one-month term the loop never reaches this block, so this branch writes none
                    ' of the total labels.
                    sum1 = CreditSum - Dif1 * (vr - 1)
                    Ob2 = sum1 * PercentSt
                    ' Month 2 pays 1000 + 110 = 1110.
                    ValuePay = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    ' The payment label shows the first and the current payment, each with the fee
                    ' share added and rounded to whole units: 1120 ... 1110 after month 2. Every
                    ' later block overwrites it, so after the loop it shows the first and the last
                    ' payment.
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay + RegCom / CountPerPaid, 0).ToString
                    ' Interest so far is the payments made so far less the whole amount, so it
                    ' stays negative until the last month: after month 2, 1120 + 1110 - 12000 =
                    ' -9770. Only the value written by the final month of the term remains.
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay - CreditSum, 2)
                    ' Both fees are added in full because these payments leave out the monthly fee
                    ' share.
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay - CreditSum + OneCom + RegCom, 2)
                    ' This is the total paid so far plus both fees. After the last month of the
                    ' example it reaches 12780 with no fees.
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + OneCom + RegCom, 2)

                End If
                'расчет на третий месяц
                If vr = 3 Then

                    sum2 = CreditSum - Dif1 * (vr - 1)
                    Ob3 = sum2 * PercentSt
                    ' Month 3 opens at 10000 owed, with interest 100 and a payment of 1100.
                    ValuePay2 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay2 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + OneCom + RegCom, 2)

                End If
                'расчет на четвертый месяц
                If vr = 4 Then

                    sum3 = CreditSum - Dif1 * (vr - 1)
                    Ob4 = sum3 * PercentSt
                    ' Month 4 opens at 9000 owed, with interest 90 and a payment of 1090.
                    ValuePay3 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay3 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + OneCom + RegCom, 2)

                End If
                'расчет на пятый месяц
                If vr = 5 Then

                    sum4 = CreditSum - Dif1 * (vr - 1)
                    Ob5 = sum4 * PercentSt
                    ' Month 5 opens at 8000 owed, with interest 80 and a payment of 1080.
                    ValuePay4 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay4 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + OneCom + RegCom, 2)

                End If
                'расчет на шестой месяц
                If vr = 6 Then

                    sum5 = CreditSum - Dif1 * (vr - 1)
                    Ob6 = sum5 * PercentSt
                    ' Month 6 opens at 7000 owed, with interest 70 and a payment of 1070.
                    ValuePay5 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay5 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + OneCom + RegCom, 2)

                End If
                'расчет на седьмой месяц
                If vr = 7 Then

                    sum6 = CreditSum - Dif1 * (vr - 1)
                    Ob7 = sum6 * PercentSt
                    ' Month 7 opens at 6000 owed, with interest 60 and a payment of 1060.
                    ValuePay6 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay6 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + OneCom + RegCom, 2)

                End If
                'расчет на восьмой месяц
                If vr = 8 Then

                    sum7 = CreditSum - Dif1 * (vr - 1)
                    Ob8 = sum7 * PercentSt
                    ' Month 8 opens at 5000 owed, with interest 50 and a payment of 1050.
                    ValuePay7 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay7 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + OneCom + RegCom, 2)

                End If
                'расчет на девятый месяц
                If vr = 9 Then

                    sum8 = CreditSum - Dif1 * (vr - 1)
                    Ob9 = sum8 * PercentSt
                    ' Month 9 opens at 4000 owed, with interest 40 and a payment of 1040.
                    ValuePay8 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay8 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + OneCom + RegCom, 2)

                End If
                'расчет на десятый месяц
                If vr = 10 Then

                    sum9 = CreditSum - Dif1 * (vr - 1)
                    Ob10 = sum9 * PercentSt
                    ' Month 10 opens at 3000 owed, with interest 30 and a payment of 1030.
                    ValuePay9 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay9 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + OneCom + RegCom, 2)

                End If
                'расчет на одиннадцатый месяц
                If vr = 11 Then

                    sum10 = CreditSum - Dif1 * (vr - 1)
                    Ob11 = sum10 * PercentSt
                    ' Month 11 opens at 2000 owed, with interest 20 and a payment of 1020.
                    ValuePay10 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay10 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + OneCom + RegCom, 2)

                End If
                'расчет на двенадцатый месяц
                If vr = 12 Then

                    sum11 = CreditSum - Dif1 * (vr - 1)
                    Ob12 = sum11 * PercentSt
                    ' Month 12 opens at 1000 owed, with interest 10 and a payment of 1010.
                    ValuePay11 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay11 + RegCom / CountPerPaid, 0).ToString
                    ' On a 12-month term this block writes the final figures. The payments add up
                    ' to 12780, so interest is 780, and the payment label reads 1120 ... 1010.
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + OneCom + RegCom, 2)

                End If
                'расчет на тринадцатый месяц
                If vr = 13 Then

                    ' Blocks from month 13 on run only on longer terms. Each adds one more
                    ' ValuePay to the sums it writes into the labels.
                    sum12 = CreditSum - Dif1 * (vr - 1)
                    Ob13 = sum12 * PercentSt
                    ValuePay12 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay12 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + OneCom + RegCom, 2)

                End If
                'расчет на четырнадцатый месяц
                If vr = 14 Then

                    sum13 = CreditSum - Dif1 * (vr - 1)
                    Ob14 = sum13 * PercentSt
                    ValuePay13 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay13 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + OneCom + RegCom, 2)

                End If
                'расчет на пятнадцатый месяц
                If vr = 15 Then

                    sum14 = CreditSum - Dif1 * (vr - 1)
                    Ob15 = sum14 * PercentSt
                    ValuePay14 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay14 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + OneCom + RegCom, 2)

                End If
                'расчет на шестнадцатый месяц
                If vr = 16 Then

                    sum15 = CreditSum - Dif1 * (vr - 1)
                    Ob16 = sum15 * PercentSt
                    ValuePay15 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay15 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + OneCom + RegCom, 2)

                End If
                'расчет на семнадцатый месяц
                If vr = 17 Then

                    sum16 = CreditSum - Dif1 * (vr - 1)
                    Ob17 = sum16 * PercentSt
                    ValuePay16 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay16 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + OneCom + RegCom, 2)

                End If
                'расчет на восемнадцатый месяц
                If vr = 18 Then

                    sum17 = CreditSum - Dif1 * (vr - 1)
                    Ob18 = sum17 * PercentSt
                    ValuePay17 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay17 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + OneCom + RegCom, 2)

                End If
                'расчет на девятнадцатый месяц
                If vr = 19 Then

                    sum18 = CreditSum - Dif1 * (vr - 1)
                    Ob19 = sum18 * PercentSt
                    ValuePay18 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay18 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + OneCom + RegCom, 2)

                End If
                'расчет на двадцатый месяц
                If vr = 20 Then

                    sum19 = CreditSum - Dif1 * (vr - 1)
                    Ob20 = sum19 * PercentSt
                    ValuePay19 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay19 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + OneCom + RegCom, 2)

                End If
                'расчет на двадцать первый месяц
                If vr = 21 Then

                    sum20 = CreditSum - Dif1 * (vr - 1)
                    Ob21 = sum20 * PercentSt
                    ValuePay20 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay20 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + OneCom + RegCom, 2)

                End If
                'расчет на двадцать второй месяц
                If vr = 22 Then

                    sum21 = CreditSum - Dif1 * (vr - 1)
                    Ob22 = sum21 * PercentSt
                    ValuePay21 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay21 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + ValuePay21 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + ValuePay21 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + ValuePay21 + OneCom + RegCom, 2)

                End If
                'расчет на двадцать третий месяц
                If vr = 23 Then

                    sum22 = CreditSum - Dif1 * (vr - 1)
                    Ob23 = sum22 * PercentSt
                    ValuePay22 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay22 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + ValuePay21 + ValuePay22 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + ValuePay21 + ValuePay22 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + ValuePay21 + ValuePay22 + OneCom + RegCom, 2)

                End If
                'расчет на двадцать четвертый месяц
                If vr = 24 Then

                    ' Month 24 is the last block. For 24000 over 24 months at 0.01 the principal
                    ' share is 1000, month 24 opens at 1000 owed, and the final payment is 1000 +
                    ' 10 = 1010.
                    sum23 = CreditSum - Dif1 * (vr - 1)
                    Ob24 = sum23 * PercentSt
                    ValuePay23 = Dif1 + (CreditSum - Dif1 * (vr - 1)) * PercentSt
                    frmM.lblCreditOnePaid.Text = Math.Round(FirstPay + RegCom / CountPerPaid, 0).ToString & " ... " & Math.Round(ValuePay23 + RegCom / CountPerPaid, 0).ToString
                    frmM.lblCreditPercentOnly.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + ValuePay21 + ValuePay22 + ValuePay23 - CreditSum, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + ValuePay21 + ValuePay22 + ValuePay23 - CreditSum + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(FirstPay + ValuePay + ValuePay2 + ValuePay3 + ValuePay4 + ValuePay5 + ValuePay6 + ValuePay7 + ValuePay8 + ValuePay9 + ValuePay10 + ValuePay11 + ValuePay12 + ValuePay13 + ValuePay14 + ValuePay15 + ValuePay16 + ValuePay17 + ValuePay18 + ValuePay19 + ValuePay20 + ValuePay21 + ValuePay22 + ValuePay23 + OneCom + RegCom, 2)

                End If

                ' Rows are built the same way as in the level-payment branch: the item text
                ' becomes the month number and the date is the start date plus vr months.
                frmM.lvCreditDetails.Items.Add(CStr(vr - 1)).Text = CStr(vr)
                DateTMP = frmM.dtpCreditDate.Value
                DateNzz = DateTMP.AddMonths(vr)
                frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(1).Text = Format((DateNzz), "MMM yyyy")

                'FirstPay, ValuePay···ValuePay23
                If vr = 1 Then
                    ' Column 2 holds the payment without the fee share: 1120 for month 1 of the
                    ' example.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(FirstPay, 2)
                End If
                If vr = 2 Then
                    ' From month 2 on, the payment comes from ValuePay, one month behind in
                    ' numbering: month 2 shows ValuePay, 1110.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay, 2)
                End If
                If vr = 3 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay2, 2)
                End If
                If vr = 4 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay3, 2)
                End If
                If vr = 5 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay4, 2)
                End If
                If vr = 6 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay5, 2)
                End If
                If vr = 7 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay6, 2)
                End If
                If vr = 8 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay7, 2)
                End If
                If vr = 9 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay8, 2)
                End If
                If vr = 10 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay9, 2)
                End If
                If vr = 11 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay10, 2)
                End If
                If vr = 12 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay11, 2)
                End If
                If vr = 13 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay12, 2)
                End If
                If vr = 14 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay13, 2)
                End If
                If vr = 15 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay14, 2)
                End If
                If vr = 16 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay15, 2)
                End If
                If vr = 17 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay16, 2)
                End If
                If vr = 18 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay17, 2)
                End If
                If vr = 19 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay18, 2)
                End If
                If vr = 20 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay19, 2)
                End If
                If vr = 21 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay20, 2)
                End If
                If vr = 22 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay21, 2)
                End If
                If vr = 23 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay22, 2)
                End If
                If vr = 24 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(ValuePay23, 2)
                End If

                ' Column 3 shows the constant principal share Dif1 on every row.
                frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(Dif1, 2)

                'Ob1···Ob24
                If vr = 1 Then
                    ' Column 4 shows the month's interest, worked out from that month's opening
                    ' balance.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob1, 2)
                End If
                If vr = 2 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob2, 2)
                End If
                If vr = 3 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob3, 2)
                End If
                If vr = 4 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob4, 2)
                End If
                If vr = 5 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob5, 2)
                End If
                If vr = 6 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob6, 2)
                End If
                If vr = 7 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob7, 2)
                End If
                If vr = 8 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob8, 2)
                End If
                If vr = 9 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob9, 2)
                End If
                If vr = 10 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob10, 2)
                End If
                If vr = 11 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob11, 2)
                End If
                If vr = 12 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob12, 2)
                End If
                If vr = 13 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob13, 2)
                End If
                If vr = 14 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob14, 2)
                End If
                If vr = 15 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob15, 2)
                End If
                If vr = 16 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob16, 2)
                End If
                If vr = 17 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob17, 2)
                End If
                If vr = 18 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob18, 2)
                End If
                If vr = 19 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob19, 2)
                End If
                If vr = 20 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob20, 2)
                End If
                If vr = 21 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob21, 2)
                End If
                If vr = 22 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob22, 2)
                End If
                If vr = 23 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob23, 2)
                End If
                If vr = 24 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob24, 2)
                End If

                ' Column 5 shows the fee share, RegCom / CountPerPaid, the same on every row as in
                ' the other branches.
                frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(5).Text = Math.Round(RegCom / CountPerPaid, 2)

                'sum1···sum23
                If vr = 1 Then
                    ' Column 6 shows the balance before the month's payment: CreditSum for month
                    ' 1, and CreditSum - Dif1 * (k - 1) for month k.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(CreditSum, 2)
                End If
                If vr = 2 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum1, 2)
                End If
                If vr = 3 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum2, 2)
                End If
                If vr = 4 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum3, 2)
                End If
                If vr = 5 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum4, 2)
                End If
                If vr = 6 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum5, 2)
                End If
                If vr = 7 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum6, 2)
                End If
                If vr = 8 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum7, 2)
                End If
                If vr = 9 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum8, 2)
                End If
                If vr = 10 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum9, 2)
                End If
                If vr = 11 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum10, 2)
                End If
                If vr = 12 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum11, 2)
                End If
                If vr = 13 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum12, 2)
                End If
                If vr = 14 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum13, 2)
                End If
                If vr = 15 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum14, 2)
                End If
                If vr = 16 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum15, 2)
                End If
                If vr = 17 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum16, 2)
                End If
                If vr = 18 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum17, 2)
                End If
                If vr = 19 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum18, 2)
                End If
                If vr = 20 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum19, 2)
                End If
                If vr = 21 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum20, 2)
                End If
                If vr = 22 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum21, 2)
                End If
                If vr = 23 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum22, 2)
                End If
                If vr = 24 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum23, 2)
                End If

            Next vr

            'Новые результаты
            frmM.lvsResult.Items(0).SubItems(1).Text = (CDbl(frmM.lblCreditSumAll.Text) - OneCom).ToString & " " & frmM.lblCreditVal1.Text
            ' These are the same summary columns as in the level-payment branch. Here
            ' lblCreditSumAll already includes RegCom once, so column 1 comes to the payments plus
            ' the regular fees, as it does there.
            frmM.lvsResult.Items(0).SubItems(2).Text = CreditSum.ToString & " " & frmM.lblCreditVal1.Text
            frmM.lvsResult.Items(0).SubItems(3).Text = frmM.lblCreditPercentOnly.Text.ToString & " " & frmM.lblCreditVal1.Text
            frmM.lvsResult.Items(0).SubItems(4).Text = RegCom.ToString & " " & frmM.lblCreditVal1.Text

        End If
        '________________________________________________________________________________________________________________

        If frmM.cbCreditType.SelectedIndex = 2 Then

            ' Fixed-payment branch. The user sets the monthly amount in txtCreditPrePay and the
            ' schedule follows the balance down month by month; no effective rate is shown.
            frmM.lblCreditEffect.Text = "-"
            frmM.lblCreditVal6.Visible = False
            frmM.lblCreditEffect.Visible = False

            ' CDec reads by the current culture and throws on empty or non-numeric text. This text
            ' is not given the rewrite of periods.
            Dim VPL As Decimal = CDec(frmM.txtCreditPrePay.Text)
            ' MaxCP estimates how many full payments cover the amount, ignoring interest. It is
            ' set only in month 2, so it stays at its initial 0 during month 1 and on a one-month
            ' term.
            Dim MaxCP As Double
            ' VP1 to VP24 hold the part of each month's fixed payment left for the balance once
            ' interest is taken out.
            Dim VP1, VP2, VP3, VP4, VP5, VP6, VP7, VP8, VP9, VP10, VP11, VP12, VP13, VP14, VP15, VP16, VP17, VP18, VP19, VP20, VP21, VP22, VP23, VP24 As Double
            ' Diff2 to Diff24 hold the balance owed at the start of months 2 to 24; month 1 uses
            ' sum1.
            Dim Diff2, Diff3, Diff4, Diff5, Diff6, Diff7, Diff8, Diff9, Diff10, Diff11, Diff12, Diff13, Diff14, Diff15, Diff16, Diff17, Diff18, Diff19, Diff20, Diff21, Diff22, Diff23, Diff24 As Decimal

            'Вычисление характер:
            For vr = 1 To CountPerPaid

                'расчет на первый месяц
                If vr = 1 Then

                    ' Example: 12000 at 0.01 with a payment of 2000. Month 1 opens at 12000,
                    ' interest is 120, and 2000 - 120 = 1880 goes to the balance. Each block reads
                    ' the previous block's Diff and VP, so the blocks depend on running in month
                    ' order.
                    sum1 = CreditSum
                    Ob1 = sum1 * PercentSt
                    VP1 = VPL - Ob1

                End If
                'расчет на второй месяц
                If vr = 2 Then
                    ' Month 2 opens at 12000 - 1880 = 10120. Interest of 101.20 leaves 1898.80 for
                    ' the balance.
                    Diff2 = CreditSum - VP1
                    Ob2 = Diff2 * PercentSt
                    VP2 = VPL - Ob2
                    ' The payment label shows the fixed amount plus the fee share, to two places.
                    ' Every later month writes the same value.
                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    ' 12000 / 2000 rounds to 6. Math.Round sends halves to even, so 12000 / 4800 =
                    ' 2.5 gives 2. A payment of zero makes this Decimal division throw. Column 2
                    ' later shows the fixed payment only on rows up to MaxCP.
                    MaxCP = Math.Round(CreditSum / VPL, 0)

                    ' These three labels are rewritten in every month from 2 to 24, so after the
                    ' loop they hold the values of the last of those months. Each combines the
                    ' whole-payment estimate VPL * MaxCP with that month's balance and interest, the
                    ' first two with CreditSum as well.
                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff2 + Ob2, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff2 + Ob2 + OneCom + RegCom, 2)
                    ' In the example after month 2, with no fees, this label reads 6 * 2000 +
                    ' 10120 + 101.20 = 22221.20. The interest label reads 12000 - 12000 + 10120 +
                    ' 101.20 = 10221.20.
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff2 + Ob2 + OneCom + RegCom, 2)

                End If
                'расчет на третий месяц
                If vr = 3 Then
                    ' Month 3 opens at 10120 - 1898.80 = 8221.20, with interest 82.21 and a
                    ' principal part of 1917.79.
                    Diff3 = Diff2 - VP2
                    Ob3 = Diff3 * PercentSt
                    VP3 = VPL - Ob3
                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff3 + Ob3, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff3 + Ob3 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff3 + Ob3 + OneCom + RegCom, 2)
                End If
                'расчет на четвертый месяц
                If vr = 4 Then
                    ' Month 4 opens at 6303.41, with interest 63.03 and a principal part of
                    ' 1936.97.
                    Diff4 = Diff3 - VP3
                    Ob4 = Diff4 * PercentSt
                    VP4 = VPL - Ob4

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff4 + Ob4, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff4 + Ob4 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff4 + Ob4 + OneCom + RegCom, 2)
                End If
                'расчет на пятый месяц
                If vr = 5 Then
                    ' Month 5 opens at 4366.45 owed, with interest 43.66 and a principal part of
                    ' 1956.34.
                    Diff5 = Diff4 - VP4
                    Ob5 = Diff5 * PercentSt
                    VP5 = VPL - Ob5

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff5 + Ob5, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff5 + Ob5 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff5 + Ob5 + OneCom + RegCom, 2)
                End If
                'расчет на шестой месяц
                If vr = 6 Then
                    ' Month 6 opens at 2410.11 owed, with interest 24.10 and a principal part of
                    ' 1975.90. The interest-only label now reads 2410.11 + 24.10 = 2434.21.
                    Diff6 = Diff5 - VP5
                    Ob6 = Diff6 * PercentSt
                    VP6 = VPL - Ob6

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff6 + Ob6, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff6 + Ob6 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff6 + Ob6 + OneCom + RegCom, 2)
                End If
                'расчет на седьмой месяц
                If vr = 7 Then
                    ' In month 7 only 434.21 is owed and interest is 4.34, yet VP7 is still 2000 -
                    ' 4.34 = 1995.66, more than the balance.
                    Diff7 = Diff6 - VP6
                    Ob7 = Diff7 * PercentSt
                    VP7 = VPL - Ob7

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff7 + Ob7, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff7 + Ob7 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff7 + Ob7 + OneCom + RegCom, 2)
                End If
                'расчет на восьмой месяц
                If vr = 8 Then
                    ' Month 8 opens at 434.21 - 1995.66 = -1561.45, so the balance and its
                    ' interest go negative and the interest label reads -1577.06. The balance may
                    ' drop below zero in these blocks; the checks at the end of the term act on
                    ' it.
                    Diff8 = Diff7 - VP7
                    Ob8 = Diff8 * PercentSt
                    VP8 = VPL - Ob8

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff8 + Ob8, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff8 + Ob8 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff8 + Ob8 + OneCom + RegCom, 2)
                End If
                'расчет на девятый месяц
                If vr = 9 Then
                    ' Later months repeat the same chain for longer terms, each reading the Diff
                    ' and VP of the month before.
                    Diff9 = Diff8 - VP8
                    Ob9 = Diff9 * PercentSt
                    VP9 = VPL - Ob9

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff9 + Ob9, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff9 + Ob9 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff9 + Ob9 + OneCom + RegCom, 2)
                End If
                'расчет на десятый месяц
                If vr = 10 Then
                    Diff10 = Diff9 - VP9
                    Ob10 = Diff10 * PercentSt
                    VP10 = VPL - Ob10

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff10 + Ob10, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff10 + Ob10 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff10 + Ob10 + OneCom + RegCom, 2)
                End If
                'расчет на одиннадцатый месяц
                If vr = 11 Then
                    Diff11 = Diff10 - VP10
                    Ob11 = Diff11 * PercentSt
                    VP11 = VPL - Ob11

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff11 + Ob11, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff11 + Ob11 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff11 + Ob11 + OneCom + RegCom, 2)
                End If
                'расчет на двенадцатый месяц
                If vr = 12 Then
                    Diff12 = Diff11 - VP11
                    Ob12 = Diff12 * PercentSt
                    VP12 = VPL - Ob12

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff12 + Ob12, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff12 + Ob12 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff12 + Ob12 + OneCom + RegCom, 2)
                End If
                'расчет на тринадцатый месяц
                If vr = 13 Then
                    Diff13 = Diff12 - VP12
                    Ob13 = Diff13 * PercentSt
                    VP13 = VPL - Ob13

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff13 + Ob13, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff13 + Ob13 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff13 + Ob13 + OneCom + RegCom, 2)
                End If
                'расчет на четырнадцатый месяц
                If vr = 14 Then
                    Diff14 = Diff13 - VP13
                    Ob14 = Diff14 * PercentSt
                    VP14 = VPL - Ob14

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff14 + Ob14, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff14 + Ob14 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff14 + Ob14 + OneCom + RegCom, 2)
                End If
                'расчет на пятнадцатый месяц
                If vr = 15 Then
                    Diff15 = Diff14 - VP14
                    Ob15 = Diff15 * PercentSt
                    VP15 = VPL - Ob15

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff15 + Ob15, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff15 + Ob15 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff15 + Ob15 + OneCom + RegCom, 2)
                End If
                'расчет на шестнадцатый месяц
                If vr = 16 Then
                    Diff16 = Diff15 - VP15
                    Ob16 = Diff16 * PercentSt
                    VP16 = VPL - Ob16

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff16 + Ob16, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff16 + Ob16 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff16 + Ob16 + OneCom + RegCom, 2)
                End If
                'расчет на семнадцатый месяц
                If vr = 17 Then
                    Diff17 = Diff16 - VP16
                    Ob17 = Diff17 * PercentSt
                    VP17 = VPL - Ob17

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff17 + Ob17, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff17 + Ob17 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff17 + Ob17 + OneCom + RegCom, 2)
                End If
                'расчет на восемнадцатый месяц
                If vr = 18 Then
                    Diff18 = Diff17 - VP17
                    Ob18 = Diff18 * PercentSt
                    VP18 = VPL - Ob18

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff18 + Ob18, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff18 + Ob18 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff18 + Ob18 + OneCom + RegCom, 2)
                End If
                'расчет на девятнадцатый месяц
                If vr = 19 Then
                    Diff19 = Diff18 - VP18
                    Ob19 = Diff19 * PercentSt
                    VP19 = VPL - Ob19

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff19 + Ob19, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff19 + Ob19 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff19 + Ob19 + OneCom + RegCom, 2)
                End If
                'расчет на двадцатый месяц
                If vr = 20 Then
                    Diff20 = Diff19 - VP19
                    Ob20 = Diff20 * PercentSt
                    VP20 = VPL - Ob20

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff20 + Ob20, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff20 + Ob20 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff20 + Ob20 + OneCom + RegCom, 2)
                End If
                'расчет на двадцать первый месяц
                If vr = 21 Then
                    Diff21 = Diff20 - VP20
                    Ob21 = Diff21 * PercentSt
                    VP21 = VPL - Ob21

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff21 + Ob21, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff21 + Ob21 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff21 + Ob21 + OneCom + RegCom, 2)
                End If
                'расчет на двадцать второй месяц
                If vr = 22 Then
                    Diff22 = Diff21 - VP21
                    Ob22 = Diff22 * PercentSt
                    VP22 = VPL - Ob22

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff22 + Ob22, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff22 + Ob22 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff22 + Ob22 + OneCom + RegCom, 2)
                End If
                'расчет на двадцать третий месяц
                If vr = 23 Then
                    Diff23 = Diff22 - VP22
                    Ob23 = Diff23 * PercentSt
                    VP23 = VPL - Ob23

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff23 + Ob23, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff23 + Ob23 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff23 + Ob23 + OneCom + RegCom, 2)
                End If
                'расчет на двадцать четвертый месяц
                If vr = 24 Then
                    ' Month 24 is the last block with its own variables; a longer term matches
                    ' none of them.
                    Diff24 = Diff23 - VP23
                    Ob24 = Diff24 * PercentSt
                    VP24 = VPL - Ob24

                    frmM.lblCreditOnePaid.Text = Math.Round(VPL + RegCom / CountPerPaid, 2).ToString

                    frmM.lblCreditPercentOnly.Text = Math.Round(CreditSum - VPL * MaxCP + Diff24 + Ob24, 2)
                    frmM.lblCreditPercentAll.Text = Math.Round(CreditSum - VPL * MaxCP + Diff24 + Ob24 + OneCom + RegCom, 2)
                    frmM.lblCreditSumAll.Text = Math.Round(VPL * MaxCP + Diff24 + Ob24 + OneCom + RegCom, 2)
                End If

                ' Rows are added the same way as in the other branches, with the month number and
                ' the start date plus vr months.
                frmM.lvCreditDetails.Items.Add(CStr(vr - 1)).Text = CStr(vr)
                DateTMP = frmM.dtpCreditDate.Value
                DateNzz = DateTMP.AddMonths(vr)
                frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(1).Text = Format((DateNzz), "MMM yyyy")


                If vr = 1 Then
                    ' Month 1 always shows the fixed payment in column 2.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(VPL, 2)
                ElseIf MaxCP >= vr And vr <> 1 Then
                    ' Rows up to MaxCP also show the fixed payment: with MaxCP at 6, months 2 to 6
                    ' read 2000.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = Math.Round(VPL, 2)
                Else
                    ' Rows past MaxCP show the interest label as it stands after this month's
                    ' block: 438.55 for month 7 and -1577.06 for month 8 in the example. The
                    ' checks at the end of the term read this column.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(2).Text = frmM.lblCreditPercentOnly.Text
                End If


                If vr = 1 Then
                    ' Column 3 shows the month's principal part VP: 1880 for month 1 of the
                    ' example.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP1, 2)
                End If
                If vr = 2 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP2, 2)
                End If
                If vr = 3 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP3, 2)
                End If
                If vr = 4 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP4, 2)
                End If
                If vr = 5 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP5, 2)
                End If
                If vr = 6 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP6, 2)
                End If
                If vr = 7 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP7, 2)
                End If
                If vr = 8 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP8, 2)
                End If
                If vr = 9 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP9, 2)
                End If
                If vr = 10 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP10, 2)
                End If
                If vr = 11 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP11, 2)
                End If
                If vr = 12 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP12, 2)
                End If
                If vr = 13 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP13, 2)
                End If
                If vr = 14 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP14, 2)
                End If
                If vr = 15 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP15, 2)
                End If
                If vr = 16 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP16, 2)
                End If
                If vr = 17 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP17, 2)
                End If
                If vr = 18 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP18, 2)
                End If
                If vr = 19 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP19, 2)
                End If
                If vr = 20 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP20, 2)
                End If
                If vr = 21 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP21, 2)
                End If
                If vr = 22 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP22, 2)
                End If
                If vr = 23 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP23, 2)
                End If
                If vr = 24 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(3).Text = Math.Round(VP24, 2)
                End If

                If vr = 1 Then
                    ' Column 4 shows the month's interest, which is negative once the balance has
                    ' gone below zero.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob1, 2)
                End If
                If vr = 2 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob2, 2)
                End If
                If vr = 3 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob3, 2)
                End If
                If vr = 4 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob4, 2)
                End If
                If vr = 5 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob5, 2)
                End If
                If vr = 6 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob6, 2)
                End If
                If vr = 7 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob7, 2)
                End If
                If vr = 8 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob8, 2)
                End If
                If vr = 9 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob9, 2)
                End If
                If vr = 10 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob10, 2)
                End If
                If vr = 11 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob11, 2)
                End If
                If vr = 12 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob12, 2)
                End If
                If vr = 13 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob13, 2)
                End If
                If vr = 14 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob14, 2)
                End If
                If vr = 15 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob15, 2)
                End If
                If vr = 16 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob16, 2)
                End If
                If vr = 17 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob17, 2)
                End If
                If vr = 18 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob18, 2)
                End If
                If vr = 19 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob19, 2)
                End If
                If vr = 20 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob20, 2)
                End If
                If vr = 21 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob21, 2)
                End If
                If vr = 22 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob22, 2)
                End If
                If vr = 23 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob23, 2)
                End If
                If vr = 24 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(4).Text = Math.Round(Ob24, 2)
                End If

                ' Column 5 shows the fee share, RegCom / CountPerPaid.
                frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(5).Text = Math.Round(RegCom / CountPerPaid, 2)

                If vr = 1 Then
                    ' Column 6 shows the opening balance: sum1 for month 1 and Diff for month k
                    ' after that. Month 8 of the example shows -1561.45.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(sum1, 2)
                End If
                If vr = 2 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff2, 2)
                End If
                If vr = 3 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff3, 2)
                End If
                If vr = 4 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff4, 2)
                End If
                If vr = 5 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff5, 2)
                End If
                If vr = 6 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff6, 2)
                End If
                If vr = 7 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff7, 2)
                End If
                If vr = 8 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff8, 2)
                End If
                If vr = 9 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff9, 2)
                End If
                If vr = 10 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff10, 2)
                End If
                If vr = 11 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff11, 2)
                End If
                If vr = 12 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff12, 2)
                End If
                If vr = 13 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff13, 2)
                End If
                If vr = 14 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff14, 2)
                End If
                If vr = 15 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff15, 2)
                End If
                If vr = 16 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff16, 2)
                End If
                If vr = 17 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff17, 2)
                End If
                If vr = 18 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff18, 2)
                End If
                If vr = 19 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff19, 2)
                End If
                If vr = 20 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff20, 2)
                End If
                If vr = 21 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff21, 2)
                End If
                If vr = 22 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff22, 2)
                End If
                If vr = 23 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff23, 2)
                End If
                If vr = 24 Then
                    frmM.lvCreditDetails.Items(vr - 1).SubItems.Add(6).Text = Math.Round(Diff24, 2)
                End If

                ' This runs once, on the last row of the term, after all of that row's columns
                ' have been added.
                If vr = CountPerPaid Then
                    ' The last row's column 3 is overwritten with its opening balance, so the
                    ' final principal part equals what was still owed: 434.21 for month 7 on a
                    ' 7-month term.
                    frmM.lvCreditDetails.Items(vr - 1).SubItems(3).Text = frmM.lvCreditDetails.Items(vr - 1).SubItems(6).Text
                    ' Any exception in these checks is caught and ends them, including the one
                    ' thrown when Items is given a negative index. The loop then finishes and the
                    ' summary below is written.
                    Try
                        ' The checks lower the counter by months, so a term given in years is
                        ' first given in months: 2 years become 24 months.
                        If frmM.cbCreditPeriodMY.SelectedIndex <> 0 Then
                            frmM.nudCreditPeriod.Value = CountPerPaid
                            frmM.cbCreditPeriodMY.SelectedIndex = 0
                        End If
                        ' Val reads the leading number with a period as the separator, which is
                        ' enough to tell the sign: -1577,07 gives -1577. In the 8-month example
                        ' the last row shows -1577.06, so it is removed, the term drops to 7 and
                        ' Apply is clicked. Exit Sub then skips the summary and the warning.
                        If Val(frmM.lvCreditDetails.Items(vr - 1).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 1).Remove()
                            ' A NumericUpDown throws when Value is set below its Minimum. The
                            ' Catch swallows that after the row has already been removed and
                            ' before Apply is clicked.
                            frmM.nudCreditPeriod.Value -= 1
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        ' If the last row is not negative, the row before it is tested; a negative
                        ' value there removes that row only and lowers the term by 2. The k-th
                        ' test looks at the k-th row from the end and lowers the term by k.
                        If Val(frmM.lvCreditDetails.Items(vr - 2).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 2).Remove()
                            frmM.nudCreditPeriod.Value -= 2
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        ' This tests the third row from the end and lowers the term by 3 if it is
                        ' negative.
                        If Val(frmM.lvCreditDetails.Items(vr - 3).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 3).Remove()
                            frmM.nudCreditPeriod.Value -= 3
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        ' On a term of n months, the test for row vr - n reads index 0. The test
                        ' after it asks for index -1, which throws and is caught, so the chain
                        ' never reads before the first row.
                        If Val(frmM.lvCreditDetails.Items(vr - 4).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 4).Remove()
                            frmM.nudCreditPeriod.Value -= 4
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        ' Only one row is removed per call, and the first negative row found when
                        ' counting from the end decides how far the term is cut.
                        If Val(frmM.lvCreditDetails.Items(vr - 5).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 5).Remove()
                            frmM.nudCreditPeriod.Value -= 5
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        ' On a 6-month term this test reads the first row, index 0, and the next
                        ' test throws and ends the chain.
                        If Val(frmM.lvCreditDetails.Items(vr - 6).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 6).Remove()
                            frmM.nudCreditPeriod.Value -= 6
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 7).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 7).Remove()
                            frmM.nudCreditPeriod.Value -= 7
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 8).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 8).Remove()
                            frmM.nudCreditPeriod.Value -= 8
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 9).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 9).Remove()
                            frmM.nudCreditPeriod.Value -= 9
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 10).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 10).Remove()
                            frmM.nudCreditPeriod.Value -= 10
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 11).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 11).Remove()
                            frmM.nudCreditPeriod.Value -= 11
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        ' On a 12-month term this is the last test that reads a row, at index 12 -
                        ' 12 = 0.
                        If Val(frmM.lvCreditDetails.Items(vr - 12).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 12).Remove()
                            frmM.nudCreditPeriod.Value -= 12
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 13).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 13).Remove()
                            frmM.nudCreditPeriod.Value -= 13
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 14).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 14).Remove()
                            frmM.nudCreditPeriod.Value -= 14
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 15).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 15).Remove()
                            frmM.nudCreditPeriod.Value -= 15
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 16).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 16).Remove()
                            frmM.nudCreditPeriod.Value -= 16
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 17).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 17).Remove()
                            frmM.nudCreditPeriod.Value -= 17
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 18).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 18).Remove()
                            frmM.nudCreditPeriod.Value -= 18
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 19).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 19).Remove()
                            frmM.nudCreditPeriod.Value -= 19
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 20).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 20).Remove()
                            frmM.nudCreditPeriod.Value -= 20
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 21).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 21).Remove()
                            frmM.nudCreditPeriod.Value -= 21
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 22).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 22).Remove()
                            frmM.nudCreditPeriod.Value -= 22
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        If Val(frmM.lvCreditDetails.Items(vr - 23).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 23).Remove()
                            frmM.nudCreditPeriod.Value -= 23
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                        ' On a 24-month term this test reads the first row. On a longer term it
                        ' reads row vr - 24 and the chain ends without an exception.
                        If Val(frmM.lvCreditDetails.Items(vr - 24).SubItems(2).Text) < 0 Then
                            frmM.lvCreditDetails.Items(vr - 24).Remove()
                            frmM.nudCreditPeriod.Value -= 24
                            frmM.btnApply.PerformClick()
                            Exit Sub
                        End If
                    Catch
                    End Try
                End If

            Next vr

            'Новые результаты
            frmM.lvsResult.Items(0).SubItems(1).Text = (CDbl(frmM.lblCreditSumAll.Text) - OneCom).ToString & " " & frmM.lblCreditVal1.Text
            ' These are the same summary columns as in the other branches. The labels they read
            ' hold the values written for the last month of the loop.
            frmM.lvsResult.Items(0).SubItems(2).Text = CreditSum.ToString & " " & frmM.lblCreditVal1.Text
            frmM.lvsResult.Items(0).SubItems(3).Text = frmM.lblCreditPercentOnly.Text.ToString & " " & frmM.lblCreditVal1.Text
            frmM.lvsResult.Items(0).SubItems(4).Text = RegCom.ToString & " " & frmM.lblCreditVal1.Text

            ' If the final interest label is larger than the fixed payment, a warning says the
            ' minimum monthly payment must be more than the payment label's amount, and EraseOnErr
            ' is called. The summary above is already written by then. In the 6-month example
            ' 2434.21 > 2000, so the warning appears; on the 7-month term 438.55 does not set it
            ' off.
            If CDbl(frmM.lblCreditPercentOnly.Text) > VPL Then
                ' At this point lblCreditOnePaid holds the fixed payment plus the fee share,
                ' written in every month from 2 on, followed here by the currency symbol.
                MsgBox("Минимальная сумма ежемесячной платы должна быть более чем " & frmM.lblCreditOnePaid.Text & " " & frmM.lblCreditVal1.Text, MsgBoxStyle.Exclamation, "Предупреждение")
                EraseOnErr()
            End If

        End If


    End Sub
End Class
