' Handles the calculator's function keys, its constant and help menus, and the input boxes of the
' converter and geometry panels. Most function keys follow one protocol: they read the display
' with Val into the shared field v1, store a one-character code in op, set mode to "r", disable
' all 22 operation keys and enable cmdResult, leaving the stored operation for cmdResult. The
' constant menu items write a fixed value into whichever of two displays belongs to the selected
' tab of tcCalcs, and report it in lblStatusBar. Converter and geometry list selections call into
' cConverter and cGeometry and then press btnErase, while each ResultN box turns typed commas into
' dots. Option Compare Text makes any string comparison written in this file case-insensitive.
Option Compare Text

Partial Public Class frmM
    Inherits System.Windows.Forms.Form

    '========================================================================
    'вычисление y в степени x (x^y)
    Private Sub cmdX3_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdX3.Click
        ' Val reads only the leading numeric part of the display, with "." as the decimal point
        ' whatever the culture: "12.5abc" gives v1 = 12.5, "2,5" gives 2, and an empty display
        ' gives 0 rather than an error.
        v1 = Val(txtResult.Text)
        ' op is only a tag, and its meaning is fixed wherever op is read, so every key needs its
        ' own code. The 14 keys in this file use c, m, 2, 3, 1, 6, 7, 9, 5, a, l, e, w and n, all
        ' distinct, and a new key must pick an unused one.
        op = "c"
        ' Every operation key in this file sets mode to the same value "r" together with op, so
        ' mode alone does not tell which key was pressed.
        mode = "r"
        ' These 22 operation keys, the pressed one included, are disabled so that no second
        ' operation can overwrite v1 and op before cmdResult runs. A key added to the form has to
        ' be added to this list in every handler below, or it stays live while an operation is
        ' pending. The handlers here never turn the keys back on.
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
        ' cmdResult is enabled so that the stored operation can be completed. Keys outside the
        ' list, such as cmdDot, keep whatever state they already had.
        cmdResult.Enabled = True
    End Sub
    '========================================================================


    '========================================================================
    'Возведение в стпень
    Private Sub cmdXY_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdXY.Click
        ' Same capture as the other operation keys; code "m" tells this operation apart from
        ' cmdX3's "c".
        v1 = Val(txtResult.Text)
        op = "m"
        mode = "r"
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
        ' cmdXY is the only handler here that turns cmdDot on, so a fractional second value can be
        ' entered for this operation even if the decimal key had been disabled earlier.
        cmdDot.Enabled = True
        cmdResult.Enabled = True
    End Sub
    '========================================================================


    '========================================================================
    'Возведение в степень (Т.е. корень из (x * x))
    Private Sub cmdSqr_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSqr.Click
        ' Unlike its neighbours, this key touches none of v1, op, mode or the key states here. All
        ' of its work, including any locking of keys, happens inside cCalculator.SqrButton.
        cCalculator.SqrButton()
    End Sub
    '========================================================================


    '========================================================================
    'Кубический корень
    Private Sub cmdSqr3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSqr3.Click
        ' Captures the operand with code "2". The lock list that follows is the same as in every
        ' other operation key.
        v1 = Val(txtResult.Text)
        op = "2"
        mode = "r"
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
    '========================================================================

    '========================================================================
    'Корень из x в степени y
    Private Sub cmdSqrY_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSqrY.Click
        ' Captures the operand with code "3". Any further value the operation needs is read only
        ' when cmdResult runs.
        v1 = Val(txtResult.Text)
        op = "3"
        mode = "r"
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
    '========================================================================


    '========================================================================
    'Вычисление синуса
    Private Sub cmdSin_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSin.Click
        ' Stores the displayed number with code "1". The handler does no conversion of its own, so
        ' the value passes on exactly as Val read it.
        v1 = Val(txtResult.Text)
        op = "1"
        mode = "r"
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
    '========================================================================


    '========================================================================
    'Вычисление косинуса
    Private Sub cmdCos_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCos.Click
        ' Code "6"; apart from this code the handler matches cmdSin's.
        v1 = Val(txtResult.Text)
        op = "6"
        mode = "r"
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
    '========================================================================


    '========================================================================
    'Вычисление тангенса
    Private Sub cmdTan_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTan.Click
        ' Code "7"; apart from this code the handler matches cmdSin's.
        v1 = Val(txtResult.Text)
        op = "7"
        mode = "r"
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
    '========================================================================


    '========================================================================
    'Вычисление котангенса
    Private Sub cmdCtg_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCtg.Click
        ' Code "9"; apart from this code the handler matches cmdSin's.
        v1 = Val(txtResult.Text)
        op = "9"
        mode = "r"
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
    '========================================================================


    '========================================================================
    'Вычисление арктангенса
    Private Sub cmdAtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtn.Click
        ' Code "5". This handler is named cmdAtn_Click without the _1 suffix, but the Handles
        ' clause, not the name, ties it to the key.
        v1 = Val(txtResult.Text)
        op = "5"
        mode = "r"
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
    '========================================================================


    '========================================================================
    'Вычисление 1/x
    Private Sub cmd1x_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd1x.Click
        ' Code "a". An empty or non-numeric display still gives v1 = 0 here, and nothing in this
        ' handler checks for that before cmdResult is enabled.
        v1 = Val(txtResult.Text)
        op = "a"
        mode = "r"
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
    '========================================================================


    '========================================================================
    'Генерация случайного числа
    Private Sub cmdRnd_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRnd.Click
        ' Randomize seeds the generator from the system timer, so each run gives a different
        ' sequence.
        Randomize()
        ' Rnd returns a value in [0, 1), so Int(100000 * Rnd + 1) lies in 1 to 100000. For
        ' example, Rnd = 0.123456 gives 12345.6 + 1 = 12346.6, which Int floors to 12346. The
        ' integer becomes the display text by implicit conversion, and no operand or key state
        ' changes.
        txtResult.Text = CInt(Int((100000 * Rnd()) + 1))
    End Sub
    '========================================================================


    '========================================================================
    'Вставка PI (число ПИ)
    Private Sub cmdPi_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPi.Click
        ' Math.PI is a Double, converted to text implicitly on assignment. Only the display
        ' changes, so it can serve as either operand of a pending operation.
        txtResult.Text = Math.PI
    End Sub
    '========================================================================

    '========================================================================
    'Вычисление натурального логарифма 
    Private Sub cmdLn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLn.Click
        ' Code "l". As with the other one-value keys, the display is read once here and not again.
        v1 = Val(txtResult.Text)
        op = "l"
        mode = "r"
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
    '========================================================================


    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' ShowDialog is modal: the calculator does not respond until the about box is closed.
        AboutBox2.ShowDialog()
    End Sub

    Private Sub LicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseToolStripMenuItem.Click
        ' Show opens the license form modeless through its default instance, so the calculator
        ' stays usable while it is open.
        frmLicense.Show()
    End Sub

    Private Sub HelpInetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpInetToolStripMenuItem.Click
        ' Process.Start hands the address to the system's default handler, normally the browser.
        ' It returns at once, and no result is checked.
        System.Diagnostics.Process.Start("http://calc-author.example/calcexcess/help.html")
    End Sub

    ''' <summary>
    ''' Resets the calculation: the display is cleared, v1 goes back to 0 and op to an empty code.
    ''' The handler does not re-enable the operation keys.
    ''' </summary>
    Private Sub EraseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtResult.Text = ""
        v1 = 0
        op = ""
        ' Restores the default status hint, which the constant menu items overwrite.
        lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        ' Checked is flipped by hand, and the strip's visibility follows it.
        StatusBarToolStripMenuItem.Checked = Not (StatusBarToolStripMenuItem.Checked)
        StatusStrip1.Visible = StatusBarToolStripMenuItem.Checked
        ' The 25-pixel difference between 700 and 675 makes room for the status strip, so the form
        ' grows when the strip is shown and shrinks when it is hidden.
        If StatusBarToolStripMenuItem.Checked = True Then Me.Height = 700 Else Me.Height = 675
    End Sub


    Private Sub GoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoldToolStripMenuItem.Click
        ' Tab 1 writes into txtResult and tab 0 into txtResultString. On any other tab neither
        ' display changes, yet the status line below still reports the constant as entered.
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "1.6180339887499"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "1.6180339887499"
        End If
        ' sender is typed Object, so .Text is resolved late at run time (Option Strict Off) and
        ' shows the caption of the clicked menu item.
        lblStatusBar.Text = "Введена константа " + (sender.Text)

    End Sub

    ''' <summary>
    ''' The value is a string literal with "." as its separator, so Val reads it in full on any
    ''' culture. The same holds for every literal constant below.
    ''' </summary>
    Private Sub ConstFeigenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConstFeigenToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "2.5029078750959"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "2.5029078750959"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' A shorter literal than its neighbours; the display receives exactly these digits.
    ''' </summary>
    Private Sub ConstEmbryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConstEmbryToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "0.70258"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "0.70258"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' Unlike most neighbours, this assigns a Double literal, not text. The text comes from
    ''' implicit conversion at run time, so it need not match the digits written here.
    ''' </summary>
    Private Sub LogEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogEToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = 2.7182818284590451
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = 2.7182818284590451
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' Same tab rule as the other constants: only tabs 0 and 1 receive the value.
    ''' </summary>
    Private Sub PostFeigenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostFeigenToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "4.6692016091030"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "4.6692016091030"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' Writes a literal with 13 decimal places, which is the precision the display then holds.
    ''' </summary>
    Private Sub PostMascerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostMascerToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "0.5772156649015"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "0.5772156649015"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' Like LogE, this assigns a Double and relies on implicit conversion to text, unlike the
    ''' string constants around it.
    ''' </summary>
    Private Sub PiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PiToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = Math.PI
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = Math.PI
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' E notation is read by Val: "6.67384E-11" gives 6.67384 × 10^-11.
    ''' </summary>
    Private Sub GravPostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GravPostToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "6.67384E-11"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "6.67384E-11"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' The positive exponent means Val reads this as 6.02214129 × 10^23.
    ''' </summary>
    Private Sub AvogadroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvogadroToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "6.02214129E+23"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "6.02214129E+23"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' A plain decimal with no exponent.
    ''' </summary>
    Private Sub FaradeiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaradeiToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "96485.3399"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "96485.3399"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' An integer literal; Val reads it without any decimal part.
    ''' </summary>
    Private Sub LightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LightToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "299792458"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "299792458"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' Tab 1 or tab 0 receives the value, and the status line names the menu item.
    ''' </summary>
    Private Sub UskorenieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UskorenieToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "9.80665"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "9.80665"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' E notation with a negative exponent, read by Val as 8.854187817620 × 10^-12.
    ''' </summary>
    Private Sub ElectricityPostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElectricityPostToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "8.854187817620E-12"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "8.854187817620E-12"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    ''' <summary>
    ''' Same E-notation form, read by Val as 1.602176565 × 10^-19.
    ''' </summary>
    Private Sub ElementaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElementaryToolStripMenuItem.Click
        If tcCalcs.SelectedIndex = 1 Then
            txtResult.Text = "1.602176565E-19"
        End If
        If tcCalcs.SelectedIndex = 0 Then
            txtResultString.Text = "1.602176565E-19"
        End If
        lblStatusBar.Text = "Введена константа " + (sender.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Unlike the other operation keys, this one leaves every key enabled. Pressing another
        ' operation before cmdResult therefore replaces v1 and op. It enables cmdResult, so that
        ' the stored operation can be computed.
        v1 = Val(txtResult.Text)
        op = "e"
        mode = "r"
        cmdResult.Enabled = True
    End Sub

    Private Sub CheckUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUpdateToolStripMenuItem.Click
        Try
            ' Ping serves here only as a connectivity probe before the update dialog. No answer, or
            ' any exception, such as no network or a failed name lookup, is reported as no internet
            ' connection and CheckUpdate is not opened.
            If Not My.Computer.Network.Ping("www.google.ru") Then Throw New Net.NetworkInformation.PingException("www.google.ru")
            CheckUpdate.ShowDialog()
        Catch ex As Exception
            ' Because CheckUpdate.ShowDialog runs inside the Try, an exception raised while the
            ' update dialog is open also ends here and shows this same connection message.
            MsgBox("Отсутствует подключение к Интернету. Проверку обновления произвести невозможно.", MsgBoxStyle.Critical, "Ошибка подключения")
        End Try
    End Sub



    '========================================================================
    'вычисление Целых толгорифм с основанием 10
    Private Sub cmdLog10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLog10.Click
        ' Code "w"; the operand and lock handling match the other keys.
        v1 = Val(txtResult.Text)
        op = "w"
        mode = "r"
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
    '========================================================================


    '========================================================================
    'Изменение знака
    Private Sub cmdN1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdN1.Click
        ' Code "n". Even changing the sign takes the full capture-and-lock path and waits for
        ' cmdResult.
        v1 = Val(txtResult.Text)
        op = "n"
        mode = "r"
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
    '========================================================================


    Private Sub DonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem.Click
        ' Opens the address with the system's default handler, the same way as the online help
        ' item.
        Process.Start("http://calc-author.example/donate.html")
    End Sub


    ''' <summary>
    ''' The list selects a conversion: cConverter.ListboxConv reconfigures the converter, and
    ''' btnErase then clears the boxes, so no value from the previous conversion stays behind.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try

            ' Any exception from either call is swallowed by the empty Catch below, so a failed
            ' reconfiguration leaves no message and no trace.
            cConverter.ListboxConv()
            btnErase.PerformClick()

        Catch
            'Пропустить ошибку, может произойти, если программа собирается закрыться.
        End Try
    End Sub
    ''' <summary>
    ''' Only starts TimerConverter; the result comes from its Tick handler. This method has no
    ''' Handles clause, so it runs only if it is wired to an event elsewhere.
    ''' </summary>
    Private Sub cmdResultConv_Click(sender As System.Object, e As System.EventArgs)
        TimerConverter.Enabled = True
    End Sub
    Private Sub cbConv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbConv.SelectedIndexChanged
        ' The combo box change is passed on whole to cConverter.ComboBoxConv, with no erase step,
        ' unlike the list box handlers.
        cConverter.ComboBoxConv()
    End Sub
    Private Sub cmdEraseConv_Click(sender As System.Object, e As System.EventArgs)
        ' Has no Handles clause; when wired, it leaves all clearing to cConverter.EraseConv.
        cConverter.EraseConv()
    End Sub


    Private Sub Result1_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result1.TextChanged
        ' A typed comma is turned into "." so the text stays readable by Val, which stops at a
        ' comma ("2,5" would read as 2). Assigning Text raises TextChanged again, but the second
        ' pass finds no comma and changes nothing. It is String.Replace, not VB's Replace: that
        ' turns an empty text into Nothing, for which Mono raises TextChanged again without end.
        ' Every ResultN handler below keeps the same rule.
        Result1.Text = Result1.Text.Replace(",", ".")
    End Sub


    Private Sub Result2_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result2.TextChanged
        Result2.Text = Result2.Text.Replace(",", ".")
    End Sub


    Private Sub Result3_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result3.TextChanged
        Result3.Text = Result3.Text.Replace(",", ".")
    End Sub

    Private Sub Result4_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result4.TextChanged
        Result4.Text = Result4.Text.Replace(",", ".")
    End Sub

    Private Sub Result5_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result5.TextChanged
        Result5.Text = Result5.Text.Replace(",", ".")
    End Sub

    Private Sub Result6_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result6.TextChanged
        Result6.Text = Result6.Text.Replace(",", ".")
    End Sub

    Private Sub Result7_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result7.TextChanged
        Result7.Text = Result7.Text.Replace(",", ".")
    End Sub

    Private Sub Result8_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result8.TextChanged
        Result8.Text = Result8.Text.Replace(",", ".")
    End Sub
    
    Private Sub Result9_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result9.TextChanged
        Result9.Text = Result9.Text.Replace(",", ".")
    End Sub

    Private Sub Result10_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result10.TextChanged
        Result10.Text = Result10.Text.Replace(",", ".")
    End Sub

    Private Sub Result11_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result11.TextChanged
        Result11.Text = Result11.Text.Replace(",", ".")
    End Sub

    ''' <summary>
    ''' The name Result112 is unlike the Result1 to Result11 pattern, but the handler is bound
    ''' through Handles, so the name does not affect which box it serves.
    ''' </summary>
    Private Sub Result112_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result112.TextChanged
        Result112.Text = Result112.Text.Replace(",", ".")
    End Sub

    ''' <summary>
    ''' Same pattern as ListBox1 for the geometry panel, but without a Try, so an exception from
    ''' ListboxGeo or the erase step reaches the caller.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ' ListboxGeo reconfigures the geometry panel before btnErase clears it, so the erase
        ' applies to the newly selected shape.
        cGeometry.ListboxGeo()
        btnErase.PerformClick()
    End Sub


    Private Sub Result12_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result12.TextChanged
        Result12.Text = Result12.Text.Replace(",", ".")
    End Sub

    Private Sub Result22_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result22.TextChanged
        Result22.Text = Result22.Text.Replace(",", ".")
    End Sub

    Private Sub Result32_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result32.TextChanged
        Result32.Text = Result32.Text.Replace(",", ".")
    End Sub

    Private Sub Result42_TextChanged(sender As System.Object, e As System.EventArgs) Handles Result42.TextChanged
        Result42.Text = Result42.Text.Replace(",", ".")
    End Sub

End Class
