''' <summary>
''' The keys of the Calculator tab: the keypad calculator (tcCalcs page 1, txtResult) and the
''' expression calculator (page 0, txtResultString). Works on frmM's controls and fields.
''' </summary>
Public Class ClassCalculator

    ''' <summary>
    ''' "=" of either page. The keypad applies op to v1 and the shown number, rounded to
    ''' NumericUpDown2 digits; the expression page compiles its line through CalcStrCE, rounded to
    ''' nudStringCalcRound digits, and lists it in lvCalcString. Each copies its result when its
    ''' copy option is set.
    ''' </summary>
    Public Sub ResultCalc()
        Dim box As TextBox = frmM.txtResult
        Dim copy As Boolean = frmM.CheckBox1
        If frmM.tcCalcs.SelectedIndex = 0 Then
            box = frmM.txtResultString
            copy = frmM.cbCopyResultString
            Dim expr As String = frmM.txtResultString.Text
            Dim res As String = frmM.CalcStrCE(expr)
            If res <> "Ошибка!" Then res = Math.Round(CDbl(res), frmM.nudStringCalcRound)
            ' The line shows the result (with a point, as its TextChanged writes it) and the gray
            ' label under it the expression that gave it.
            frmM.txtResultString.Text = res
            frmM.lblResFormula.Text = expr
            frmM.lvCalcString.Items.Add(New ListViewItem(New String() {frmM.lvCalcString.Items.Count + 1, expr, frmM.txtResultString.Text}))
        Else
            frmM.VRound = frmM.NumericUpDown2
            Dim y As Double = Val(frmM.txtResult.Text)
            ' The trigonometric keys take v1 in degrees when that option is set: 30 becomes about
            ' 0.5236 radians, whose sine is 0.5.
            Dim x As Double = frmM.v1
            Dim units As String = "радианах"
            If frmM.CheckBox2 = True Then
                x = frmM.v1 * (Math.PI / 180)
                units = "градусах"
            End If
            Select Case frmM.op
                Case "*"
                    frmM.txtResult.Text = Math.Round(frmM.v1 * y, frmM.VRound)
                    frmM.lblStatusBar.Text = "Выполнено умножение"
                Case "/"
                    frmM.txtResult.Text = Math.Round(frmM.v1 / y, frmM.VRound)
                    frmM.lblStatusBar.Text = "Выполнено деление"
                Case "+"
                    frmM.txtResult.Text = Math.Round(frmM.v1 + y, frmM.VRound)
                    frmM.lblStatusBar.Text = "Выполнено сложение"
                Case "-"
                    frmM.txtResult.Text = Math.Round(frmM.v1 - y, frmM.VRound)
                    frmM.lblStatusBar.Text = "Выполнено вычитание"
                Case "\"
                    ' A zero divisor gives what "/" gives, since \ would throw.
                    frmM.txtResult.Text = Math.Round(If(y = 0, frmM.v1 / 0, frmM.v1 \ y), frmM.VRound)
                    frmM.lblStatusBar.Text = "Выполнено целочисленное деление"
                Case "M"
                    ' The Mod key's caption starts with "M"; "m" is the power key.
                    frmM.txtResult.Text = Math.Round(frmM.v1 Mod y, frmM.VRound)
                    frmM.lblStatusBar.Text = "Выведен остаток от деления"
                ' The one-operand keys use only v1; a number typed after them is ignored.
                Case "x"
                    frmM.txtResult.Text = Math.Round(frmM.v1 ^ 2, frmM.VRound)
                    frmM.lblStatusBar.Text = "Возведение в квадрат"
                Case "c"
                    frmM.txtResult.Text = Math.Round(frmM.v1 ^ 3, frmM.VRound)
                    frmM.lblStatusBar.Text = "Возведение в куб"
                Case "m"
                    frmM.txtResult.Text = Math.Round(frmM.v1 ^ y, frmM.VRound)
                    frmM.lblStatusBar.Text = "Возведение в степень"
                Case "s"
                    frmM.txtResult.Text = Math.Round(frmM.v1 ^ 0.5, frmM.VRound)
                    frmM.lblStatusBar.Text = "Извлечение квадратного корня"
                Case "2"
                    frmM.txtResult.Text = Math.Round(frmM.v1 ^ (1 / 3), frmM.VRound)
                    frmM.lblStatusBar.Text = "Извлечение кубического корня"
                Case "3"
                    frmM.txtResult.Text = Math.Round(frmM.v1 ^ (1 / y), frmM.VRound)
                    frmM.lblStatusBar.Text = "Извлечение корня степени"
                Case "1"
                    frmM.txtResult.Text = Math.Round(Math.Sin(x), frmM.VRound)
                    frmM.lblStatusBar.Text = "Синус числа. Результат в " + units
                Case "6"
                    frmM.txtResult.Text = Math.Round(Math.Cos(x), frmM.VRound)
                    frmM.lblStatusBar.Text = "Косинус числа. Результат в " + units
                Case "7"
                    frmM.txtResult.Text = Math.Round(Math.Tan(x), frmM.VRound)
                    frmM.lblStatusBar.Text = "Тангенс числа. Результат в " + units
                Case "9"
                    frmM.txtResult.Text = Math.Round(1 / Math.Tan(x), frmM.VRound)
                    frmM.lblStatusBar.Text = "Котангенс числа. Результат в " + units
                Case "5"
                    ' The arctangent's result is the angle, so it is the result that is turned into
                    ' degrees: 1 gives 45.
                    frmM.txtResult.Text = Math.Round(If(frmM.CheckBox2, Math.Atan(frmM.v1) * (180 / Math.PI), Math.Atan(frmM.v1)), frmM.VRound)
                    frmM.lblStatusBar.Text = "Арктангенс числа. Результат в " + units
                Case "l"
                    frmM.txtResult.Text = Math.Round(Math.Log(frmM.v1), frmM.VRound)
                    frmM.lblStatusBar.Text = "Натуральный логарифм"
                Case "a"
                    frmM.txtResult.Text = Math.Round(1 / frmM.v1, frmM.VRound)
                    frmM.lblStatusBar.Text = "Обратная величина числа"
                Case "e"
                    frmM.txtResult.Text = Math.Round(Math.Exp(frmM.v1), frmM.VRound)
                    frmM.lblStatusBar.Text = "Возведение числа e в степень"
                Case "w"
                    frmM.txtResult.Text = Math.Round(Math.Log10(frmM.v1), frmM.VRound)
                    frmM.lblStatusBar.Text = "Логарифм с основанием 10 указанного числа"
                Case "n"
                    ' The factorial: for 5 the steps give 20, 60, 120, 120. Values below 2 come
                    ' back unchanged.
                    Dim sum As Double = frmM.v1
                    For xi As Double = sum To 2 Step -1
                        sum = sum * (xi - 1)
                    Next
                    frmM.txtResult.Text = sum
            End Select
            ' The next digit starts a new number instead of extending the result.
            frmM.mode = "r"
            OperationKeys(True)
            frmM.cmdDot.Enabled = True
        End If
        If copy = True Then
            ' SelectedText then holds the whole text, so the warning appears only when the box is
            ' empty.
            box.SelectAll()
            If box.SelectedText <> String.Empty Then
                System.Windows.Forms.Clipboard.SetDataObject(box.SelectedText)
                frmM.lblStatusBar.Text = "Результат скопирован в буфер обмена"
            Else
                MsgBox("Результата нет, не были заданы условия. Действие не выполнено.", MsgBoxStyle.Exclamation, "Предупреждение")
            End If
        End If
    End Sub

    ''' <summary>
    ''' C of either page. The keypad also forgets v1 and op, so "=" then changes nothing.
    ''' </summary>
    Public Sub CButton()
        If frmM.tcCalcs.SelectedIndex = 0 Then
            frmM.txtResultString.Text = ""
        Else
            frmM.txtResult.Text = ""
            frmM.v1 = 0
            frmM.op = Nothing
            frmM.cmdResult.Enabled = False
        End If
        frmM.lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
    End Sub

    ''' <summary>
    ''' Takes the last character off the expression line; an empty line stays empty.
    ''' </summary>
    Public Sub BackButton()
        If frmM.txtResultString.Text <> "" Then frmM.txtResultString.Text = Mid(frmM.txtResultString.Text, 1, Len(frmM.txtResultString.Text) - 1)
    End Sub

    ''' <summary>
    ''' Adds one decimal point to the keypad's number. The key stays off until an operation or "="
    ''' turns it on again.
    ''' </summary>
    Public Sub DotSign()
        ' After an operation or a result the dot starts the new number, as a digit does.
        If frmM.mode = "r" Then frmM.txtResult.Text = "" : frmM.mode = "s"
        If frmM.txtResult.Text.Contains(".") = False Then frmM.txtResult.Text += "."
        frmM.cmdDot.Enabled = False
    End Sub

    ''' <summary>
    ''' Puts a minus before the keypad's number, or takes it off again.
    ''' </summary>
    Public Sub ChangeSign()
        If frmM.txtResult.Text.Contains("-") = False Then
            frmM.txtResult.Text = "-" & frmM.txtResult.Text
            frmM.lblStatusBar.Text = "Введенное число стало отрицательным"
        Else
            frmM.txtResult.Text = frmM.txtResult.Text.Trim("-")
            frmM.lblStatusBar.Text = "Введенное число снова положительное"
        End If
    End Sub

    ''' <summary>
    ''' x²: keeps the number as v1 with op "x" for "=".
    ''' </summary>
    Public Sub X2Button()
        frmM.v1 = Val(frmM.txtResult.Text)
        frmM.op = "x"
        frmM.mode = "r"
        OperationKeys(False)
    End Sub

    ''' <summary>
    ''' √: keeps the number as v1 with op "s" for "=".
    ''' </summary>
    Public Sub SqrButton()
        frmM.v1 = Val(frmM.txtResult.Text)
        frmM.op = "s"
        frmM.mode = "r"
        OperationKeys(False)
    End Sub

    ''' <summary>
    ''' Locks the keypad's operation keys while an operation waits for "=", so that v1 and op cannot
    ''' be overwritten, and unlocks them once the result is shown; "=" itself goes the other way.
    ''' </summary>
    Private Sub OperationKeys(ByVal enabled As Boolean)
        For Each key As Button In New Button() {frmM.cmdLog10, frmM.cmdN1, frmM.cmdUmnozh, frmM.cmdPlus, frmM.cmdMinus, frmM.cmdDelen, frmM.cmdDelen2, frmM.cmdMod, frmM.cmdX2, frmM.cmdX3, frmM.cmdXY, _
                                                frmM.cmdSqr, frmM.cmdSqr3, frmM.cmdSqrY, frmM.Button1, frmM.cmdSin, frmM.cmdCos, frmM.cmdTan, frmM.cmdCtg, frmM.cmdLn, frmM.cmdAtn, frmM.cmd1x}
            key.Enabled = enabled
        Next
        frmM.cmdResult.Enabled = Not enabled
    End Sub

End Class
