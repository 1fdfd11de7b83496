''' <summary>
''' Edits the calculator's options and keeps them in a 71-line text file under the user's roaming
''' application-data folder, one value per line. Each line's index is fixed and shared by the load,
''' save, OK and reset code. Load copies selected lines into this form's controls, and the save
''' button writes the controls plus state held on frmM back to every line. OK saves, reads the file
''' back into frmM and this form, and applies the options to frmM's result box, tooltips, list icons
''' and start tab. The reset button writes a fixed default file, then runs Load and OK in that
''' order.
''' </summary>
Public Class frmOptions
    ''' <summary>
    ''' Base folder for the options file. Button1 and OK append /CalcExcess/Data/options.txt to it,
    ''' the same path that Load and Button2 build from their own local copies.
    ''' </summary>
    Dim sPath2 As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "")
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Hiding keeps this instance alive, and Load runs only on the first show, so the controls
        ' (and autostart's Run value) are brought back to the saved options here.
        frmOptions_Load(sender, e)
        Me.Hide()
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TakeTypedNumbers(NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, nudStringCalcLimit, nudStringCalcRound, nudValuteRound)
        Dim sPath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "")
        Try
            Dim line() = IO.File.ReadAllLines(sPath & "/CalcExcess/Data/options.txt", System.Text.Encoding.Default)
            CheckBox1.Checked = line(0)
            CheckBox2.Checked = line(1)
            CheckBox3.Checked = line(2)
            CheckBox4.Checked = line(3)
            ' A value outside the NumericUpDown's Minimum–Maximum range throws here and ends the
            ' load early, like any other failure in this block.
            NumericUpDown1.Value = line(4)
            NumericUpDown2.Value = line(5)
            NumericUpDown3.Value = line(6)
            NumericUpDown4.Value = line(7)
            CheckBox5.Checked = line(8)
            CheckBox6.Checked = line(10)
            CheckBox7.Checked = line(12)
            ' Setting this box raises cbAutostart_CheckedChanged whenever the value differs. So
            ' loading the file also writes or removes the registry Run value.
            cbAutostart.Checked = line(56)
            cbCheckUpdate.Checked = line(57)
            cbDontStartPage.Checked = line(58)
            cbCopyResultString.Checked = line(59)
            cbDontEnterFiz.Checked = line(60)
            nudStringCalcLimit.Value = line(61)
            nudStringCalcRound.Value = line(62)
            cbSaveValute.Checked = line(63)
            nudValuteRound.Value = line(64)
            cbSelectPopValute.Checked = line(65)
            cbShowCountryIcons.Checked = line(66)
            cbActivCreditHelper.Checked = line(67)
            frmM.SaveFin = line(68)
            frmM.SaveFinValute = line(69)
            cbSaveFinance.Checked = line(70)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An upper bound of 70 gives 71 entries, indices 0 to 70. Each index is one line of the
        ' file and must agree with the indices used by Load, OK and the defaults in Button2.
        ' Booleans become "True"/"False" and decimals their string form, which Load converts back.
        Dim options(70) As String
        options(0) = CheckBox1.Checked
        options(1) = CheckBox2.Checked
        options(2) = CheckBox3.Checked
        options(3) = CheckBox4.Checked
        options(4) = NumericUpDown1.Value
        options(5) = NumericUpDown2.Value
        options(6) = NumericUpDown3.Value
        options(7) = NumericUpDown4.Value
        options(8) = CheckBox5.Checked
        ' Indices 9, 11 and the run 13–55 carry values that live on frmM, not on this form, so
        ' saving also snapshots that state.
        options(9) = frmM.SaveIn
        options(10) = CheckBox6.Checked
        options(11) = frmM.SaveGeo
        options(12) = CheckBox7.Checked
        options(13) = frmM.SaveConv
        options(14) = frmM.SaveCbConv0
        options(15) = frmM.SaveCbConv1
        options(16) = frmM.SaveCbConv2
        options(17) = frmM.SaveCbConv3
        options(18) = frmM.SaveCbConv4
        options(19) = frmM.SaveCbConv5
        ' Index 20 sits inside the SaveCbConv run. As a result, SaveCbConvN is stored at index
        ' N+14 for N up to 5 and at N+15 from 6 on; for example, SaveCbConv6 is at 21 and
        ' SaveCbConv40 at 55.
        options(20) = frmM.StatusBarToolStripMenuItem.Checked
        options(21) = frmM.SaveCbConv6
        options(22) = frmM.SaveCbConv7
        options(23) = frmM.SaveCbConv8
        options(24) = frmM.SaveCbConv9
        options(25) = frmM.SaveCbConv10
        options(26) = frmM.SaveCbConv11
        options(27) = frmM.SaveCbConv12
        options(28) = frmM.SaveCbConv13
        options(29) = frmM.SaveCbConv14
        options(30) = frmM.SaveCbConv15
        options(31) = frmM.SaveCbConv16
        options(32) = frmM.SaveCbConv17
        options(33) = frmM.SaveCbConv18
        options(34) = frmM.SaveCbConv19
        options(35) = frmM.SaveCbConv20
        options(36) = frmM.SaveCbConv21
        options(37) = frmM.SaveCbConv22
        options(38) = frmM.SaveCbConv23
        options(39) = frmM.SaveCbConv24
        options(40) = frmM.SaveCbConv25
        options(41) = frmM.SaveCbConv26
        options(42) = frmM.SaveCbConv27
        options(43) = frmM.SaveCbConv28
        options(44) = frmM.SaveCbConv29
        options(45) = frmM.SaveCbConv30
        options(46) = frmM.SaveCbConv31
        options(47) = frmM.SaveCbConv32
        options(48) = frmM.SaveCbConv33
        options(49) = frmM.SaveCbConv34
        options(50) = frmM.SaveCbConv35
        options(51) = frmM.SaveCbConv36
        options(52) = frmM.SaveCbConv37
        options(53) = frmM.SaveCbConv38
        options(54) = frmM.SaveCbConv39
        options(55) = frmM.SaveCbConv40
        options(56) = cbAutostart.Checked
        options(57) = cbCheckUpdate.Checked
        options(58) = cbDontStartPage.Checked
        options(59) = cbCopyResultString.Checked
        options(60) = cbDontEnterFiz.Checked
        options(61) = nudStringCalcLimit.Value
        options(62) = nudStringCalcRound.Value
        options(63) = cbSaveValute.Checked
        options(64) = nudValuteRound.Value
        options(65) = cbSelectPopValute.Checked
        options(66) = cbShowCountryIcons.Checked
        options(67) = cbActivCreditHelper.Checked
        options(68) = frmM.SaveFin
        options(69) = frmM.SaveFinValute
        options(70) = cbSaveFinance.Checked
        ' WriteAllLines replaces the whole file, writing each entry followed by a line break, so
        ' the line positions Load and OK index into come straight from the array indices.
        IO.File.WriteAllLines(sPath2 & "/CalcExcess/Data/options.txt", options, System.Text.Encoding.Default)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' PerformClick runs Button1's save first, so the read below sees exactly what was just
        ' written from the controls and from frmM.
        Button1.PerformClick()
        Try
            Dim line() = IO.File.ReadAllLines(sPath2 & "/CalcExcess/Data/options.txt", System.Text.Encoding.Default)
            ' These assign to frmM's own members that share names with this form's controls, not
            ' to this form's CheckBox1 and the rest.
            frmM.CheckBox1 = line(0)
            frmM.CheckBox2 = line(1)
            frmM.CheckBox3 = line(2)
            frmM.CheckBox4 = line(3)
            frmM.NumericUpDown1 = line(4)
            frmM.NumericUpDown2 = line(5)
            frmM.NumericUpDown3 = line(6)
            frmM.NumericUpDown4 = line(7)
            frmM.CheckBox5 = line(8)
            frmM.CheckBox6 = line(10)
            frmM.CheckBox7 = line(12)
            frmM.SaveIn = line(9)
            frmM.SaveGeo = line(11)
            frmM.SaveConv = line(13)
            frmM.SaveCbConv0 = line(14)
            frmM.SaveCbConv1 = line(15)
            frmM.SaveCbConv2 = line(16)
            frmM.SaveCbConv3 = line(17)
            frmM.SaveCbConv4 = line(18)
            frmM.SaveCbConv5 = line(19)
            frmM.StatusBarToolStripMenuItem.Checked = line(20)
            frmM.SaveCbConv6 = line(21)
            frmM.SaveCbConv7 = line(22)
            frmM.SaveCbConv8 = line(23)
            frmM.SaveCbConv9 = line(24)
            frmM.SaveCbConv10 = line(25)
            frmM.SaveCbConv11 = line(26)
            frmM.SaveCbConv12 = line(27)
            frmM.SaveCbConv13 = line(28)
            frmM.SaveCbConv14 = line(29)
            frmM.SaveCbConv15 = line(30)
            frmM.SaveCbConv16 = line(31)
            frmM.SaveCbConv17 = line(32)
            frmM.SaveCbConv18 = line(33)
            frmM.SaveCbConv19 = line(34)
            frmM.SaveCbConv20 = line(35)
            frmM.SaveCbConv21 = line(36)
            frmM.SaveCbConv22 = line(37)
            frmM.SaveCbConv23 = line(38)
            frmM.SaveCbConv24 = line(39)
            frmM.SaveCbConv25 = line(40)
            frmM.SaveCbConv26 = line(41)
            frmM.SaveCbConv27 = line(42)
            frmM.SaveCbConv28 = line(43)
            frmM.SaveCbConv29 = line(44)
            frmM.SaveCbConv30 = line(45)
            frmM.SaveCbConv31 = line(46)
            frmM.SaveCbConv32 = line(47)
            frmM.SaveCbConv33 = line(48)
            frmM.SaveCbConv34 = line(49)
            frmM.SaveCbConv35 = line(50)
            frmM.SaveCbConv36 = line(51)
            frmM.SaveCbConv37 = line(52)
            frmM.SaveCbConv38 = line(53)
            frmM.SaveCbConv39 = line(54)
            frmM.SaveCbConv40 = line(55)
            cbAutostart.Checked = line(56)
            cbCheckUpdate.Checked = line(57)
            cbDontStartPage.Checked = line(58)
            cbCopyResultString.Checked = line(59)
            cbDontEnterFiz.Checked = line(60)
            nudStringCalcLimit.Value = line(61)
            nudStringCalcRound.Value = line(62)
            cbSaveValute.Checked = line(63)
            nudValuteRound.Value = line(64)
            cbSelectPopValute.Checked = line(65)
            cbShowCountryIcons.Checked = line(66)
            cbActivCreditHelper.Checked = line(67)
            frmM.SaveFin = line(68)
            frmM.SaveFinValute = line(69)
            cbSaveFinance.Checked = line(70)
        Catch ex As Exception
        End Try
        ' This runs even if the read above failed, so frmM always receives the current state of
        ' these controls.
        frmM.cbAutostart = cbAutostart.Checked
        frmM.cbCheckUpdate = cbCheckUpdate.Checked
        frmM.cbDontStartPage = cbDontStartPage.Checked
        frmM.cbCopyResultString = cbCopyResultString.Checked
        frmM.cbDontEnterFiz = cbDontEnterFiz.Checked
        frmM.nudStringCalcLimit = nudStringCalcLimit.Value
        frmM.nudStringCalcRound = nudStringCalcRound.Value
        frmM.cbSaveValute = cbSaveValute.Checked
        frmM.nudValuteRound = nudValuteRound.Value
        frmM.cbSelectPopValute = cbSelectPopValute.Checked
        frmM.cbShowCountryIcons = cbShowCountryIcons.Checked
        frmM.cbActivCreditHelper = cbActivCreditHelper.Checked
        frmM.cbSaveFinance = cbSaveFinance.Checked

        If CheckBox3.Checked = True Then
            frmM.txtResult.ReadOnly = True
        Else
            frmM.txtResult.ReadOnly = False
        End If

        ' When enabled, every tooltip text is reassigned on each OK. SetToolTip replaces a
        ' control's previous text, so repeating it does not stack. Turning the option off only
        ' deactivates the ToolTip, which leaves the texts in place for the next time it is
        ' enabled.
        If CheckBox4.Checked = True Then
            frmM.tips.Active = True
            frmM.tips.SetToolTip(frmM.cmdErase, "Очистить")
            frmM.tips.SetToolTip(frmM.cmdBack, "Удаление последнего символа")
            frmM.tips.SetToolTip(frmM.cmdPlusMinus, "Изменение знака")
            frmM.tips.SetToolTip(frmM.cmdDelen, "Деление")
            frmM.tips.SetToolTip(frmM.cmdUmnozh, "Умножение")
            frmM.tips.SetToolTip(frmM.cmdMinus, "Вычитание")
            frmM.tips.SetToolTip(frmM.cmdPlus, "Сложение")
            frmM.tips.SetToolTip(frmM.cmdResult, "Результат")
            frmM.tips.SetToolTip(frmM.cmdXY, "Возведение в степень")
            frmM.tips.SetToolTip(frmM.cmdX2, "Возведение в квадрат")
            frmM.tips.SetToolTip(frmM.cmdX3, "Возведение в куб")
            frmM.tips.SetToolTip(frmM.cmdDelen2, "Целочисленное деление")
            frmM.tips.SetToolTip(frmM.cmdMod, "Остаток от деления")
            frmM.tips.SetToolTip(frmM.cmdSqr, "Квадратный корень")
            frmM.tips.SetToolTip(frmM.cmdSqr3, "Кубический корень")
            frmM.tips.SetToolTip(frmM.cmdSqrY, "Корень степени Y")
            frmM.tips.SetToolTip(frmM.Button1, "Возведение числа e в степень. Введите нужную степень, нажмите на кнопку Exp, затем на =")
            frmM.tips.SetToolTip(frmM.cmdSin, "Синус")
            frmM.tips.SetToolTip(frmM.cmdCos, "Косинус")
            frmM.tips.SetToolTip(frmM.cmdTan, "Тангенс")
            frmM.tips.SetToolTip(frmM.cmdCtg, "Котангенс")
            frmM.tips.SetToolTip(frmM.cmdAtn, "Арктангенс")
            frmM.tips.SetToolTip(frmM.cmdLn, "Натуральный логарифм")
            frmM.tips.SetToolTip(frmM.cmdPi, "Число Пи")
            frmM.tips.SetToolTip(frmM.cmdRnd, "Вывод случайного числа")
            frmM.tips.SetToolTip(frmM.cmd1x, "Обратная величина")
        Else
            frmM.tips.Active = False
        End If

        ' Setting SmallImageList to Nothing removes the small icons from frmM.lvValuteConv without
        ' touching its items.
        If cbShowCountryIcons.Checked = True Then
            frmM.lvValuteConv.SmallImageList = frmM.ilFlags
        Else
            frmM.lvValuteConv.SmallImageList = Nothing
        End If

        ' The checkbox value is passed inverted as TabShow's third argument: a checked box passes
        ' False for tabStart.
        If cbDontStartPage.Checked = True Then
            frmM.TabShow(frmM.CalcTabs, frmM.tabStart, False, 0)
        Else
            frmM.TabShow(frmM.CalcTabs, frmM.tabStart, True, 0)
        End If

        Me.Hide()
    End Sub

    ''' <summary>
    ''' Writes the default file, reads it back into this form's controls and applies them as OK does.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sPath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "")
        ' Defaults are in file order: indices 4–7 are 40, 13, 4 and 4, and indices 61, 62 and 64
        ' are 60, 13 and 4. Every string must survive Load's implicit Boolean and Decimal
        ' conversions.
        Dim options(70) As String
        options(0) = "False"
        options(1) = "False"
        options(2) = "False"
        options(3) = "True"
        options(4) = "40"
        options(5) = "13"
        options(6) = "4"
        options(7) = "4"
        options(8) = "True"
        options(9) = "1"
        options(10) = "True"
        options(11) = "0"
        options(12) = "True"
        options(13) = "1"
        options(14) = "1"
        options(15) = "0"
        options(16) = "1"
        options(17) = "6"
        options(18) = "6"
        options(19) = "6"
        options(20) = "True"
        options(21) = "2"
        options(22) = "2"
        options(23) = "4"
        options(24) = "4"
        options(25) = "6"
        options(26) = "0"
        options(27) = "0"
        options(28) = "3"
        options(29) = "0"
        options(30) = "0"
        options(31) = "0"
        options(32) = "0"
        options(33) = "5"
        options(34) = "0"
        options(35) = "0"
        options(36) = "0"
        options(37) = "0"
        options(38) = "0"
        options(39) = "0"
        options(40) = "0"
        options(41) = "0"
        options(42) = "0"
        options(43) = "0"
        options(44) = "0"
        options(45) = "0"
        options(46) = "0"
        options(47) = "0"
        options(48) = "0"
        options(49) = "0"
        options(50) = "0"
        options(51) = "0"
        options(52) = "0"
        options(53) = "0"
        options(54) = "0"
        options(55) = "0"
        options(56) = "False"
        options(57) = "True"
        options(58) = "False"
        options(59) = "False"
        options(60) = "False"
        options(61) = "60"
        options(62) = "13"
        options(63) = "True"
        options(64) = "4"
        options(65) = "True"
        options(66) = "True"
        options(67) = "True"
        options(68) = "0"
        options(69) = "10"
        options(70) = "True"
        ' Writes to the same file as sPath2, since both paths are built the same way.
        IO.File.WriteAllLines(sPath & "/CalcExcess/Data/options.txt", options, System.Text.Encoding.Default)
        ' Load pushes the defaults into this form's controls and puts indices 68–69 into frmM. OK
        ' then triggers Button1, which rewrites the file from those controls and from frmM's
        ' current values. So the defaults at indices 9, 11 and 13–55 are replaced by frmM's
        ' existing state before OK reads them back. Only the indices Load reads take effect.
        frmOptions_Load(sender, e)
        OK_Button_Click(sender, e)
        Me.Hide()

    End Sub

    ''' <summary>
    ''' The Run value is named after the executable's file name, so a renamed executable creates a
    ''' separate entry. A value that is already gone is not deleted again.
    ''' </summary>
    Private Sub cbAutostart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAutostart.CheckedChanged
        If cbAutostart.Checked = True Then
            Dim regKey As Microsoft.Win32.RegistryKey
            ' The key is opened writable (second argument True) because both branches change a
            ' value, and it is closed after each change.
            regKey = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            Dim key As String = IO.Path.GetFileName(Application.ExecutablePath)
            ' The value data is the full executable path. If the executable moves, the entry keeps
            ' pointing to the old location until the box is set again.
            regKey.SetValue(key, Application.ExecutablePath)
            regKey.Close()
        Else
            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            Dim key As String = IO.Path.GetFileName(Application.ExecutablePath)
            regKey.DeleteValue(key, False)
            regKey.Close()
        End If
    End Sub
End Class
