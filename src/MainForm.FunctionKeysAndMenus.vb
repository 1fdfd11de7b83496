' Sets up the main calculator window on load and handles its single-operand function keys and its
' menu items. On load it restores saved selections from the options file into hidden text boxes,
' then uses them to pick the starting tab, list entries and conversion entry, and starts the
' timers. Each function key parses the display into v1, records a one-character op code, sets mode
' to "r", locks the function keys and enables cmdResult, so a key must be pressed before cmdResult
' can be used. The constant menu items and the PI and RND keys only replace the display text, and
' the status-bar item switches between two fixed form heights.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TakeTypedNumbers(Value1, Value12, Value22, Value32)
        Try
            Dim sLines() As String = IO.File.ReadAllLines(sPath5 & "/CalcExcess/Data/options.txt", System.Text.Encoding.Default)
            TextBox1.Text = sLines(9)
            TextBox2.Text = sLines(11)
            TextBox3.Text = sLines(13)
            TextBox4.Text = sLines(14)
            TextBox5.Text = sLines(15)
            TextBox6.Text = sLines(16)
            TextBox7.Text = sLines(17)
            TextBox8.Text = sLines(18)
            TextBox9.Text = sLines(19)
            ' CBool accepts "True", "False" or a number, where zero gives False. Any other text
            ' throws and ends the restore at this point.
            StatusBarToolStripMenuItem.Checked = CBool(sLines(20))
            TextBox10.Text = sLines(21)
            TextBox11.Text = sLines(22)
            TextBox12.Text = sLines(23)
            TextBox13.Text = sLines(24)
            TextBox14.Text = sLines(25)
            TextBox15.Text = sLines(26)
        Catch ex As Exception

        End Try
        ' The current culture's decimal separator is cached in sep for use outside this method.
        sep = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator

        ' --- ЗАГРУЗКА ПАРАМЕТРОВ ПРИЛОЖЕНИЯ

        frmOptions.Show() : frmOptions.Hide() ' загрузка вкладки

        ' frmOptions was shown and hidden just above, so its Load has already run when CheckBox5
        ' to CheckBox7 are read. The saved index is converted with CInt. It must be a valid tab
        ' index, or setting SelectedIndex throws.
        If frmOptions.CheckBox5.Checked = True Then CalcTabs.SelectedIndex = CInt(TextBox1.Text) Else CalcTabs.SelectedIndex = 0 ' Бдущая вкладка / вкладка по умолчанию

        ' This follows the same rule as the tab choice. ListBox2 goes back to its saved index only
        ' when CheckBox6 is set, and otherwise to 0.
        If frmOptions.CheckBox6.Checked = True Then ListBox2.SelectedIndex = CInt(TextBox2.Text) Else ListBox2.SelectedIndex = 0 ' Бдущая вкладка / вкладка по умолчанию

        If frmOptions.CheckBox7.Checked = True Then ' Бдущая вкладка
            ListBox1.SelectedIndex = CInt(TextBox3.Text) ' единицы
            If ListBox1.SelectedIndex = 0 Then cbConv.SelectedIndex = CInt(TextBox4.Text)
            If ListBox1.SelectedIndex = 1 Then cbConv.SelectedIndex = CInt(TextBox5.Text)
            If ListBox1.SelectedIndex = 2 Then cbConv.SelectedIndex = CInt(TextBox6.Text)
            If ListBox1.SelectedIndex = 3 Then cbConv.SelectedIndex = CInt(TextBox7.Text)
            If ListBox1.SelectedIndex = 4 Then cbConv.SelectedIndex = CInt(TextBox8.Text)
            If ListBox1.SelectedIndex = 5 Then cbConv.SelectedIndex = CInt(TextBox9.Text)
            If ListBox1.SelectedIndex = 6 Then cbConv.SelectedIndex = CInt(TextBox10.Text)
            If ListBox1.SelectedIndex = 7 Then cbConv.SelectedIndex = CInt(TextBox11.Text)
            If ListBox1.SelectedIndex = 8 Then cbConv.SelectedIndex = CInt(TextBox12.Text)
            If ListBox1.SelectedIndex = 9 Then cbConv.SelectedIndex = CInt(TextBox13.Text)
            If ListBox1.SelectedIndex = 10 Then cbConv.SelectedIndex = CInt(TextBox14.Text)
            If ListBox1.SelectedIndex = 11 Then cbConv.SelectedIndex = CInt(TextBox15.Text)
        Else ' Вкладка по умолчанию
            ' Without the restore option, both lists start at their first entry.
            ListBox1.SelectedIndex = 0
            cbConv.SelectedIndex = 0
        End If

        ' --- ЗАПУСК ТАЙМЕРОВ

        TimerProcess.Enabled = True
        ' The three timers are switched on only after the selections are restored, so their first
        ' ticks see the final tab and list state.
        TimerProcessGeo.Enabled = True
        TimerProcessConv.Enabled = True

        ' The main form stays hidden while the splash screen is still visible.
        If SplashScreen1.Visible = True Then Me.Visible = False Else Me.Visible = True

        ' cmdResult stays disabled until a function key stores an operation in op.
        cmdResult.Enabled = False

        ' The form heights differ by 24 pixels, the space taken by the status strip. The same two
        ' values are used in StatusBarToolStripMenuItem_Click, so both places must change
        ' together.
        If StatusBarToolStripMenuItem.Checked = False Then
            StatusStrip1.Visible = False
            Me.Height = 565
        Else
            StatusStrip1.Visible = True
            Me.Height = 589
        End If

    End Sub

    ''' <summary>
    ''' The BACK key removes the last character of the display. The check for an empty display comes
    ''' first because Mid with a length of -1 throws ArgumentException.
    ''' </summary>
    Private Sub cmdBack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click ' Кнопка <BACK>
        If txtResult.Text = "" Then ' Проверка на пустоту вывода результата
            Exit Sub ' Выход, если результат пустой

        Else
            ' For example, "123" has Len 3, so Mid("123", 1, 2) returns "12".
            txtResult.Text = Mid(txtResult.Text, 1, Len(txtResult.Text) - 1) ' Удаление последней цифры внутри строки вывода результата
        End If
    End Sub

    ''' <summary>
    ''' The X^2 key is the pattern for every function key below. Val reads the display up to the
    ''' first character it cannot parse and only accepts '.' as the decimal point, so "2.5" gives
    ''' 2.5 and an empty display gives 0. The key then stores op "x" and mode "r".
    ''' </summary>
    Private Sub cmdX2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdX2.Click ' Кнопка <X^2>
        v1 = Val(txtResult.Text)
        op = "x" : mode = "r"

        ' All function keys, this one included, are disabled so that a second operation cannot
        ' overwrite op before cmdResult runs. They are not re-enabled in this file.
        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        ' Only cmdResult is enabled, which makes it the single way forward from here.
        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The X^3 key follows the X^2 pattern with op code "c".
    ''' </summary>
    Private Sub cmdX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdX3.Click ' Кнопка <X^3>
        v1 = Val(txtResult.Text)
        op = "c" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The X^Y key uses op code "m". Unlike the other locking keys, it also enables cmdDot.
    ''' </summary>
    Private Sub cmdXY_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXY.Click ' Кнопка <X^Y>
        v1 = Val(txtResult.Text)
        op = "m" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        ' cmdDot is enabled here, so a fractional value can still be typed after X^Y is pressed.
        cmdDot.Enabled = True ' для отмены изменений...
        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The SQR key follows the same capture-and-lock pattern with op code "s".
    ''' </summary>
    Private Sub cmdSqr_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSqr.Click ' Кнопка <SQR>
        v1 = Val(txtResult.Text)
        op = "s" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False


        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The SQR3 key stores op code "2" together with the captured display value.
    ''' </summary>
    Private Sub cmdSqr3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSqr3.Click ' Кнопка <SQR3>
        v1 = Val(txtResult.Text)
        op = "2" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The SQRY key stores op code "3" and, like every locking key, enables only cmdResult.
    ''' </summary>
    Private Sub cmdSqrY_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSqrY.Click ' Кнопка <SQRY>
        v1 = Val(txtResult.Text)
        op = "3" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The SIN key stores op code "1" after capturing the display value.
    ''' </summary>
    Private Sub cmdSin_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSin.Click ' Кнопка <SIN>
        v1 = Val(txtResult.Text)
        op = "1" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The COS key stores op code "6".
    ''' </summary>
    Private Sub cmdCos_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCos.Click ' Кнопка <COS>
        v1 = Val(txtResult.Text)
        op = "6" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The TAN key stores op code "7".
    ''' </summary>
    Private Sub cmdTan_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTan.Click ' Кнопка <TAN>
        v1 = Val(txtResult.Text)
        op = "7" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The CTG key stores op code "9".
    ''' </summary>
    Private Sub cmdCtg_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCtg.Click ' Кнопка <CTG>
        v1 = Val(txtResult.Text)
        op = "9" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The ATN key stores op code "5".
    ''' </summary>
    Private Sub cmdAtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtn.Click ' Кнопка <ATN>
        v1 = Val(txtResult.Text)
        op = "5" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The 1/X key stores op code "a". Since Val turns an empty display into 0, the stored operand
    ''' can be 0.
    ''' </summary>
    Private Sub cmd1x_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1x.Click ' Кнопка <1/X>
        v1 = Val(txtResult.Text)
        op = "a" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' RND calls Randomize on each click, which reseeds from the system timer before drawing.
    ''' </summary>
    Private Sub cmdRnd_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRnd.Click ' Кнопка <RND>
        Randomize()
        ' Rnd returns a value in [0, 1), so the result runs from 1 to 100000. For example, Rnd =
        ' 0.999995 gives Int(99999.5 + 1), which is 100000. The Integer is converted to text
        ' implicitly.
        txtResult.Text = CInt(Int((100000 * Rnd()) + 1))
    End Sub

    Private Sub cmdPi_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPi.Click ' Кнопка <PI>
        ' The Double is turned into text using the current culture's decimal separator, unlike the
        ' constant menu items, whose literals always use '.'.
        txtResult.Text = Math.PI
    End Sub

    ''' <summary>
    ''' The LN key stores op code "l" and follows the same capture-and-lock pattern.
    ''' </summary>
    Private Sub cmdLn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLn.Click ' Кнопка <LN>
        v1 = Val(txtResult.Text)
        op = "l" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' AboutBox2 is shown modally, so the main form waits until it closes.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click ' Меню "О программе"
        AboutBox2.ShowDialog()
    End Sub

    ''' <summary>
    ''' frmLicense is shown modelessly, and the calculator stays usable while it is open.
    ''' </summary>
    Private Sub LicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseToolStripMenuItem.Click ' Меню "Лицензии на компоненты"
        frmLicense.Show()
    End Sub

    ''' <summary>
    ''' Process.Start with a web address hands it to the shell, which opens the default browser.
    ''' </summary>
    Private Sub HelpInetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpInetToolStripMenuItem.Click ' Меню "Справка в Интернете"
        Process.Start("http://vendor.example/calcexcess/help.html")
    End Sub

    Private Sub EraseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' --- КОНТЕКСТНОЕ МЕНЮ
        txtResult.Text = ""
        ' Clearing the display also resets the stored operand and operation code.
        v1 = 0 : op = ""
        lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click ' Показать панель состояний
        ' Checked is flipped by this handler itself, and the strip's visibility then follows the
        ' new state.
        StatusBarToolStripMenuItem.Checked = Not StatusBarToolStripMenuItem.Checked
        StatusStrip1.Visible = StatusBarToolStripMenuItem.Checked
        ' These heights must match the ones used in MainForm_Load.
        If StatusBarToolStripMenuItem.Checked = True Then Me.Height = 589 Else Me.Height = 565
    End Sub

    ''' <summary>
    ''' Each constant item writes a fixed literal into the display. The literals use '.' and, where
    ''' needed, E notation, both of which Val reads when a function key is pressed next.
    ''' </summary>
    Private Sub GoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoldToolStripMenuItem.Click ' ЗОЛОТОЕ СЕЧЕНИЕ
        txtResult.Text = "1.6180339887499"
    End Sub

    Private Sub ConstFeigenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConstFeigenToolStripMenuItem.Click ' КОНСТАНТА ФЕЙГЕНБАУМА
        txtResult.Text = "2.5029078750959"
    End Sub

    Private Sub ConstEmbryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConstEmbryToolStripMenuItem.Click ' КОНСТАНТА ЭМБРИ-ТРИННИ
        txtResult.Text = "0.70258"
    End Sub

    Private Sub LogEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogEToolStripMenuItem.Click ' ЧИСЛО Е
        ' The Double is converted with the current culture, as in cmdPi_Click_1.
        txtResult.Text = Math.E
    End Sub

    Private Sub PostFeigenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostFeigenToolStripMenuItem.Click ' ПОСТОЯННАЯ ФЕЙГЕНБАУМА
        txtResult.Text = "4.6692016091030"
    End Sub

    Private Sub PostMascerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostMascerToolStripMenuItem.Click ' ПОСТОЯННАЯ МАСКЕРОНИ
        txtResult.Text = "0.5772156649015"
    End Sub

    Private Sub PiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PiToolStripMenuItem.Click ' ЧИСЛО ПИ
        txtResult.Text = Math.PI
    End Sub

    Private Sub GravPostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GravPostToolStripMenuItem.Click ' ГРАВИТАЦИОННАЯ ПОСТОЯННАЯ
        ' Val reads the E notation, so "6.67384E-11" parses as a full value and not only as
        ' 6.67384.
        txtResult.Text = "6.67384E-11"
    End Sub

    Private Sub AvogadroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvogadroToolStripMenuItem.Click ' ЧИСЛО АВОГАДРО
        txtResult.Text = "6.02214129E+23"
    End Sub

    Private Sub FaradeiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaradeiToolStripMenuItem.Click ' ПОСТОЯННАЯ ФАРАДЕЯ
        txtResult.Text = "96485.3399"
    End Sub

    Private Sub LightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LightToolStripMenuItem.Click ' СКОРОСТЬ СВЕТА
        txtResult.Text = "299792458"
    End Sub

    Private Sub UskorenieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UskorenieToolStripMenuItem.Click ' УСКОРЕНИЕ СИЛЫ ТЯЖЕСТИ
        txtResult.Text = "9.80665"
    End Sub

    Private Sub ElectricityPostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElectricityPostToolStripMenuItem.Click ' ЭЛЕКТРИЧЕСКАЯ ПОСТОЯННАЯ
        txtResult.Text = "8.854187817620E-12"
    End Sub

    Private Sub ElementaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElementaryToolStripMenuItem.Click ' ЭЛЕМЕНТАРНЫЙ ЭЛЕКТРИЧЕСКИЙ ЗАРЯД
        txtResult.Text = "1.602176565E-19"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click ' приведение числа к степени e
        ' Unlike the other function keys, this one disables no keys; it only enables cmdResult,
        ' so that the stored operation can be computed.
        v1 = Val(txtResult.Text)
        ' Op code "e" is stored in the usual way. Button1 is among the keys the other function
        ' keys disable, so it cannot follow them.
        op = "e" : mode = "r" ' сохранение main
        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The update dialog is opened only if the ping call does not throw.
    ''' </summary>
    Private Sub CheckUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUpdateToolStripMenuItem.Click ' проверка обновления
        Try
            ' Any exception, whether from the ping or from showing CheckUpdate, reaches the Catch
            ' below and produces the no-connection message.
            My.Computer.Network.Ping("www.google.ru")
            CheckUpdate.ShowDialog()
        Catch ex As Exception
            MsgBox("Отсутствует подключение к Интернету. Проверку обновления произвести невозможно.", MsgBoxStyle.Critical, "Ошибка подключения")
        End Try
    End Sub

    ''' <summary>
    ''' The LOG10 key stores op code "w" and locks the function keys like the others.
    ''' </summary>
    Private Sub cmdLog10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLog10.Click
        v1 = Val(txtResult.Text)
        op = "w" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The N1 key stores op code "n" and enables only cmdResult.
    ''' </summary>
    Private Sub cmdN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdN1.Click
        v1 = Val(txtResult.Text)
        op = "n" : mode = "r" ' сохранение main

        cmdLog10.Enabled = False
        cmdN1.Enabled = False
        cmdUmnozh.Enabled = False
        cmdPlus.Enabled = False
        cmdMinus.Enabled = False
        cmdDelen.Enabled = False
        cmdDelen2.Enabled = False
        cmdMod.Enabled = False
        cmdX2.Enabled = False
        cmdX3.Enabled = False
        cmdXY.Enabled = False
        cmdSqr.Enabled = False
        cmdSqr3.Enabled = False
        cmdSqrY.Enabled = False
        Button1.Enabled = False
        cmdSin.Enabled = False
        cmdCos.Enabled = False
        cmdTan.Enabled = False
        cmdCtg.Enabled = False
        cmdLn.Enabled = False
        cmdAtn.Enabled = False
        cmd1x.Enabled = False

        cmdResult.Enabled = True
    End Sub

    ''' <summary>
    ''' The address is opened through the shell's default handler, as the help item does.
    ''' </summary>
    Private Sub DonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem.Click
        Process.Start("http://vendor.example/pages/donate.html")
    End Sub
End Class
