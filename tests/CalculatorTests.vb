Imports System.Reflection
Imports CalcExcess

Public Class CalculatorTests
    ' The window on a page of the Calculator tab (1 keypad, 0 expressions). Load brings back the
    ' options the previous test's window saved, so those the tests change go back to their
    ' defaults, as Options' OK puts them into frmM's fields.
    Private Function Open(page As Integer) As frmM
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        Application.DoEvents()
        f.NumericUpDown1 = 40
        f.NumericUpDown2 = 13
        f.CheckBox1 = False
        f.CheckBox2 = False
        f.cbCopyResultString = False
        f.CalcTabs.SelectedTab = f.tabCalculator
        f.tcCalcs.SelectedIndex = page
        Application.DoEvents()
        Return f
    End Function

    Private Sub Press(ParamArray keys() As Button)
        For Each key In keys
            key.PerformClick()
        Next
    End Sub

    ' Raises a key event of the expression line by calling the handler it reaches.
    Private Sub Raise(f As frmM, handler As String, e As EventArgs)
        GetType(frmM).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {f.txtResultString, e})
    End Sub

    <Fact>
    Public Sub KeypadAddsRaisesTakesRootsAndRemainders()
        Dim f = Open(1)
        Press(f.cmd1, f.cmd2, f.cmdPlus, f.cmd3, f.cmd0, f.cmdResult)
        Assert.Equal("42", f.txtResult.Text)
        Assert.Equal("Выполнено сложение", f.lblStatusBar.Text)
        ' A digit after a result starts a new number.
        Press(f.cmd2, f.cmdXY, f.cmd1, f.cmd0, f.cmdResult)
        Assert.Equal("1024", f.txtResult.Text)
        Press(f.cmd9, f.cmdSqr, f.cmdResult)
        Assert.Equal("3", f.txtResult.Text)
        ' The File menu's run item gives "=" on this page.
        Press(f.cmd7, f.cmdMod, f.cmd3)
        f.mnuResult.PerformClick()
        Assert.Equal("1", f.txtResult.Text)
        ' Percent: 10 % of 200, then "=" adds it.
        Press(f.cmd2, f.cmd0, f.cmd0, f.cmdPlus, f.cmd1, f.cmd0, f.btnPercentC)
        Assert.Equal("20", f.txtResult.Text)
        Press(f.cmdResult)
        Assert.Equal("220", f.txtResult.Text)
        ' A result or first operand as long as the length limit still gives way to the next number.
        f.NumericUpDown1 = 3
        Press(f.cmd1, f.cmd2, f.cmd3, f.cmdPlus, f.cmd4)
        Assert.Equal("4", f.txtResult.Text)
        Press(f.cmdResult)
        Assert.Equal("127", f.txtResult.Text)
        f.NumericUpDown1 = 40
        ' e^x after a result, when "=" has switched the result key off.
        Press(f.cmd1, f.Button1, f.cmdResult)
        Assert.Equal("2.718281828459", f.txtResult.Text)
        ' Integer division by zero gives what "/" gives.
        Press(f.cmd7, f.cmdDelen, f.cmd0, f.cmdResult)
        Dim divided = f.txtResult.Text
        Press(f.cmd7, f.cmdDelen2, f.cmd0, f.cmdResult)
        Assert.Equal(divided, f.txtResult.Text)
        ' The dot and typed digits after an operation start the second operand: 1.5 + .25, 12 + 30.
        Press(f.cmd1, f.cmdDot, f.cmd5, f.cmdPlus, f.cmdDot, f.cmd2, f.cmd5, f.cmdResult)
        Assert.Equal("1.75", f.txtResult.Text)
        Press(f.cmd1, f.cmd2, f.cmdPlus)
        TypeInto(f.txtResult, "30")
        Press(f.cmdResult)
        Assert.Equal("42", f.txtResult.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub OperationKeysWaitForEqualsAndResultIsRoundedAndCopied()
        Dim f = Open(1)
        Press(f.cmd3, f.cmdX2)
        Assert.False(f.cmdPlus.Enabled)
        Assert.False(f.cmdX2.Enabled)
        Assert.True(f.cmdResult.Enabled)
        Press(f.cmdResult)
        Assert.Equal("9", f.txtResult.Text)
        Assert.True(f.cmdPlus.Enabled)
        Assert.False(f.cmdResult.Enabled)
        f.NumericUpDown2 = 4
        f.CheckBox1 = True
        Press(f.cmd2, f.cmdDelen, f.cmd3, f.cmdResult)
        Assert.Equal("0.6667", f.txtResult.Text)
        Assert.Equal("0.6667", Clipboard.GetText())
        Assert.Equal("Результат скопирован в буфер обмена", f.lblStatusBar.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SineFollowsTheDegreesOption()
        Dim f = Open(1)
        f.CheckBox2 = True
        Press(f.cmd3, f.cmd0, f.cmdSin, f.cmdResult)
        Assert.Equal("0.5", f.txtResult.Text)
        Assert.Equal("Синус числа. Результат в градусах", f.lblStatusBar.Text)
        Press(f.cmd1, f.cmdAtn, f.cmdResult)
        Assert.Equal("45", f.txtResult.Text)
        f.CheckBox2 = False
        Press(f.cmd3, f.cmd0, f.cmdSin, f.cmdResult)
        Assert.Equal("-0.9880316240929", f.txtResult.Text)
        Assert.Equal("Синус числа. Результат в радианах", f.lblStatusBar.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub KeypadEditingKeys()
        Dim f = Open(1)
        Press(f.cmd1, f.cmd2, f.cmdBack)
        Assert.Equal("1", f.txtResult.Text)
        Press(f.cmdPlusMinus)
        Assert.Equal("-1", f.txtResult.Text)
        Press(f.cmdPlusMinus)
        Assert.Equal("1", f.txtResult.Text)
        Press(f.cmdDot, f.cmd5)
        Assert.Equal("1.5", f.txtResult.Text)
        Assert.False(f.cmdDot.Enabled)
        ' C forgets the pending operation too, so "=" leaves the next number as it is.
        Press(f.cmdPlus, f.cmd2, f.cmdErase)
        Assert.Equal("", f.txtResult.Text)
        Assert.False(f.cmdResult.Enabled)
        Press(f.cmd4, f.cmdResult)
        Assert.Equal("4", f.txtResult.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub PiGoesIntoTheBoxOfThePageShown()
        Dim f = Open(1)
        f.PiToolStripMenuItem.PerformClick()
        Assert.Equal("3.14159265358979", f.txtResult.Text)
        Assert.Equal("", f.txtResultString.Text)
        f.tcCalcs.SelectedIndex = 0
        f.PiToolStripMenuItem.PerformClick()
        Assert.Equal("3.14159265358979", f.txtResultString.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExpressionIsComputedListedAndBroughtBack()
        Dim f = Open(0)
        f.cbCopyResultString = True
        Press(f.btnLeftString, f.btn2String, f.btnPlusString, f.btn3String, f.btnRightString, f.btnUmnoString, f.btn4String)
        Assert.Equal("(2+3)*4", f.txtResultString.Text)
        Press(f.btnResultString)
        Assert.Equal("20", f.txtResultString.Text)
        Assert.Equal("20", Clipboard.GetText())
        Dim row = f.lvCalcString.Items(0)
        Assert.Equal({"1", "(2+3)*4", "20"}, {row.SubItems(0).Text, row.SubItems(1).Text, row.SubItems(2).Text})
        row.Selected = True
        Assert.Equal("(2+3)*4", f.txtResultString.Text)
        ' Enter in the line calculates; the gray label keeps the expression and gives it back.
        Raise(f, "Value12_KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("20", f.txtResultString.Text)
        Assert.Equal(2, f.lvCalcString.Items.Count)
        Raise(f, "lblResFormula_Click", EventArgs.Empty)
        Assert.Equal("(2+3)*4", f.txtResultString.Text)
        Press(f.btnCalcStringListErase)
        Assert.Equal(0, f.lvCalcString.Items.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExpressionThatDoesNotCompileAnswersError()
        Dim f = Open(0)
        f.txtResultString.Text = "(2+"
        Press(f.btnResultString)
        Assert.Equal("Ошибка!", f.txtResultString.Text)
        Assert.Equal("Ошибка!", f.lvCalcString.Items(0).SubItems(2).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExpressionLineTakesOnlyWhatItsButtonsTypeAndEdits()
        Dim f = Open(0)
        Dim letter = New KeyPressEventArgs("x"c)
        Raise(f, "txtResultString_KeyPress", letter)
        Assert.True(letter.Handled)
        Dim digit = New KeyPressEventArgs("7"c)
        Raise(f, "txtResultString_KeyPress", digit)
        Assert.False(digit.Handled)
        f.txtResultString.Text = "2,5 Mod 2"
        Assert.Equal("2.5 Mod 2", f.txtResultString.Text)
        Press(f.btnBackString)
        Assert.Equal("2.5 Mod ", f.txtResultString.Text)
        Press(f.btnEraseString)
        Assert.Equal("", f.txtResultString.Text)
        f.Close()
    End Sub
End Class
