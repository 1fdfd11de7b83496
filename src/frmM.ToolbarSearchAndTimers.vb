' Event handlers for the main form's menus, toolbar buttons, search box, timers and custom panel
' painting, routed by the selected tab of CalcTabs (1 converter, 2 geometry, 3 calculator, 4
' finance). btnApply and btnErase read CalcTabs.SelectedIndex and hand the work to cConverter,
' cGeometry, cCalculator, cFinance or cCredit, or click a button on the current tab. TimerProcess
' polls the selected tab to keep SaveIn, the Constants menu and the apply captions in step. A
' conversion is deferred through two ticks of TimerConverter. CalcStrCE compiles an expression at
' run time. Option Compare Text makes every string comparison here, such as the search placeholder
' check, case-insensitive.
Option Compare Text
Imports System.Media
Imports System.Drawing.Drawing2D
Partial Public Class frmM
    Inherits System.Windows.Forms.Form

    Private Sub Result52_TextChanged(sender As Object, e As EventArgs) Handles Result52.TextChanged
        ' Setting Text here raises TextChanged again. The nested call finds no comma, so the
        ' recursion ends (with String.Replace, as for Result1).
        Result52.Text = Result52.Text.Replace(",", ".")
    End Sub
    ''' <summary>
    ''' Shows the options form modelessly, while btnOptions_Click shows the same form modally.
    ''' </summary>
    Private Sub PreferencesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreferencesToolStripMenuItem.Click
        frmOptions.Show()
    End Sub
    Private Sub QuitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitToolStripMenuItem.Click
        ' Closing this form first and then calling Application.Exit also closes any other open
        ' form, such as a modeless options window.
        Me.Close()
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Chooses what to clear by which tab page holds keyboard focus, not by CalcTabs.SelectedIndex.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        ' The calculator branch resets txtResult, V1 and op directly and does not go through
        ' btnErase.
        If tabCalculator.ContainsFocus = True Then
            txtResult.Text = ""
            V1 = 0
            op = Nothing
            lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
        End If
        If tabConverter.ContainsFocus = True Then
            ' btnErase picks its own branch from CalcTabs.SelectedIndex, so this relies on the
            ' focused tab also being the selected one.
            btnErase.PerformClick()
        End If
        If tabGeometry.ContainsFocus = True Then
            btnErase.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Each tab menu item sets SaveIn to the same number as the tab index, and only the calculator
    ''' (3) shows the Constants menu; TimerProcess applies the same values on its next tick.
    ''' </summary>
    Private Sub ConverterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConverterToolStripMenuItem.Click
        CalcTabs.SelectedIndex = 1
        SaveIn = 1
        ConstantsToolStripMenuItem.Visible = False
    End Sub
    Private Sub GeometryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GeometryToolStripMenuItem.Click
        CalcTabs.SelectedIndex = 2
        SaveIn = 2
        ConstantsToolStripMenuItem.Visible = False
    End Sub
    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        CalcTabs.SelectedIndex = 3
        SaveIn = 3
        ConstantsToolStripMenuItem.Visible = True
    End Sub
    Private Sub FinanceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FinanceToolStripMenuItem.Click
        CalcTabs.SelectedIndex = 4
        SaveIn = 4
        ConstantsToolStripMenuItem.Visible = False
    End Sub
    ''' <summary>
    ''' Polls the selected tab on each tick and rewrites SaveIn, Constants menu visibility and the
    ''' captions of btnApply and mnuResult. This keeps them right however the tab was changed. Tab 0
    ''' only disables ToolsCalc.
    ''' </summary>
    Private Sub TimerProcess_Tick(sender As Object, e As EventArgs) Handles TimerProcess.Tick
        If CalcTabs.SelectedIndex = 0 Then
            ToolsCalc.Enabled = False
        End If
        If CalcTabs.SelectedIndex = 1 Then ' Converter
            SaveIn = 1
            ConstantsToolStripMenuItem.Visible = False
            btnApply.Text = "Перевести"
            mnuResult.Text = "Перевести"
            ToolsCalc.Enabled = True
        End If
        If CalcTabs.SelectedIndex = 2 Then ' Geometry
            SaveIn = 2
            ConstantsToolStripMenuItem.Visible = False
            btnApply.Text = "Вычислить"
            mnuResult.Text = "Вычислить"
            ToolsCalc.Enabled = True
        End If
        If CalcTabs.SelectedIndex = 3 Then ' Calculator
            SaveIn = 3
            ConstantsToolStripMenuItem.Visible = True
            btnApply.Text = "Вычислить"
            mnuResult.Text = "Вычислить"
            ToolsCalc.Enabled = True
        End If
        If CalcTabs.SelectedIndex = 4 Then ' Finance
            SaveIn = 4
            ConstantsToolStripMenuItem.Visible = False
            ' With no finance item selected (index -1) neither branch runs, so the captions keep
            ' their previous values.
            If lbFinance.SelectedIndex = 0 Then
                btnApply.Text = "Перевести"
                mnuResult.Text = "Перевести"
                ToolsCalc.Enabled = True
            End If
            If lbFinance.SelectedIndex = 1 Then
                btnApply.Text = "Рассчитать"
                mnuResult.Text = "Рассчитать"
                ToolsCalc.Enabled = True
            End If
        End If
    End Sub
    Private Sub TimerProcessGeo_Tick(sender As Object, e As EventArgs) Handles TimerProcessGeo.Tick
        ' The geometry and converter timers only forward each tick to their helper objects.
        cGeometry.TimerProcessGeo()
    End Sub
    Private Sub TimerProcessConv_Tick(sender As Object, e As EventArgs) Handles TimerProcessConv.Tick
        cConverter.TimerProcessConv()
    End Sub
    Private Sub cbFormalList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFormalList.SelectedIndexChanged
        cGeometry.FormulaGeo()
    End Sub
    Private Sub cbFormalList2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFormalList2.SelectedIndexChanged
        cGeometry.Formula2Geo()
    End Sub
    ''' <summary>
    ''' Enter in any of these four boxes runs btnApply. SuppressKeyPress keeps the key from reaching
    ''' the text box.
    ''' </summary>
    Private Sub Value12_KeyDown(sender As Object, e As KeyEventArgs) Handles Value12.KeyDown, ValueConv.KeyDown, txtResultString.KeyDown, txtValValute.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnApply.PerformClick()
        End If
    End Sub
    Private Sub Value22_KeyDown(sender As Object, e As KeyEventArgs) Handles Value22.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnApply.PerformClick()
        End If
    End Sub
    Private Sub Value32_KeyDown(sender As Object, e As KeyEventArgs) Handles Value32.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            btnApply.PerformClick()
        End If
    End Sub
    Private Sub BugReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BugReportToolStripMenuItem.Click
        ' Process.Start with a web address opens it through the shell in the default browser.
        System.Diagnostics.Process.Start("http://calcexcess.example/support/bug-report-ru.html")
    End Sub
    Private Sub lblPicture_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        cGeometry.lblPicture()
    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureGeo.Click
        ' Hides the picture group and restores the result-name colour. The Result fields hidden by
        ' lblPicture_Click stay hidden until lblResGeoName is clicked.
        gbPicture.Visible = False
        lblResGeoName.ForeColor = Color.Black
    End Sub
    Private Sub gbPicture_Enter(sender As Object, e As EventArgs)
        ' Has the same effect as clicking the picture itself.
        gbPicture.Visible = False
        lblResGeoName.ForeColor = Color.Black
    End Sub
    Private Sub TimerConverter_Tick(sender As Object, e As EventArgs) Handles TimerConverter.Tick
        ' TConv counts ticks. Tick 1 shows the status text and locks btnApply and CalcTabs. Then
        ' control returns to the message loop, so the form can repaint before tick 2 runs the
        ' conversion, which may take a while.
        TConv = TConv + 1
        If TConv = 1 Then
            lblStatusBar.Text = "Конвертируется..."
            btnApply.Enabled = False
            CalcTabs.Enabled = False

        ElseIf TConv = 2 Then
            ' The timer is stopped and TConv reset to 0 before ResultConv, so the next btnApply
            ' starts again from tick 1.
            TimerConverter.Enabled = False
            TConv = 0
            cConverter.ResultConv()
            btnApply.Enabled = True
            CalcTabs.Enabled = True
            lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
        End If
    End Sub
    ''' <summary>
    ''' Dispatches on CalcTabs.SelectedIndex. Only the converter is deferred to a timer; the other
    ''' tabs compute at once.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If CalcTabs.SelectedIndex = 1 Then
            ' An empty input starts no conversion; the error state is reset before the timer
            ' starts.
            If ValueConv.Text <> "" Then
                cConverter.ResetErrorMaxValue()
                TimerConverter.Enabled = True
            End If
        End If
        If CalcTabs.SelectedIndex = 2 Then
            lblStatusBar.Text = "Производится решение геометрической фигуры  " + ListBox2.SelectedItem.ToString
            ' btnApply is disabled only while ResultGeo runs synchronously inside this handler.
            btnApply.Enabled = False
            cGeometry.ResultGeo()
            btnApply.Enabled = True
        End If
        If CalcTabs.SelectedIndex = 3 Then
            ' tcCalcs page 1 is evaluated by cmdResult and page 0 by btnResultString.
            If tcCalcs.SelectedIndex = 1 Then
                cmdResult.PerformClick()
            End If
            If tcCalcs.SelectedIndex = 0 Then
                btnResultString.PerformClick()
            End If
        End If
        If CalcTabs.SelectedIndex = 4 Then
            If lbFinance.SelectedIndex = 0 Then
                ' Currency conversion needs three steps in order: a ping, fetching rates for the
                ' date in dtpValuteDate, then converting. Any exception from these three steps
                ' lands in the catch. The catch reports it as a missing connection and leaves the
                ' handler.
                Try
                    My.Computer.Network.Ping("www.google.ru")
                    lblStatusBar.Text = "Получение курса валют на " + dtpValuteDate.Value.ToShortDateString
                    cFinance.GetCurValute()
                    lblStatusBar.Text = "Конвертация валют..."
                    cFinance.ValuteConv()
                    lblStatusBar.Text = "Перевод валюты " + cbValute.SelectedItem.ToString + " произведен успешно."
                Catch ex As Exception
                    lblStatusBar.Text = "Перевод валюты " + cbValute.SelectedItem.ToString + " произвести не удалось."
                    MsgBox("Отсутствует подключение к Интернету. Получить курс валют на " + dtpValuteDate.Value.ToShortDateString + " невозможно. Конвертацию валют провести нельзя. Пожалуйста, проверьте свои настройки подключения к Сети.", (MsgBoxStyle.OkOnly + MsgBoxStyle.Critical), "Ошибка соединения")
                    Exit Sub
                End Try

            End If
            If lbFinance.SelectedIndex = 1 Then
                Try
                    lblStatusBar.Text = "Производится расчет кредита... "
                    ' Any exception from CreditCalc is treated as invalid credit input.
                    cCredit.CreditCalc()
                    lblStatusBar.Text = "Расчет кредита завершен. Детализация платежей произведена успешно."
                Catch ex As Exception
                    lblStatusBar.Text = "Рассчитать кредит не удалось. Детализация платежей невозможна."
                    MsgBox("Введены некорректные параметры кредита. Расчет невозможен. Пожалуйста, введите правдивую информацию о кредите.", (MsgBoxStyle.OkOnly + MsgBoxStyle.Critical), "Расчет невозможен")
                    ' When the cbActivCreditHelper flag is set, the help link is shown and the
                    ' credit wizard opens modally.
                    If cbActivCreditHelper = True Then
                        llblCreditHelp.Visible = True
                        frmCECreditMaster.ShowDialog()
                    End If
                    Exit Sub
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors btnApply's dispatch. Each branch clears its own tab's inputs and results, then
    ''' restores the default status text.
    ''' </summary>
    Private Sub btnErase_Click(sender As Object, e As EventArgs) Handles btnErase.Click
        If CalcTabs.SelectedIndex = 1 Then
            cConverter.ResetErrorMaxValue()
            cConverter.EraseConv()
            lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
        End If
        If CalcTabs.SelectedIndex = 2 Then
            cGeometry.EraseGeo()
            lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
        End If
        If CalcTabs.SelectedIndex = 3 Then
            ' On the calculator tab, the visibility of panelStringCalc decides between the string
            ' calculator's clear button and cmdErase.
            If panelStringCalc.Visible = False Then
                cmdErase.PerformClick()
                lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
            End If
            If panelStringCalc.Visible = True Then
                btnEraseString.PerformClick()
                lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
            End If
        End If
        If CalcTabs.SelectedIndex = 4 Then
            If lbFinance.SelectedIndex = 0 Then
                ' Resets the second column of rows 0 to 31 by index, so lvValuteConv must hold at
                ' least 32 rows or this throws.
                txtValValute.Text = "0"
                lvValuteConv.Items(0).SubItems(1).Text = "0"
                lvValuteConv.Items(1).SubItems(1).Text = "0"
                lvValuteConv.Items(2).SubItems(1).Text = "0"
                lvValuteConv.Items(3).SubItems(1).Text = "0"
                lvValuteConv.Items(4).SubItems(1).Text = "0"
                lvValuteConv.Items(5).SubItems(1).Text = "0"
                lvValuteConv.Items(6).SubItems(1).Text = "0"
                lvValuteConv.Items(7).SubItems(1).Text = "0"
                lvValuteConv.Items(8).SubItems(1).Text = "0"
                lvValuteConv.Items(9).SubItems(1).Text = "0"
                lvValuteConv.Items(10).SubItems(1).Text = "0"
                lvValuteConv.Items(11).SubItems(1).Text = "0"
                lvValuteConv.Items(12).SubItems(1).Text = "0"
                lvValuteConv.Items(13).SubItems(1).Text = "0"
                lvValuteConv.Items(14).SubItems(1).Text = "0"
                lvValuteConv.Items(15).SubItems(1).Text = "0"
                lvValuteConv.Items(16).SubItems(1).Text = "0"
                lvValuteConv.Items(17).SubItems(1).Text = "0"
                lvValuteConv.Items(18).SubItems(1).Text = "0"
                lvValuteConv.Items(19).SubItems(1).Text = "0"
                lvValuteConv.Items(20).SubItems(1).Text = "0"
                lvValuteConv.Items(21).SubItems(1).Text = "0"
                lvValuteConv.Items(22).SubItems(1).Text = "0"
                lvValuteConv.Items(23).SubItems(1).Text = "0"
                lvValuteConv.Items(24).SubItems(1).Text = "0"
                lvValuteConv.Items(25).SubItems(1).Text = "0"
                lvValuteConv.Items(26).SubItems(1).Text = "0"
                lvValuteConv.Items(27).SubItems(1).Text = "0"
                lvValuteConv.Items(28).SubItems(1).Text = "0"
                lvValuteConv.Items(29).SubItems(1).Text = "0"
                lvValuteConv.Items(30).SubItems(1).Text = "0"
                lvValuteConv.Items(31).SubItems(1).Text = "0"
                lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
            End If
            ' The credit reset clears the input boxes, sets every combo to its first item and
            ' zeroes the cCredit fields. It also clears the payment details and sets the summary
            ' row of lvsResult to dashes.
            If lbFinance.SelectedIndex = 1 Then
                txtCreditSum.Text = ""
                txtCreditOneComm.Text = "0"
                txtCreditRegComm.Text = "0"
                txtCreditPercent.Text = "0"
                txtCreditFirstPaid.Text = "0"
                txtCreditPrePay.Text = "0"
                ' The string is converted implicitly to Decimal. If the value changes,
                ' nudCreditPeriod_ValueChanged rebuilds cbCreditPeriodMY before its SelectedIndex
                ' is set just below.
                nudCreditPeriod.Value = "1"
                cbCreditSumVal.SelectedIndex = 0
                cbCreditOneComm.SelectedIndex = 0
                cbCreditRegComm.SelectedIndex = 0
                cbCreditType.SelectedIndex = 0
                cbCreditPercentMY.SelectedIndex = 0
                cbCreditPeriodMY.SelectedIndex = 0
                ' These cCredit fields are cleared as well, so no figure from the previous
                ' calculation carries over into the next one.
                cCredit.CountPerPaid = 0
                cCredit.CreditSum = 0
                cCredit.PercentSt = 0
                cCredit.ValuePaid = 0
                cCredit.PercentSum = 0
                cCredit.OneCom = 0
                cCredit.RegCom = 0
                lblCreditSumAll.Text = "0"
                lblCreditPercentOnly.Text = "0"
                lblCreditPercentAll.Text = "0"
                lblCreditOnePaid.Text = "0"
                lblCreditEffect.Text = "0"
                lblCreditDateOff.Text = "-"
                lvCreditDetails.Items.Clear()
                lvsResult.Items(0).SubItems(1).Text = "-"
                lvsResult.Items(0).SubItems(2).Text = "-"
                lvsResult.Items(0).SubItems(3).Text = "-"
                lvsResult.Items(0).SubItems(4).Text = "-"
                lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
            End If
        End If
    End Sub
    Private Sub btnOptions_Click(sender As Object, e As EventArgs) Handles btnOptions.Click
        ' Mono 6.8's ShowDialog disables every open form, the dialog too when the menu has shown it
        ' before, and enables none of them again when the dialog hides itself.
        BeginInvoke(Sub() frmOptions.Enabled = True)
        ' BeginInvoke posts the lambda to this form's message queue. It therefore runs inside the
        ' modal loop of ShowDialog, after the dialog has been shown. Once ShowDialog returns, this
        ' form is enabled again explicitly.
        frmOptions.ShowDialog()
        Me.Enabled = True
    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        System.Diagnostics.Process.Start("http://calcexcess.example/help.html")
    End Sub
    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        AboutBox2.ShowDialog()
    End Sub
    Private Sub btnCheckUpdate_Click(sender As Object, e As EventArgs) Handles btnCheckUpdate.Click
        Try
            ' A False result is turned into a PingException. A failed ping and an exception thrown
            ' by Ping then both reach the same message.
            If Not My.Computer.Network.Ping("www.google.ru") Then Throw New Net.NetworkInformation.PingException("www.google.ru")
            CheckUpdate.ShowDialog()
        Catch ex As Exception
            MsgBox("Отсутствует подключение к Интернету. Проверку обновления произвести невозможно.", MsgBoxStyle.Critical, "Ошибка подключения")
            Exit Sub
        End Try
    End Sub
    Private Sub cbFilterConv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFilterConv.SelectedIndexChanged
        cConverter.cbFilterConv()
    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        cSearch.CompareSearch()
    End Sub
    Private Sub txtSearch_GotFocus(sender As Object, e As EventArgs) Handles txtSearch.GotFocus
        ' The placeholder text and an empty box both become an empty, black-text box when focus
        ' arrives.
        If txtSearch.Text = "Поиск..." Or txtSearch.TextLength = 0 Then
            txtSearch.Text = ""
            txtSearch.ForeColor = Color.Black
        End If
    End Sub
    Private Sub txtSearch_LostFocus(sender As Object, e As EventArgs) Handles txtSearch.LostFocus
        ' On leaving, an empty box gets the grey placeholder back; typed text is kept.
        If txtSearch.Text = "Поиск..." Or txtSearch.TextLength = 0 Then
            txtSearch.Text = "Поиск..."
            txtSearch.ForeColor = Color.DarkGray
        End If
    End Sub
    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click
        ' Clears the placeholder even when the box already had focus and so raised no GotFocus.
        If txtSearch.Text = "Поиск..." Then txtSearch.Text = ""
    End Sub
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' Enter starts the search; SuppressKeyPress keeps the key out of the box.
            btnSearch.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' lblPicture and lblResGeoName act as a two-way toggle. The active view's label is black and
    ''' bold, the other is SteelBlue and underlined like a link. Showing the picture hides the five
    ''' result rows.
    ''' </summary>
    Private Sub lblPicture_Click(sender As Object, e As EventArgs) Handles lblPicture.Click
        lblResGeoName.ForeColor = Color.SteelBlue
        ' The Font constructor replaces the whole style, so every wanted flag must be listed;
        ' setting only Bold, as in lblResGeoName_Click, drops the underline.
        lblResGeoName.Font = New Font(lblResGeoName.Font, FontStyle.Underline Or FontStyle.Bold)
        lblPicture.ForeColor = Color.Black
        lblPicture.Font = New Font(lblPicture.Font, FontStyle.Bold)
        cGeometry.lblPicture()
        gbPicture.Visible = True
        ResultName12.Visible = False
        ResultName22.Visible = False
        ResultName32.Visible = False
        ResultName42.Visible = False
        ResultName52.Visible = False
        Result12.Visible = False
        Result22.Visible = False
        Result32.Visible = False
        Result42.Visible = False
        Result52.Visible = False
    End Sub
    Private Sub lblResGeoName_Click(sender As Object, e As EventArgs) Handles lblResGeoName.Click
        lblResGeoName.ForeColor = Color.Black
        lblResGeoName.Font = New Font(lblResGeoName.Font, FontStyle.Bold)
        lblPicture.ForeColor = Color.SteelBlue
        lblPicture.Font = New Font(lblPicture.Font, FontStyle.Underline Or FontStyle.Bold)
        gbPicture.Visible = False
        ResultName12.Visible = True
        ResultName22.Visible = True
        ResultName32.Visible = True
        ResultName42.Visible = True
        ResultName52.Visible = True
        Result12.Visible = True
        Result22.Visible = True
        Result32.Visible = True
        Result42.Visible = True
        Result52.Visible = True
    End Sub
    ''' <summary>
    ''' Builds VB source for a class whose Calc method returns the expression as a Double, compiles
    ''' it and calls Calc through late binding. It returns the result as text, or "Ошибка!" if
    ''' compilation fails.
    ''' </summary>
    Function CalcStrCE(FormulaCE As String) As String
        Dim cs As System.CodeDom.Compiler.CodeDomProvider
        Dim cp As System.CodeDom.Compiler.CompilerParameters
        Dim cr As System.CodeDom.Compiler.CompilerResults
        Dim LibCode As System.Text.StringBuilder
        cs = System.CodeDom.Compiler.CodeDomProvider.CreateProvider("VB")
        cp = New System.CodeDom.Compiler.CompilerParameters()
        LibCode = New System.Text.StringBuilder()
        LibCode.AppendLine("Public Class CalcStringCE")
        LibCode.AppendLine("Public Function Calc() As Double")
        ' For FormulaCE "2+3*4" the generated line is "Return 2+3*4", so Calc returns 14 and the
        ' function returns "14".
        LibCode.AppendLine(String.Format("Return {0}", FormulaCE))
        LibCode.AppendLine("End Function")
        LibCode.AppendLine("End Class")
        cr = cs.CompileAssemblyFromSource(cp, LibCode.ToString())
        ' Проверим полученный результат, если там есть ошибки - покажем их.
        If cr.Errors.HasErrors Then
            For ix As Integer = 0 To cr.Errors.Count - 1
                ' Only errors whose text equals this message get a message box; other compile
                ' errors are not shown, though the result is still "Ошибка!".
                If cr.Errors.Item(ix).ErrorText = "Ожидалось выражение." Then
                    MsgBox(cr.Errors.Item(ix).ErrorText, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Ошибка")
                End If
            Next
            CalcStrCE = "Ошибка!"
        Else
            'Если всё-таки оп-па.. успешно, то получим сборку!
            Dim cls As Object = cr.CompiledAssembly.CreateInstance("CalcStringCE", True)
            ' Calc is called late-bound on an Object. Double.ToString uses the current culture, so
            ' the decimal separator in the result follows the system settings.
            CalcStrCE = cls.Calc().ToString()
        End If
    End Function
    ' Кнопка вычисления строки
    Private Sub btnResultString_Click(sender As Object, e As EventArgs) Handles btnResultString.Click
        cCalculator.ResultCalc()
    End Sub
    ' Кнопка очистки строки
    Private Sub btnEraseString_Click(sender As Object, e As EventArgs) Handles btnEraseString.Click
        cCalculator.CButton()
    End Sub
    ' Кнопка очистки последнего ввода с строке
    Private Sub btnBackString_Click(sender As Object, e As EventArgs) Handles btnBackString.Click
        cCalculator.BackButton()
    End Sub
    Private Sub numbersString(sender As Object, e As EventArgs) Handles btn9String.Click, btn8String.Click, btn7String.Click, btn6String.Click, btn5String.Click, btn4String.Click, btn3String.Click, btn2String.Click, btn1String.Click, btn0String.Click, btnUnDelString.Click, btnUpString.Click, btnRightString.Click, btnPlusString.Click, btnMinusString.Click, btnLeftString.Click, btnDotString.Click, btnDelString.Click, btnUmnoString.Click
        ' MaxLength only limits typed input, so the explicit length check keeps button presses
        ' within nudStringCalcLimit too. With a limit of 10 and 10 characters present, a click
        ' adds nothing. Each accepted press appends the button's own Text and enables the operator
        ' buttons.
        txtResultString.MaxLength = nudStringCalcLimit
        If Len(txtResultString.Text) < nudStringCalcLimit Then
            txtResultString.Text += sender.Text
            lblStatusBar.Text = "Ввод числа"
            btnResultString.Enabled = True
            btnDelString.Enabled = True
            btnUnDelString.Enabled = True
            btnModString.Enabled = True
            btnPlusString.Enabled = True
            btnMinusString.Enabled = True
            btnUmnoString.Enabled = True
            btnUpString.Enabled = True
            btnRightString.Enabled = True
        End If
    End Sub
    ' Кнопка mod
    Private Sub btnModString_Click(sender As Object, e As EventArgs) Handles btnModString.Click
        ' The spaces keep Mod apart from the digits around it, as VB syntax needs, for example "7
        ' Mod 3".
        txtResultString.Text += " Mod "
    End Sub
    ' Во Вкладке "Финансы" выбор валюты
    Private Sub cbValute_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbValute.SelectedIndexChanged
        cFinance.CheckValuteCb()
    End Sub
    ' Кнопка расчета кредита
    Private Sub btnCreditCalc_Click(sender As Object, e As EventArgs)
        cCredit.CreditCalc()
    End Sub
    Private Sub lbFinance_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbFinance.SelectedIndexChanged
        ' Shows exactly one finance panel for index 0 or 1; any other index leaves both as they
        ' were.
        If lbFinance.SelectedIndex = 0 Then
            panelValuteConv.Visible = True
            panelCredit.Visible = False
        End If
        If lbFinance.SelectedIndex = 1 Then
            panelValuteConv.Visible = False
            panelCredit.Visible = True
        End If
    End Sub
    Private Sub cbCreditSumVal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCreditSumVal.SelectedIndexChanged
        cCredit.ChangeValuteCredit()
    End Sub
    Private Sub nudCreditPeriod_ValueChanged(sender As Object, e As EventArgs) Handles nudCreditPeriod.ValueChanged
        ' Picks the Russian plural forms of month and year that match the period. 1 and 21 take
        ' the singular, 2–4 and 22–24 the "few" form, and 5–20 and 25–28 the "many" form. Other
        ' values leave the list unchanged. Each rebuild selects the month unit again.
        If nudCreditPeriod.Value = 1 Or nudCreditPeriod.Value = 21 Then
            cbCreditPeriodMY.Items.Clear()
            cbCreditPeriodMY.Items.Add("месяц")
            cbCreditPeriodMY.Items.Add("год")
            cbCreditPeriodMY.SelectedIndex = 0
        End If
        If nudCreditPeriod.Value = 2 Or nudCreditPeriod.Value = 3 Or nudCreditPeriod.Value = 4 Or nudCreditPeriod.Value = 22 Or nudCreditPeriod.Value = 23 Or nudCreditPeriod.Value = 24 Then
            cbCreditPeriodMY.Items.Clear()
            cbCreditPeriodMY.Items.Add("месяца")
            cbCreditPeriodMY.Items.Add("года")
            cbCreditPeriodMY.SelectedIndex = 0
        End If
        If nudCreditPeriod.Value = 5 Or nudCreditPeriod.Value = 6 Or nudCreditPeriod.Value = 7 Or nudCreditPeriod.Value = 8 Or nudCreditPeriod.Value = 9 Or nudCreditPeriod.Value = 10 Or nudCreditPeriod.Value = 11 Or nudCreditPeriod.Value = 12 Or nudCreditPeriod.Value = 13 Or nudCreditPeriod.Value = 14 Or nudCreditPeriod.Value = 15 Or nudCreditPeriod.Value = 16 Or nudCreditPeriod.Value = 17 Or nudCreditPeriod.Value = 18 Or nudCreditPeriod.Value = 19 Or nudCreditPeriod.Value = 20 Or nudCreditPeriod.Value = 25 Or nudCreditPeriod.Value = 26 Or nudCreditPeriod.Value = 27 Or nudCreditPeriod.Value = 28 Then
            cbCreditPeriodMY.Items.Clear()
            cbCreditPeriodMY.Items.Add("месяцев")
            cbCreditPeriodMY.Items.Add("лет")
            cbCreditPeriodMY.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Draws a card with a shadow for each listed panel. Width and Height are read late-bound from
    ''' sender.
    ''' </summary>
    Private Sub panelCreditResult_Paint(sender As Object, e As PaintEventArgs) Handles panelCreditResult.Paint, panelFin1.Paint, panelFinance.Paint, panelValuteConv.Paint, panelCredit.Paint, _
        Panel2.Paint, panelSMain.Paint, panelSCalc.Paint, panelSCalcs.Paint, panelSConv.Paint, panelSGeo.Paint, panelSCredit.Paint, panelSHelp.Paint, panelSHelps.Paint, panelSVideo.Paint
        e.Graphics.SmoothingMode = Drawing.Drawing2D.SmoothingMode.AntiAlias
        Using shadow As New SolidBrush(Color.FromArgb(235, 235, 235)), face As New SolidBrush(Color.FromArgb(249, 249, 249)), border As New Pen(Color.FromArgb(214, 214, 214))
            ' For a 200×100 panel, the shadow fills x 2–199, the face x 1–197 and y 0–95, and the
            ' border runs x 0–198 and y 0–97. That leaves column 199 and rows 98–99 of grey
            ' shadow, plus row 96 between the face and the bottom border.
            e.Graphics.FillRectangle(shadow, New Rectangle(2, 0, sender.Width, sender.Height))
            e.Graphics.FillRectangle(face, New Rectangle(1, 0, sender.Width - 3, sender.Height - 4))
            e.Graphics.DrawRectangle(border, 0, 0, sender.Width - 2, sender.Height - 3)
        End Using
    End Sub
    ''' <summary>
    ''' Draws a flat panel: a WhiteSmoke fill with a Gainsboro outer edge and a white inner edge one
    ''' pixel inside it.
    ''' </summary>
    Private Sub panelAdvancedCalc_Paint(sender As Object, e As PaintEventArgs) Handles panelAdvancedCalc.Paint, panelCalcA1.Paint, panelCalcA2.Paint, panelCalcStr0.Paint, panelCalcStr1.Paint, panelCalcStr2.Paint, panelStringCalc.Paint, _
        panelConv.Paint, panelConv1.Paint, panelConv2.Paint, panelGeo1.Paint, panelGeo2.Paint, panelGeoCalc.Paint, gbPicture.Paint
        e.Graphics.SmoothingMode = Drawing.Drawing2D.SmoothingMode.AntiAlias
        ' DrawRectangle covers width+1 pixels, so for a 100×50 panel the outer edge spans x 0–99
        ' and y 0–49, the full size, and the inner edge spans x 1–98 and y 1–48.
        e.Graphics.FillRectangle(Brushes.WhiteSmoke, New Rectangle(0, 0, sender.width, sender.height))
        e.Graphics.DrawRectangle(Pens.Gainsboro, New Rectangle(0, 0, sender.width - 1, sender.height - 1))
        e.Graphics.DrawRectangle(Pens.White, New Rectangle(1, 1, sender.width - 3, sender.height - 3))
    End Sub
End Class
