' Runs the calculator keypad. Digit, dot and sign buttons build a number in txtResult. An
' operation button stores that number in v1 and its own caption in op. The equals button applies
' op to v1 and the current text, rounds the result and shows it. The shared field mode links these
' steps: "r" marks a shown value that the next digit, dot or typed digit clears, after which mode
' becomes "s". Operation buttons disable the other operations until equals enables them again, and
' closing the form writes the options and several text boxes to a settings file.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Обработка нажания кнопок с цифрами
    Private Sub numbers(sender As Object, e As EventArgs) Handles cmd0.Click, cmd1.Click, cmd2.Click, cmd3.Click, cmd4.Click, cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click
        ' The same length limit as the MaxLength set on txtResult, because button clicks bypass
        ' MaxLength. A shown value that is about to be replaced does not count against it.
        If Len(txtResult.Text) < frmOptions.NumericUpDown1.Value Or mode = "r" Then
            If mode = "r" Then
                txtResult.Text = ""
                mode = "s"
            End If
            ' The button's caption is the digit itself, and + on two strings joins them, so "12"
            ' and "3" give "123".
            txtResult.Text = txtResult.Text + sender.Text
            lblStatusBar.Text = "Ввод числа"
            ' Once a digit is entered, equals becomes usable.
            cmdResult.Enabled = True
        End If
    End Sub

    'Выполнение операция при нажатии знаковых кнопок
    Private Sub operation(sender As Object, e As EventArgs) Handles cmdPlus.Click, cmdMinus.Click, cmdDelen.Click, cmdUmnozh.Click, cmdDelen2.Click, cmdMod.Click
        ' Val reads "." as the decimal point in any culture and stops at the first character it
        ' cannot use, so "12.5" gives 12.5 and an empty text gives 0.
        v1 = Val(txtResult.Text)
        ' The clicked button's caption becomes the key that cmdResult_Click matches against its
        ' Case labels.
        op = sender.Text
        ' The first operand stays on screen until the next digit or dot clears it and starts the
        ' second operand.
        mode = "r"
        lblStatusBar.Text = "Выбрано арифметическое действие"
        'Делаем элементы неактивными при щелчке кнопки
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
        ' The dot is enabled again because it was disabled after being used in the first operand.
        cmdDot.Enabled = True
        cmdResult.Enabled = True
    End Sub

    Private Sub cmdResult_Click(sender As Object, e As EventArgs) Handles cmdResult.Click
        'КНОПКА = (РАВНО)
        VRound = Convert.ToByte(frmOptions.NumericUpDown2.Value)
        ' Cases that read Val(txtResult.Text) use the shown number as the second operand. The
        ' others work on v1 alone and ignore what is on screen.
        Select Case op
            Case "*"
                txtResult.Text = Math.Round(v1 * Val(txtResult.Text), VRound)
                lblStatusBar.Text = "Выполнено умножение"
            Case "/"
                txtResult.Text = Math.Round(v1 / Val(txtResult.Text), VRound)
                lblStatusBar.Text = "Выполнено деление"
            Case "+"
                txtResult.Text = Math.Round(v1 + Val(txtResult.Text), VRound)
                lblStatusBar.Text = "Выполнено сложение"
            Case "-"
                txtResult.Text = Math.Round(v1 - Val(txtResult.Text), VRound)
                lblStatusBar.Text = "Выполнено вычитание"
            Case "\"
                'без остатка
                ' A zero divisor gives what "/" gives, since \ would throw.
                txtResult.Text = Math.Round(If(Val(txtResult.Text) = 0, v1 / 0, v1 \ Val(txtResult.Text)), VRound)
                lblStatusBar.Text = "Выполнено целочисленное деление"
            Case "M"
                'остаток
                txtResult.Text = Math.Round(v1 Mod Val(txtResult.Text), VRound)
                lblStatusBar.Text = "Выведен остаток от деления"
            Case "x" 'возведение в квадрат
                txtResult.Text = Math.Round((v1 ^ 2), VRound)
                lblStatusBar.Text = "Возведение в квадрат"
            Case "c" 'возведение в куб
                txtResult.Text = Math.Round((v1 ^ 3), VRound)
                lblStatusBar.Text = "Возведение в куб"
            Case "m" 'возведение в степень
                txtResult.Text = Math.Round((v1 ^ Val(txtResult.Text)), VRound)
                lblStatusBar.Text = "Возведение в степень"
            Case "s"
                txtResult.Text = Math.Round((v1 ^ 0.5), VRound)
                lblStatusBar.Text = "Извлечение квадратного корня"
            Case "2"
                ' Math.Round hides the small error in 1/3, so 27 shows as 3.
                txtResult.Text = Math.Round((v1 ^ (1 / 3)), VRound)
                lblStatusBar.Text = "Извлечение кубического корня"
            Case "3"
                ' The shown number is the root's degree: v1 = 16 with 4 on screen gives 2.
                txtResult.Text = Math.Round((v1 ^ (1 / Val(txtResult.Text))), VRound)
                lblStatusBar.Text = "Извлечение корня степени"
            Case "1"
                If frmOptions.CheckBox2.Checked = True Then
                    ' CheckBox2 selects degrees: the input angle is converted to radians before
                    ' the call, so 30 gives 0.5.
                    Dim Gradus = v1 * (Math.PI / 180)
                    txtResult.Text = Math.Round(Math.Sin(Gradus), VRound)
                    lblStatusBar.Text = "Синус числа. Результат в градусах"
                Else
                    txtResult.Text = Math.Round(Math.Sin(v1), VRound)
                    lblStatusBar.Text = "Синус числа. Результат в радианах"
                End If
            Case "6"
                If frmOptions.CheckBox2.Checked = True Then
                    Dim Gradus = v1 * (Math.PI / 180)
                    txtResult.Text = Math.Round(Math.Cos(Gradus), VRound)
                    lblStatusBar.Text = "Косинус числа. Результат в градусах"
                Else
                    txtResult.Text = Math.Round(Math.Cos(v1), VRound)
                    lblStatusBar.Text = "Косинус числа. Результат в радианах"
                End If
            Case "7"
                If frmOptions.CheckBox2.Checked = True Then
                    Dim Gradus = v1 * (Math.PI / 180)
                    txtResult.Text = Math.Round(Math.Tan(Gradus), VRound)
                    lblStatusBar.Text = "Тангенс числа. Результат в градусах"
                Else
                    txtResult.Text = Math.Round(Math.Tan(v1), VRound)
                    lblStatusBar.Text = "Тангенс числа. Результат в радианах"
                End If
            Case "9"
                If frmOptions.CheckBox2.Checked = True Then
                    Dim Gradus = v1 * (Math.PI / 180)
                    ' With v1 = 45 this gives 1 after rounding. An angle whose tangent is 0 makes
                    ' this a Double division by zero, which yields infinity instead of an error.
                    txtResult.Text = Math.Round(1 / Math.Tan(Gradus), VRound)
                    lblStatusBar.Text = "Котангенс числа. Результат в градусах"
                Else
                    txtResult.Text = Math.Round(1 / Math.Tan(v1), VRound)
                    lblStatusBar.Text = "Котангенс числа. Результат в радианах"
                End If
            Case "5"
                If frmOptions.CheckBox2.Checked = True Then
                    ' The angle comes out in radians and is turned into degrees: 1 gives 45.
                    Dim Gradus = Math.Atan(v1) * (180 / Math.PI)
                    txtResult.Text = Math.Round(Gradus, VRound)
                    lblStatusBar.Text = "Арктангенс числа. Результат в градусах"
                Else
                    txtResult.Text = Math.Round(Math.Atan(v1), VRound)
                    lblStatusBar.Text = "Арктангенс числа. Результат в радианах"
                End If
            Case "l"
                txtResult.Text = Math.Round((Math.Log(v1)), VRound)
                lblStatusBar.Text = "Натуральный логарифм"
            Case "a" 'a-1
                txtResult.Text = Math.Round((1 / v1), VRound)
                lblStatusBar.Text = "Обратная величина числа"
            Case "e" 'ea
                txtResult.Text = Math.Round((Math.Exp(v1)), VRound)
                lblStatusBar.Text = "Возведение числа e в степень"
            Case "w"
                txtResult.Text = Math.Round((Math.Log10(v1)), VRound)
                lblStatusBar.Text = "Логарифм с основанием 10 указанного числа"
            Case "n"
                Dim xi As Double
                ' The loop bounds are fixed from v1 when the loop starts, so changing sum inside
                ' does not move them. For 5 the loop gives 5*4 = 20, then 60, 120, and finally
                ' 120*1. Below 2 the loop never runs and v1 is shown unchanged. This case is not
                ' rounded with VRound.
                Dim sum As Double = v1
                For xi = sum To 2 Step -1
                    sum = sum * (xi - 1)
                Next
                txtResult.Text = sum
        End Select
        ' Keeping the result in mode "r" lets the next operation button pick it up as v1 for
        ' chaining, while the next digit replaces it.
        mode = "r"

        'Если параметр скопировать результат отмечен галочкой
        If frmOptions.CheckBox1.Checked = True Then
            ' After SelectAll, SelectedText is the whole field, so the check below fails only when
            ' the field is empty.
            txtResult.SelectAll()
            If txtResult.SelectedText <> String.Empty Then    'проверяет поле txtresult на наличие выделенного текста, если он есть, то сделать следующее:
                System.Windows.Forms.Clipboard.SetDataObject(txtResult.SelectedText)    'копирование выделенного текста в буфер обмена
                lblStatusBar.Text = "Результат скопирован в буфер обмена"
            Else
                MsgBox("Результата нет, не были заданы условия. Действие не выполнено.", MsgBoxStyle.Exclamation, "Предупреждение")
            End If
        End If

        'Делаем элементы активными по щелчку кнопки
        cmdLog10.Enabled = True
        cmdN1.Enabled = True
        cmdUmnozh.Enabled = True
        cmdPlus.Enabled = True
        cmdMinus.Enabled = True
        cmdDelen.Enabled = True
        cmdDelen2.Enabled = True
        cmdMod.Enabled = True
        cmdX2.Enabled = True
        cmdX3.Enabled = True
        cmdXY.Enabled = True
        cmdSqr.Enabled = True
        cmdSqr3.Enabled = True
        cmdSqrY.Enabled = True
        Button1.Enabled = True
        cmdSin.Enabled = True
        cmdCos.Enabled = True
        cmdTan.Enabled = True
        cmdCtg.Enabled = True
        cmdLn.Enabled = True
        cmdAtn.Enabled = True
        cmd1x.Enabled = True
        cmdDot.Enabled = True
        'Делаем элементы неактивными по щелчку кнопки
        cmdResult.Enabled = False
    End Sub

    Private Sub cmdErase_Click_1(sender As Object, e As EventArgs) Handles cmdErase.Click
        'Кнопка очистки всего
        txtResult.Text = ""
        v1 = 0
        ' With op cleared, no Case matches, so equals only resets mode and the buttons.
        op = Nothing
        lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
        cmdResult.Enabled = False
    End Sub

    Private Sub cmdDot_Click_1(sender As Object, e As EventArgs) Handles cmdDot.Click
        'Нажатие кнопки-разделителя
        ' After an operation or a result the dot starts the new number, as a digit does.
        If mode = "r" Then
            txtResult.Text = ""
            mode = "s"
        End If
        ' One decimal point per number. The button itself stays disabled until an operation or
        ' equals enables it again.
        If txtResult.Text.Contains(".") = False Then
            txtResult.Text += "."
        End If
        cmdDot.Enabled = False
    End Sub

    Private Sub cmdPlusMinus_Click_1(sender As Object, e As EventArgs) Handles cmdPlusMinus.Click
        'Меняет знак числа
        If txtResult.Text.Contains("-") = False Then
            txtResult.Text = ("-" & txtResult.Text)
            lblStatusBar.Text = "Введенное число стало отрицательным"
        Else
            txtResult.Text = txtResult.Text.Trim("-")
            lblStatusBar.Text = "Введенное число снова положительное"
        End If
    End Sub

    Private Sub txtResult_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles txtResult.KeyPress
        ' Commas are turned into dots so that Val in the other handlers reads the decimal part.
        txtResult.Text = txtResult.Text.Replace(",", ".")
        ' MaxLength limits typing only. The digit buttons check the same option themselves.
        txtResult.MaxLength = Convert.ToInt32(frmOptions.NumericUpDown1.Value)

        ' After an operation or a result a typed digit or sep starts the new number, as a digit
        ' button does.
        If mode = "r" And (Char.IsDigit(e.KeyChar) Or e.KeyChar.ToString() = sep) Then
            txtResult.Text = ""
            mode = "s"
        End If

        ' Digits and Backspace always pass. Any other key is dropped if the text already holds
        ' sep; when it does not, only sep itself is let through. Setting e.Handled keeps the
        ' character out of the text box.
        Dim m As Boolean = False
        If Char.IsDigit(e.KeyChar) Then
        ElseIf e.KeyChar = Convert.ToChar(Keys.Back) Then
        Else
            If (txtResult.Text.IndexOf(sep) <> -1) Then
                m = True  ' Ввели точку второй раз в одном числе
            End If
            If (m = True) Then
                e.Handled = True
            Else
                If e.KeyChar.ToString() <> sep Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtResult_TextChanged_1(sender As Object, e As EventArgs) Handles txtResult.TextChanged
        ' Assigning Text back raises this event again. The second pass finds no comma, so the
        ' value is unchanged and the event stops there. String.Replace, not VB's Replace: that
        ' turns an empty text into Nothing, for which Mono raises TextChanged again without end.
        txtResult.Text = txtResult.Text.Replace(",", ".")
        txtResult.MaxLength = Convert.ToInt32(frmOptions.NumericUpDown1.Value)
        'нельзя в начале набора вводить
        If txtResult.Text = "0" Then
            cmd0.Enabled = False
        Else
            cmd0.Enabled = True
        End If
    End Sub

    Private Sub MainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '--------------------------------Главная форма---------------------------------
        Dim MakeSave(26) As String
        MakeSave(0) = frmOptions.CheckBox1.Checked
        MakeSave(1) = frmOptions.CheckBox2.Checked
        MakeSave(2) = frmOptions.CheckBox3.Checked
        MakeSave(3) = frmOptions.CheckBox4.Checked
        MakeSave(4) = frmOptions.NumericUpDown1.Value
        MakeSave(5) = frmOptions.NumericUpDown2.Value
        MakeSave(6) = frmOptions.NumericUpDown3.Value
        MakeSave(7) = frmOptions.NumericUpDown4.Value
        MakeSave(8) = frmOptions.CheckBox5.Checked
        MakeSave(9) = TextBox1.Text
        MakeSave(10) = frmOptions.CheckBox6.Checked
        MakeSave(11) = TextBox2.Text
        MakeSave(12) = frmOptions.CheckBox7.Checked
        MakeSave(13) = TextBox3.Text
        MakeSave(14) = TextBox4.Text
        MakeSave(15) = TextBox5.Text
        MakeSave(16) = TextBox6.Text
        MakeSave(17) = TextBox7.Text
        MakeSave(18) = TextBox8.Text
        MakeSave(19) = TextBox9.Text
        MakeSave(20) = StatusBarToolStripMenuItem.Checked
        '-------------------------Конвертер единиц длины-------------------------
        MakeSave(21) = TextBox10.Text
        MakeSave(22) = TextBox11.Text
        MakeSave(23) = TextBox12.Text
        MakeSave(24) = TextBox13.Text
        MakeSave(25) = TextBox14.Text
        MakeSave(26) = TextBox15.Text
        '---------------------------------------------------------------------------
        System.IO.File.WriteAllLines(sPath5 & "/CalcExcess/Data/options.txt", MakeSave, System.Text.Encoding.Default)
    End Sub

End Class
