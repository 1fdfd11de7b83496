' Runs the main window of a multi-tab calculator. Digit and operation buttons build the number in
' txtResult, with the form-wide mode flag ("r" or "s") deciding whether the next digit replaces
' the text or is appended. The operation handler stores the first operand in v1 and the operator
' caption in op, and ClassCalculator handles equals, clear, sign, dot and squaring. Options are
' lines of a text file under AppData. The constructor makes sure the file exists, Load reads it by
' position and restores tab, list and combo selections, and FormClosed writes the values back in
' the same order.
Option Compare Text

Imports System.Net
Imports System.ComponentModel
Imports System.Globalization
Imports Microsoft.Win32
Imports System.Text
Imports System.IO

Partial Public Class frmM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form makes one helper of each kind. The handlers below call into cCalculator, cFinance
    ''' and cCredit instead of computing results themselves.
    ''' </summary>
    Dim cConverter As New ClassConverter
    Dim cGeometry As New ClassGeometry
    Dim cCalculator As New ClassCalculator
    Dim cOptions As New ClassOptions
    Dim cSearch As New ClassSearch
    Dim cFinance As New ClassFinance
    Dim cCredit As New ClassCredit
    ''' <summary>
    ''' Path.Combine with an empty second part returns the AppData folder unchanged. Every path
    ''' below appends "/CalcExcess/..." to it, and Windows accepts "/" as a folder separator.
    ''' </summary>
    Dim sPath5 As String = (System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData), ""))

    Public Sub New()
        ' On the first start the data folder is made and gets the default options shipped beside the program.
        System.IO.Directory.CreateDirectory(sPath5 + "/CalcExcess/Data")
        ' The copy runs only when the file is missing, so options the user has saved are never
        ' overwritten. File.Copy raises FileNotFoundException if Data/options.txt is not beside
        ' the assembly.
        If Not System.IO.File.Exists(sPath5 + "/CalcExcess/Data/options.txt") Then System.IO.File.Copy(System.IO.Path.GetDirectoryName(GetType(frmM).Assembly.Location) + "/Data/options.txt", sPath5 + "/CalcExcess/Data/options.txt")
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows or hides a tab page: a shown page is put back at index, a hidden one is taken out.
    ''' </summary>
    Public Sub TabShow(ByVal tabs As TabControl, ByVal page As TabPage, ByVal show As Boolean, ByVal index As Integer)
        If show Then
            ' The Contains check keeps a page from being inserted twice when show is requested for
            ' a page that is already visible.
            If Not tabs.TabPages.Contains(page) Then tabs.TabPages.Insert(index, page)
        Else : tabs.TabPages.Remove(page)
        End If
    End Sub

    '-----------------------------------обработка нажатий на кнопки-------------------------------------------------------------------------------------
    Private Sub numbers(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                cmd0.Click, cmd1.Click, cmd2.Click, cmd3.Click, cmd4.Click, _
                                                                cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click
        'обработка нажатий на кнопки с числами
        If Len(txtResult.Text) < NumericUpDown1 Or mode = "r" Then
            ' Mode "r" means the box shows a result or the first operand, so the next digit starts
            ' a new number, even when that one fills the length limit. Mode "s" makes later digits
            ' append.
            If mode = "r" Then
                txtResult.Text = ""
                mode = "s"
            End If
            ' The digit comes from the clicked button's caption through late binding, so each
            ' cmd0–cmd9 caption must be exactly its digit. Example: with a limit of 10 and
            ' "1234567890" typed in mode "s", a further click is ignored.
            txtResult.Text = txtResult.Text + sender.Text
            lblStatusBar.Text = "Ввод числа"
            ' Equals is enabled as soon as any digit exists. Load starts it disabled.
            cmdResult.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This is shared by the digit, keypress and operation handlers. "r" means the next digit
    ''' replaces the text, and "s" means digits append.
    ''' </summary>
    Public mode As Char = "r"
    Private WithEvents wc2 As New System.Net.WebClient
    Private WithEvents wc As New System.Net.WebClient
    Dim fils As Integer = 0

    Private Sub operation(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                    cmdPlus.Click, cmdMinus.Click, cmdUmnozh.Click, cmdDelen.Click, cmdDelen2.Click, cmdMod.Click
        'обработка арифметических операций
        v1 = Val(txtResult.Text)
        ' Val reads only a leading number with "." as the decimal point and gives 0 for an empty
        ' box. Example: "12.5" gives 12.5, and "" gives 0.
        op = sender.Text
        ' Setting mode to "r" makes the first digit of the second operand clear the first operand
        ' from the box.
        mode = "r"
        lblStatusBar.Text = "Выбрано арифметическое действие"
        ' Every operation and function button is disabled until the result is taken, so a second
        ' operator cannot replace op before equals.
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
        ' The dot is re-enabled because the second operand starts fresh and may need its own
        ' decimal point.
        cmdDot.Enabled = True
        cmdResult.Enabled = True
    End Sub

    Private Sub cmdResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResult.Click
        'нажатие кнопки равно
        cCalculator.ResultCalc()
    End Sub

    Private Sub cmdErase_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdErase.Click
        'очистка текстбокса и сброс калькулятора
        cCalculator.CButton()
    End Sub

    Private Sub cmdDot_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDot.Click
        'обработка десятичной точки
        cCalculator.DotSign()
    End Sub

    Private Sub cmdPlusMinus_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlusMinus.Click
        'обработка нажатий на кнопки изменения знака числа с - на +
        cCalculator.ChangeSign()
    End Sub

    Private Sub txtResult_KeyPress_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtResult.KeyPress
        ' Ограничения на ввод данных в txtResult
        txtResult.Text = txtResult.Text.Replace(",", ".")
        ' MaxLength only limits typing, not text set from code, so the digit buttons check the
        ' same limit themselves.
        txtResult.MaxLength = NumericUpDown1
        ' After an operation or a result a typed digit or "." starts the new number, as a button does
        ' (in a box that takes typing).
        If mode = "r" And Not txtResult.ReadOnly And (Char.IsDigit(e.KeyChar) Or e.KeyChar = ".") Then txtResult.Text = "" : mode = "s"
        ' Only digits, backspace and a single "." get through. Example: with "3.1" in the box,
        ' InStr finds "." at position 2, so another "." is rejected. After a clear in mode "r",
        ' InStr returns 0 and "." is accepted.
        If Not Char.IsDigit(e.KeyChar) And (e.KeyChar <> "." Or InStr(txtResult.Text, ".") <> 0) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtResult_TextChanged_1(sender As Object, e As EventArgs) Handles txtResult.TextChanged
        'запрет на введение нуля в начало числа
        ' String.Replace, not VB's Replace: that turns an empty text into Nothing, for which Mono
        ' raises TextChanged again without end.
        txtResult.Text = txtResult.Text.Replace(",", ".")
        txtResult.MaxLength = NumericUpDown1
        ' Disabling cmd0 while the box holds just "0" keeps the button from building "00". Typed
        ' zeros still pass KeyPress.
        If txtResult.Text = "0" Then
            cmd0.Enabled = False
        Else : cmd0.Enabled = True
        End If
    End Sub

    Private Sub cmdBack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        ' The guard is needed because Mid raises ArgumentException for a negative length, which an
        ' empty box would give here. Example: "125" becomes "12".
        If txtResult.Text <> "" Then txtResult.Text = Mid(txtResult.Text, 1, Len(txtResult.Text) - 1)
    End Sub

    Private Sub cmdX2_Click_1(sender As Object, e As EventArgs) Handles cmdX2.Click
        cCalculator.X2Button()
    End Sub
    '-------------------------------------------------Загрузка / выгрузка форм---------------------------------------------------
    Private Sub MainForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'сохранение параметров программы
        Dim s() As String = _
        New String() {CheckBox1, CheckBox2, CheckBox3, CheckBox4, NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, CheckBox5, _
                   SaveIn, CheckBox6, SaveGeo, CheckBox7, SaveConv, SaveCbConv0, SaveCbConv1, SaveCbConv2, SaveCbConv3, SaveCbConv4, SaveCbConv5, StatusBarToolStripMenuItem.Checked, _
                   SaveCbConv6, SaveCbConv7, SaveCbConv8, SaveCbConv9, SaveCbConv10, SaveCbConv11, SaveCbConv12, SaveCbConv13, SaveCbConv14, SaveCbConv15, SaveCbConv16, _
                   SaveCbConv17, SaveCbConv18, SaveCbConv19, SaveCbConv20, SaveCbConv21, SaveCbConv22, SaveCbConv23, SaveCbConv24, SaveCbConv25, SaveCbConv26, _
                   SaveCbConv27, SaveCbConv28, SaveCbConv29, SaveCbConv30, SaveCbConv31, SaveCbConv32, SaveCbConv33, SaveCbConv34, SaveCbConv35, SaveCbConv36, _
                   SaveCbConv37, SaveCbConv38, SaveCbConv39, SaveCbConv40, cbAutostart, cbCheckUpdate, cbDontStartPage, cbCopyResultString, cbDontEnterFiz, nudStringCalcLimit, nudStringCalcRound, cbSaveValute, nudValuteRound, cbSelectPopValute, cbShowCountryIcons, cbActivCreditHelper, SaveFin, SaveFinValute, cbSaveFinance}
        ' File.WriteAllLines does not create folders; New creates CalcExcess/Data under AppData.
        System.IO.File.WriteAllLines(sPath5 + "/CalcExcess/Data/options.txt", s, System.Text.Encoding.Default)
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TakeTypedNumbers(Value12, Value22, Value32, nudCreditPeriod)
        ' Действия, выполняемые при загрузке окна
        lblStatusBar.Text = "CalcExcess загружается. Пожалуйста, подождите..."
        'загрузка сохраненных настроек
        Try
            ' The indexes here must match the order of the array written in MainForm_FormClosed.
            ' The pairs are interleaved there: s(8) CheckBox5, s(9) SaveIn, s(10) CheckBox6, s(11)
            ' SaveGeo, s(12) CheckBox7, s(13) SaveConv, and s(20) is the status bar item placed
            ' between SaveCbConv5 and SaveCbConv6.
            Dim s() As String = System.IO.File.ReadAllLines(sPath5 + "/CalcExcess/Data/options.txt", System.Text.Encoding.Default)
            ' Booleans were written as "True"/"False", which CBool reads back. The first failure,
            ' such as a missing file, a short file or a bad value, jumps to the empty Catch.
            ' Fields read before the failure keep their loaded values, and the rest keep their
            ' defaults.
            CheckBox1 = CBool(s(0))
            CheckBox2 = CBool(s(1))
            CheckBox3 = CBool(s(2))
            CheckBox4 = CBool(s(3))
            ' CByte raises OverflowException for values outside 0–255. Like any other read error,
            ' that ends the rest of the reads.
            NumericUpDown1 = CByte(s(4))
            NumericUpDown2 = CByte(s(5))
            NumericUpDown3 = CByte(s(6))
            NumericUpDown4 = CByte(s(7))
            CheckBox5 = CBool(s(8))
            CheckBox6 = CBool(s(10))
            CheckBox7 = CBool(s(12))
            SaveIn = CByte(s(9))
            SaveGeo = CByte(s(11))
            SaveConv = CByte(s(13))
            SaveCbConv0 = CByte(s(14))
            SaveCbConv1 = CByte(s(15))
            SaveCbConv2 = CByte(s(16))
            SaveCbConv3 = CByte(s(17))
            SaveCbConv4 = CByte(s(18))
            SaveCbConv5 = CByte(s(19))
            StatusBarToolStripMenuItem.Checked = CBool(s(20))
            SaveCbConv6 = CByte(s(21))
            SaveCbConv7 = CByte(s(22))
            SaveCbConv8 = CByte(s(23))
            SaveCbConv9 = CByte(s(24))
            SaveCbConv10 = CByte(s(25))
            SaveCbConv11 = CByte(s(26))
            SaveCbConv12 = CByte(s(27))
            SaveCbConv13 = CByte(s(28))
            SaveCbConv14 = CByte(s(29))
            SaveCbConv15 = CByte(s(30))
            SaveCbConv16 = CByte(s(31))
            SaveCbConv17 = CByte(s(32))
            SaveCbConv18 = CByte(s(33))
            SaveCbConv19 = CByte(s(34))
            SaveCbConv20 = CByte(s(35))
            SaveCbConv21 = CByte(s(36))
            SaveCbConv22 = CByte(s(37))
            SaveCbConv23 = CByte(s(38))
            SaveCbConv24 = CByte(s(39))
            SaveCbConv25 = CByte(s(40))
            SaveCbConv26 = CByte(s(41))
            SaveCbConv27 = CByte(s(42))
            SaveCbConv28 = CByte(s(43))
            SaveCbConv29 = CByte(s(44))
            SaveCbConv30 = CByte(s(45))
            SaveCbConv31 = CByte(s(46))
            SaveCbConv32 = CByte(s(47))
            SaveCbConv33 = CByte(s(48))
            SaveCbConv34 = CByte(s(49))
            SaveCbConv35 = CByte(s(50))
            SaveCbConv36 = CByte(s(51))
            SaveCbConv37 = CByte(s(52))
            SaveCbConv38 = CByte(s(53))
            SaveCbConv39 = CByte(s(54))
            SaveCbConv40 = CByte(s(55))
            cbAutostart = CBool(s(56))
            cbCheckUpdate = CBool(s(57))
            cbDontStartPage = CBool(s(58))
            cbCopyResultString = CBool(s(59))
            cbDontEnterFiz = CBool(s(60))
            nudStringCalcLimit = CByte(s(61))
            nudStringCalcRound = CByte(s(62))
            cbSaveValute = CBool(s(63))
            nudValuteRound = CByte(s(64))
            cbSelectPopValute = CBool(s(65))
            cbShowCountryIcons = CBool(s(66))
            cbActivCreditHelper = CBool(s(67))
            SaveFin = CByte(s(68))
            SaveFinValute = CByte(s(69))
            cbSaveFinance = CBool(s(70))
        Catch ex As Exception
        End Try
        'переменные формата вывода
        sep = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        '------------------------------настройки по умолчанию--------------------------------------------------------------
        cbFilterConv.SelectedIndex = 0
        If CheckBox5 = True Then
            If cbDontStartPage Then
                ' tabStart is still at index 0 here and is removed only at the end of Load, so 1
                ' is added. Example: SaveIn 2 selects index 3 now, which becomes index 2 once the
                ' start page is taken out.
                CalcTabs.SelectedIndex = SaveIn + 1
            Else : CalcTabs.SelectedIndex = SaveIn
            End If
        Else : CalcTabs.SelectedIndex = 0
        End If
        If CheckBox6 = True Then
            ListBox2.SelectedIndex = SaveGeo
        Else : ListBox2.SelectedIndex = 0
        End If
        If CheckBox7 = True Then
            ListBox1.SelectedIndex = SaveConv
            ' Only categories 0 to 20 restore a unit choice. For a higher SaveConv, cbConv keeps
            ' its current selection.
            If ListBox1.SelectedIndex = 0 Then cbConv.SelectedIndex = SaveCbConv0
            If ListBox1.SelectedIndex = 1 Then cbConv.SelectedIndex = SaveCbConv1
            If ListBox1.SelectedIndex = 2 Then cbConv.SelectedIndex = SaveCbConv2
            If ListBox1.SelectedIndex = 3 Then cbConv.SelectedIndex = SaveCbConv3
            If ListBox1.SelectedIndex = 4 Then cbConv.SelectedIndex = SaveCbConv4
            If ListBox1.SelectedIndex = 5 Then cbConv.SelectedIndex = SaveCbConv5
            If ListBox1.SelectedIndex = 6 Then cbConv.SelectedIndex = SaveCbConv6
            If ListBox1.SelectedIndex = 7 Then cbConv.SelectedIndex = SaveCbConv7
            If ListBox1.SelectedIndex = 8 Then cbConv.SelectedIndex = SaveCbConv8
            If ListBox1.SelectedIndex = 9 Then cbConv.SelectedIndex = SaveCbConv9
            If ListBox1.SelectedIndex = 10 Then cbConv.SelectedIndex = SaveCbConv10
            If ListBox1.SelectedIndex = 11 Then cbConv.SelectedIndex = SaveCbConv11
            If ListBox1.SelectedIndex = 12 Then cbConv.SelectedIndex = SaveCbConv12
            If ListBox1.SelectedIndex = 13 Then cbConv.SelectedIndex = SaveCbConv13
            If ListBox1.SelectedIndex = 14 Then cbConv.SelectedIndex = SaveCbConv14
            If ListBox1.SelectedIndex = 15 Then cbConv.SelectedIndex = SaveCbConv15
            If ListBox1.SelectedIndex = 16 Then cbConv.SelectedIndex = SaveCbConv16
            If ListBox1.SelectedIndex = 17 Then cbConv.SelectedIndex = SaveCbConv17
            If ListBox1.SelectedIndex = 18 Then cbConv.SelectedIndex = SaveCbConv18
            If ListBox1.SelectedIndex = 19 Then cbConv.SelectedIndex = SaveCbConv19
            If ListBox1.SelectedIndex = 20 Then cbConv.SelectedIndex = SaveCbConv20
        Else : ListBox1.SelectedIndex = 0 : cbConv.SelectedIndex = 0
        End If
        ' The timers start only after the saved selections are in place.
        TimerProcess.Enabled = True
        TimerProcessGeo.Enabled = True
        TimerProcessConv.Enabled = True
        cmdResult.Enabled = False
        ' In a single-line If, the statements joined by ":" belong to their branch. The window is
        ' 25 pixels taller when the status strip is shown.
        If StatusBarToolStripMenuItem.Checked = False Then StatusStrip1.Visible = False : Me.Height = 675 Else StatusStrip1.Visible = True : Me.Height = 700
        'Финансовый расчет
        cFinance.AddValuteCb()
        'Финансовые калькуляторы
        cCredit.InitCreditOptions()
        '-----------------------------------------------------------------------------
        dtpValuteDate.MaxDate = Now.AddDays(1)
        If cbSaveFinance Then
            ' These assignments run outside the Try. An index at or above the item count raises
            ' ArgumentOutOfRangeException, so SaveFin and SaveFinValute must fit the items present
            ' after AddValuteCb and InitCreditOptions.
            lbFinance.SelectedIndex = SaveFin
        Else : lbFinance.SelectedIndex = 0
        End If
        If cbSaveValute Then
            cbValute.SelectedIndex = SaveFinValute
        Else : cbValute.SelectedIndex = 0
        End If
        TimerProcessFinance.Enabled = True
        If cbCheckUpdate Then
            Try
                ' Ping throws when there is no connection; the start page then says so and Load goes
                ' on with the read-only modes, tooltips, flag icons and start page handling below.
                My.Computer.Network.Ping("www.google.ru")
                ' Only an exception keeps the update timer off; the Boolean that Ping returns is
                ' not used.
                TimerCheckUpdate.Enabled = True
            Catch ex As Exception
                txtDescription.Text = "Отсутствует подключение к Интернету. Загрузка невозможна."
            End Try
        End If
        ' A read-only txtResult still raises KeyPress, but the clearing step in KeyPress checks
        ' ReadOnly, so input then comes from the buttons only.
        If CheckBox3 = True Then txtResult.ReadOnly = True Else txtResult.ReadOnly = False
        If cbDontEnterFiz Then txtResultString.ReadOnly = True Else txtResultString.ReadOnly = False
        ' Tooltips are registered only when CheckBox4 is set. Otherwise tips.Active is False and
        ' no tip is shown.
        If CheckBox4 = True Then
            tips.Active = True
            tips.SetToolTip(cmdErase, "Очистить")
            tips.SetToolTip(cmdBack, "Удаление последнего символа")
            tips.SetToolTip(cmdPlusMinus, "Изменение знака")
            tips.SetToolTip(cmdDelen, "Деление")
            tips.SetToolTip(cmdUmnozh, "Умножение")
            tips.SetToolTip(cmdMinus, "Вычитание")
            tips.SetToolTip(cmdPlus, "Сложение")
            tips.SetToolTip(cmdResult, "Результат")
            tips.SetToolTip(cmdXY, "Возведение в степень")
            tips.SetToolTip(cmdX2, "Возведение в квадрат")
            tips.SetToolTip(cmdX3, "Возведение в куб")
            tips.SetToolTip(cmdDelen2, "Целочисленное деление")
            tips.SetToolTip(cmdMod, "Остаток от деления")
            tips.SetToolTip(cmdSqr, "Квадратный корень")
            tips.SetToolTip(cmdSqr3, "Кубический корень")
            tips.SetToolTip(cmdSqrY, "Корень степени Y")
            tips.SetToolTip(Button1, "Возведение числа e в степень. Введите нужную степень, нажмите на кнопку Exp, затем на =")
            tips.SetToolTip(cmdSin, "Синус")
            tips.SetToolTip(cmdCos, "Косинус")
            tips.SetToolTip(cmdTan, "Тангенс")
            tips.SetToolTip(cmdCtg, "Котангенс")
            tips.SetToolTip(cmdAtn, "Арктангенс")
            tips.SetToolTip(cmdLn, "Натуральный логарифм")
            tips.SetToolTip(cmdPi, "Число Пи")
            tips.SetToolTip(cmdRnd, "Вывод случайного числа")
            tips.SetToolTip(cmd1x, "Обратная величина")
        Else : tips.Active = False
        End If
        ' The flag images appear in the currency list only while SmallImageList is assigned;
        ' Nothing shows the list without icons.
        If cbShowCountryIcons = True Then
            lvValuteConv.SmallImageList = ilFlags
        Else : lvValuteConv.SmallImageList = Nothing
        End If
        ' This runs last among the tab steps so that the selection made earlier, including the +1
        ' offset, is computed while the start page is still present.
        If cbDontStartPage = True Then
            TabShow(CalcTabs, tabStart, False, 0)
        Else : TabShow(CalcTabs, tabStart, True, 0)
        End If
        ' This replaces the loading message once every step above has finished.
        lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
    End Sub
End Class
