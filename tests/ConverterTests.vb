Imports System.Reflection

''' <summary>
''' Drives the converter tab of the program's main window, frmM, as a user would, and asserts what
''' its result boxes, lists and colours show. Each test opens the default form instance with Open
''' and closes it at the end, so the next Open gets a new window. Conversions go through Convert,
''' which applies a value and then pumps messages with WaitWhile until the converter timer stops.
''' Keystrokes go through Press, which runs the box's own key handlers before typing. The
''' older-window test works instead on the window from MainFormTests and leaves it through that
''' class.
''' </summary>
Public Class ConverterTests
    Private Function Open() As CalcExcess.frmM
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        Application.DoEvents()
        f.CalcTabs.SelectedTab = f.tabConverter
        Return f
    End Function

    ' Picks a quantity and unit, types the value and applies, as the user does; the timer's second
    ' tick converts. closeMessage closes the message box the conversion may show.
    Private Sub Convert(f As CalcExcess.frmM, quantity As String, unit As String, value As String, Optional closeMessage As Boolean = False)
        f.ListBox1.SelectedItem = quantity
        f.cbConv.SelectedItem = unit
        f.ValueConv.Text = value
        ' A message box runs its own message loop, so this timer still ticks while the box is open
        ' and can close it; while disabled it never fires.
        Dim closer As New Timer With {.Interval = 200, .Enabled = closeMessage}
        ' Every open form other than f is closed, which takes in the message box.
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot f).ToList().ForEach(Sub(o) o.Close())
        f.btnApply.PerformClick()
        ' Returns after the timer stops or after ten seconds, so the assertions that follow always
        ' run on what is shown by then.
        WaitWhile(Function() f.TimerConverter.Enabled)
        closer.Dispose()
    End Sub

    ''' <summary>
    ''' Polls about every 20 ms, pumping messages so timers and handlers run, and gives up without
    ''' an error once ten seconds pass.
    ''' </summary>
    Private Sub WaitWhile(busy As Func(Of Boolean))
        Dim t = Now
        While busy() And Now < t.AddSeconds(10)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' A caret of -1 leaves the insertion point where the previous key put it.
    ''' </summary>
    Private Sub Press(box As Control, key As Char, Optional caret As Integer = -1)
        If caret >= 0 Then DirectCast(box, TextBox).SelectionStart = caret
        Dim e As New KeyPressEventArgs(key)
        ' OnKeyPress raises KeyPress, so the form's handler can refuse the key by setting Handled.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        ' A key not refused is typed as the TextBox would type it: at the caret, replacing any
        ' selection.
        If Not e.Handled Then DirectCast(box, TextBox).SelectedText = key
    End Sub

    <Theory>
    <InlineData("Температура", "По Цельсию", "100", "1", "По Фаренгейту (F):", "212")>
    <InlineData("Температура", "По Цельсию", "100", "2", "По Кельвину (K):", "373.15")>
    <InlineData("Температура", "По Цельсию", "100", "10", "", "")>
    <InlineData("Масса", "Килограмм (кг)", "1", "2", "Грамм (г):", "1000")>
    <InlineData("Масса", "Килограмм (кг)", "1", "112", "Гран (gr):", "15432.3584")>
    <InlineData("Информация", "Килобайт", "1", "2", "Байт:", "1024")>
    <InlineData("Скорость", "Километр в час", "10", "6", "Минута на километр:", "6")>
    <InlineData("Скорость", "Минута на километр", "6", "3", "Километр в час:", "10")>
    Public Sub ConvertsIntoTheOtherUnitsInOrder(quantity As String, unit As String, value As String, box As String, caption As String, result As String)
        Dim f = Open()
        Convert(f, quantity, unit, value)
        ' Box n is the pair of controls ResultName<n> and Result<n>, found anywhere below the
        ' form; box 10 of the Celsius row shows that this pair stays blank.
        Assert.Equal(caption, f.Controls.Find("ResultName" & box, True)(0).Text)
        Assert.Equal(result, f.Controls.Find("Result" & box, True)(0).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub FilterKeepsTheUnitsOfEachQuantityByName()
        Dim f = Open()
        f.cbFilterConv.SelectedItem = "Механика"
        Assert.Equal({"Масса", "Сила", "Момент силы"}, f.ListBox1.Items.Cast(Of String))
        f.ListBox1.SelectedItem = "Сила"
        Assert.Equal("Меганьютон", f.cbConv.SelectedItem)
        Assert.Equal(13, f.cbConv.Items.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub ResultBeyondTenToThe38ShowsTheErrorAndEraseClears()
        Dim f = Open()
        ' 100000000000000 light years is about 9.46e29 metres, and the conversion shows a message
        ' box, which closeMessage closes.
        Convert(f, "Расстояние", "Световой год", "100000000000000", closeMessage:=True)
        Assert.Equal("?", f.Result1.Text)
        Assert.Equal(Drawing.Color.Tomato, f.Result112.BackColor)
        f.btnErase.PerformClick()
        Assert.Equal("", f.Result1.Text)
        Assert.Equal("0", f.ValueConv.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SearchLandsOnTheQuantityAndUnit()
        Dim f = Open()
        f.txtSearch.Text = "килограмм"
        f.btnSearch.PerformClick()
        Assert.Equal("Масса", f.ListBox1.SelectedItem)
        Assert.Equal("Килограмм (кг)", f.cbConv.SelectedItem)
        f.txtSearch.Text = "тоннавгод"
        f.btnSearch.PerformClick()
        Assert.Equal("Тонна в год", f.cbConv.SelectedItem)
        f.txtSearch.Text = "килограммвсекунду"
        f.btnSearch.PerformClick()
        Assert.Equal("Килограмм в секунду", f.cbConv.SelectedItem)
        ' A unit whose key holds a shorter key tested later (or a figure's) keeps its own selection.
        For Each q In {({"миллиграмм", "Масса", "Миллиграмм (мг)"}), ({"наносекунды", "Время", "Наносекунды"}),
                       ({"сантиметр", "Расстояние", "Сантиметр"}), ({"километрвсекунду", "Скорость", "Километр в секунду"}),
                       ({"минутанакилометр", "Скорость", "Минута на километр"}), ({"кубическийметр", "Объем", "Кубический метр"}),
                       ({"гектолитр", "Объем", "Гектолитр"}), ({"барн", "Площадь", "Барн"}),
                       ({"физическаяатмосфера", "Давление", "Физическая атмосфера"}), ({"джоульвсекунду", "Мощность", "Джоуль в секунду"}),
                       ({"килограммнакубометр", "Плотность", "Килограмм на кубометр"}), ({"микрозиверт", "Радиация", "Микрозиверт"}),
                       ({"мегаджоуль", "Энергия", "Мегаджоуль"}), ({"киловаттчас", "Энергия", "Киловатт-час"}),
                       ({"килоньютон", "Сила", "Килоньютон"}), ({"градус", "Угловая мера", "Градус"})}
            f.txtSearch.Text = q(0)
            f.btnSearch.PerformClick()
            ' The searched key stands on both sides, so a failed assertion names it; 1 is the
            ' converter tab's index.
            Assert.Equal(q(0) & " 1 " & q(1) & " " & q(2), q(0) & " " & f.CalcTabs.SelectedIndex & " " & f.ListBox1.SelectedItem & " " & f.cbConv.SelectedItem)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub ChosenQuantityAndUnitComeBackAfterARestartThoughFiltered()
        Dim f = Open()
        f.CheckBox7 = True
        f.cbFilterConv.SelectedItem = "Движение"
        f.ListBox1.SelectedItem = "Ускорение"
        f.cbConv.SelectedItem = "Гал"
        ' The window is closed only once SaveConv reaches 11, or after ten seconds.
        WaitWhile(Function() f.SaveConv <> 11)
        f.Close()
        ' A closed default instance is disposed, so My.Forms builds a new window whose Load must
        ' bring the choice back.
        f = Open()
        Assert.Equal("Ускорение", f.ListBox1.SelectedItem)
        Assert.Equal("Гал", f.cbConv.SelectedItem)
        f.Close()
    End Sub

    <Fact>
    Public Sub ValueConvTakesOnlyANumberAndEnterConverts()
        Dim f = Open()
        f.ValueConv.Text = ""
        ' The letter and the trailing minus are refused, and the comma gives the decimal point, so
        ' the later point is refused as a second one: "1.5".
        For Each c In "1a,5.-"
            Press(f.ValueConv, c)
        Next
        ' A minus is taken at the start of the number.
        Press(f.ValueConv, "-", caret:=0)
        Assert.Equal("-1.5", f.ValueConv.Text)
        Dim e As New KeyEventArgs(Keys.Enter)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ValueConv, {e})
        Assert.True(f.TimerConverter.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub OlderWindowConvertsTemperatureAndErases()
        Dim m = MainFormTests.Shown()
        m.CalcTabs.SelectedTab = m.tabConverter
        m.ListBox1.SelectedItem = "Температура"
        m.cbConv.SelectedItem = "По Цельсию"
        m.Value1.Value = 100
        m.cmdResultConv.PerformClick()
        Assert.Equal("212", m.Result1.Text)
        Assert.Equal("373.15", m.Result2.Text)
        m.cmdEraseConv.PerformClick()
        Assert.Equal("", m.Result2.Text)
        ' Each scale takes readings down to its absolute zero, 0 K in the third box.
        For Each unit In {"По Реомюру", "По Ньютону", "По Рёмеру", "По Гуку", "По Лейдену"}
            m.cbConv.SelectedItem = unit
            ' Each scale's Minimum is its absolute zero, which is 0 in the Kelvin box.
            m.Value1.Value = m.Value1.Minimum
            m.cmdResultConv.PerformClick()
            Assert.Equal("По Кельвину (K):", m.ResultName3.Text)
            Assert.Equal("0", m.Result3.Text)
        Next
        ' Below-zero Delisle readings are above 100 °C.
        m.cbConv.SelectedItem = "По Дедилю"
        ' Celsius is 100 − 2/3 × Delisle, so −150 gives 100 + 100 = 200.
        m.Value1.Value = -150
        m.cmdResultConv.PerformClick()
        Assert.Equal("200", m.Result1.Text)
        ' Acceleration after a quantity with ten targets shows no stale captions.
        m.ListBox1.SelectedItem = "Плотность"
        ' Density fills ten result boxes, and switching to Acceleration must blank captions 7 to
        ' 10.
        m.ListBox1.SelectedItem = "Ускорение"
        Assert.Equal("Гал:", m.ResultName6.Text)
        Assert.Equal({"", "", "", ""}, {m.ResultName7.Text, m.ResultName8.Text, m.ResultName9.Text, m.ResultName10.Text})
        MainFormTests.Closed(m)
    End Sub
End Class
