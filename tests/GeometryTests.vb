Imports System.Reflection
Imports CalcExcess

Public Class GeometryTests
    ''' <summary>
    ''' A row in the figure|kind|known-values form that Choose splits on '|'.
    ''' </summary>
    Const Triangle = "Треугольник|Произвольный|По трем известным сторонам"

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On… method.</summary>
    Private Shared Sub Raise(c As Control, name As String, e As EventArgs)
        ' The protected On<name> overload is looked up by e's exact runtime type, so
        ' EventArgs.Empty finds OnClick(EventArgs); labels have no PerformClick, so clicks reach
        ' them this way.
        GetType(Control).GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>frmM shown on its Geometry tab, rounding to two digits.</summary>
    Private Shared Function Shown() As frmM
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        ' Tab 2 is Geometry; DoEvents lets the tab switch's handlers run before the rounding is
        ' set.
        f.CalcTabs.SelectedIndex = 2
        Application.DoEvents()
        ' Two digits is what expected texts such as 36.87 assume.
        f.NumericUpDown3 = 2
        Return f
    End Function

    ''' <summary>MainForm shown on its Geometry tab.</summary>
    Private Shared Function ShownOld() As MainForm
        ' MainFormTests.Shown restores the default options file first; on MainForm, Geometry is
        ' tab 1.
        Dim m = MainFormTests.Shown()
        m.CalcTabs.SelectedIndex = 1
        Application.DoEvents()
        Return m
    End Function

    ''' <summary>Chooses a figure, kind and known values (a ClassGeometry row) as a user does, erases, enters the values.</summary>
    Private Shared Sub Choose(list As ListBox, kinds As ComboBox, knowns As ComboBox, eraser As Action, inputs() As NumericUpDown, row As String, values() As Decimal)
        Dim c = row.Split("|"c)
        ' Figure, kind and known values are picked in that order, as a user would, and Erase runs
        ' after the choice and before the values, so nothing from an earlier test mixes in.
        list.SelectedItem = c(0)
        kinds.SelectedItem = c(1)
        knowns.SelectedItem = c(2)
        eraser()
        ' values may be shorter than inputs; inputs left unfilled keep what Erase left.
        For i = 0 To values.Length - 1
            inputs(i).Value = values(i)
        Next
        ' Lets the value-changed handlers run before the caller clicks Apply.
        Application.DoEvents()
    End Sub
    Private Shared Sub Choose(f As frmM, row As String, ParamArray values() As Decimal)
        ' frmM erases with btnErase, MainForm with cmdEraseGeo; the input names are shared.
        Choose(f.ListBox2, f.cbFormalList, f.cbFormalList2, AddressOf f.btnErase.PerformClick, {f.Value12, f.Value22, f.Value32}, row, values)
    End Sub
    Private Shared Sub Choose(m As MainForm, row As String, ParamArray values() As Decimal)
        Choose(m.ListBox2, m.cbFormalList, m.cbFormalList2, AddressOf m.cmdEraseGeo.PerformClick, {m.Value12, m.Value22, m.Value32}, row, values)
    End Sub

    ''' <summary>Inputs summed and result boxes joined, as one line to compare.</summary>
    Private Shared Function State(v1 As NumericUpDown, v2 As NumericUpDown, v3 As NumericUpDown, ParamArray results() As TextBox) As String
        ' Inputs are summed, so 3, 4, 5 reads "12"; results are joined by single spaces, so a zero
        ' sum and five empty boxes give "0:     ".
        Return (v1.Value + v2.Value + v3.Value) & ": " & String.Join(" ", results.Select(Function(r) r.Text))
    End Function
    Private Shared Function State(f As frmM) As String
        Return State(f.Value12, f.Value22, f.Value32, f.Result12, f.Result22, f.Result32, f.Result42, f.Result52)
    End Function
    Private Shared Function State(m As MainForm) As String
        Return State(m.Value12, m.Value22, m.Value32, m.Result12, m.Result22, m.Result32, m.Result42, m.Result52)
    End Function

    <Fact>
    Public Sub TriangleByThreeSidesGivesAreaPerimeterAndAngles()
        Dim f = Shown()
        Choose(f, Triangle, 3, 4, 5)
        Assert.Equal("Ввод числа", f.lblStatusBar.Text)
        Assert.Equal("Сторона c", f.ValueName3.Text)
        f.btnApply.PerformClick()
        ' For the 3-4-5 triangle: area 3 × 4 / 2 = 6, perimeter 12, and angles 36.87, 53.13 and 90
        ' degrees to two digits.
        Assert.Equal("12: 6 12 36.87 53.13 90", State(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub NumbersTypedIntoTheBoxesCountTheFirstTime()
        Dim f = Shown()
        Choose(f, Triangle)
        Dim boxes = {f.Value12, f.Value22, f.Value32}
        For i = 0 To 2
            ' Text is set while each box has focus, as typing leaves it, not through Value, so the
            ' first Apply has to take the typed text.
            boxes(i).Focus()
            boxes(i).Text = CStr(i + 3)
        Next
        f.btnApply.PerformClick()
        Assert.Equal("12: 6 12 36.87 53.13 90", State(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub WholeSphereByRadiusShowsOneInputAndGivesAreaVolumeDiameter()
        Dim f = Shown()
        Choose(f, "Сфера|Шар целиком|По радиусу", 2)
        Assert.Equal({"Радиус R", "Площадь", "Объем", "Диаметр", ""}, {f.ValueName1.Text, f.ResultName12.Text, f.ResultName22.Text, f.ResultName32.Text, f.ResultName42.Text})
        Assert.True(f.Value12.Visible)
        Assert.False(f.Value22.Visible Or f.Value32.Visible Or f.ValueName2.Visible)
        f.btnApply.PerformClick()
        ' With R = 2: area 4π·4 ≈ 50.27, volume 4/3·π·8 ≈ 33.51, diameter 4; the two unused result
        ' boxes stay empty, hence the trailing spaces.
        Assert.Equal("2: 50.27 33.51 4  ", State(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub PictureLinkNamesTheKnownValuesAndResultLinkBringsResultsBack()
        Dim f = Shown()
        Choose(f, Triangle, 3, 4, 5)
        f.btnApply.PerformClick()
        ' The picture link swaps the results for the picture group, whose first label names the
        ' first known value.
        Raise(f.lblPicture, "Click", EventArgs.Empty)
        Assert.True(f.gbPicture.Visible)
        Assert.False(f.Result12.Visible)
        Assert.Equal("Сторона a", f.lblPicGeo1.Text)
        ' The result link swaps them back, with the computed area still in place.
        Raise(f.lblResGeoName, "Click", EventArgs.Empty)
        Assert.False(f.gbPicture.Visible)
        Assert.True(f.Result12.Visible)
        Assert.Equal("6", f.Result12.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub EraseClearsInputsAndResults()
        Dim f = Shown()
        Choose(f, Triangle, 3, 4, 5)
        f.btnApply.PerformClick()
        f.btnErase.PerformClick()
        Assert.Equal("0:     ", State(f))
        f.Close()
    End Sub

    ''' <summary>ClassSearch picks kinds by position, so the kinds must stand in its order.</summary>
    <Fact>
    Public Sub SearchLandsOnTheFigureAndKind()
        Dim f = Shown()
        For Each q In {({"конус", "Конус", "Круглый"}), ({"равнобедренныйтреугольник", "Треугольник", "Равнобедренный"}),
                       ({"шаровойслой", "Сфера", "Шаровой слой"}), ({"куб", "Параллелепипед", "Куб"}), ({"ромб", "Ромб", "Произвольный"})}
            ' Queries are typed without spaces; each search switches to Geometry, selects figure
            ' and kind, and picks some known-values choice.
            f.txtSearch.Text = q(0)
            f.btnSearch.PerformClick()
            Assert.Equal(2, f.CalcTabs.SelectedIndex)
            Assert.Equal(q(1) & " " & q(2), f.ListBox2.SelectedItem & " " & f.cbFormalList.SelectedItem)
            Assert.NotEqual(-1, f.cbFormalList2.SelectedIndex)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub OlderWindowSolvesTriangleAndErases()
        Dim m = ShownOld()
        Choose(m, Triangle, 3, 4, 5)
        m.cmdResultGeo.PerformClick()
        Assert.Equal("6", m.Result12.Text)
        m.cmdEraseGeo.PerformClick()
        Assert.Equal("0:     ", State(m))
        MainFormTests.Closed(m)
    End Sub

    ''' <summary>
    ''' frmM's compact formulas against MainForm's cmdResultGeo_Click, for every choice of the
    ''' windows' shared lists, with the same inputs and rounding.
    ''' </summary>
    <Fact>
    Public Sub BothWindowsGiveTheSameResultsForEveryChoice()
        Dim m = ShownOld(), f = Shown()
        ' Rounding goes to 4 digits in both places the two windows take it from, so more of each
        ' result is compared.
        CalcExcess.My.MyProject.Forms.frmOptions.NumericUpDown3.Value = 4
        f.NumericUpDown3 = 4
        For Each r In ClassGeometry.Rows
            ' The same inputs 5, 4, 3 go into every row on both windows.
            Choose(f, r, 5, 4, 3)
            f.btnApply.PerformClick()
            Choose(m, r, 5, 4, 3)
            m.cmdResultGeo.PerformClick()
            ' The row prefixes both sides so a mismatch names its row.
            Assert.Equal(r & " " & State(m), r & " " & State(f))
        Next
        f.Close()
        ' Closed also restores the default options that MainForm's closing overwrote.
        MainFormTests.Closed(m)
    End Sub
End Class
