''' <summary>
''' The Geometry tab: frmM's members work on its controls through frmM; the Shared lists and
''' routines serve MainForm's geometry tab as well, so both windows offer the same choices.
''' </summary>
Public Class ClassGeometry

    ''' <summary>
    ''' Фигура|Вид|Что известно|Исходные данные|Результаты. The first three are the strings that
    ''' MainForm.Geometry.vb's cmdResultGeo_Click compares, in the order ClassSearch selects kinds by index
    ''' (it solves Трапеция and Ромб whatever their kind, so each has one); data and results are the captions of Value12…Value32 and Result12…Result52, the last word of
    ''' a data caption being the letter the picture shows.
    ''' </summary>
    Public Shared ReadOnly Rows() As String = {
        "Треугольник|Произвольный|По трем известным сторонам|Сторона a;Сторона b;Сторона c|Площадь;Периметр;Угол α;Угол β;Угол γ",
        "Треугольник|Произвольный|По двум известным сторонам и углу между ними|Сторона a;Сторона b;Угол γ|Площадь;Сторона c;Периметр;Угол α;Угол β",
        "Треугольник|Произвольный|По одной стороне и прилежащим углам|Сторона a;Угол β;Угол γ|Площадь;Периметр;Угол α;Сторона b;Сторона c",
        "Треугольник|Прямоугольный|По двум сторонам (катетам)|Катет a;Катет b|Гипотенуза c;Площадь;Периметр;Угол α;Угол β",
        "Треугольник|Равнобедренный|По стороне и основанию|Боковая сторона b;Основание a|Площадь;Высота;Периметр;Угол при основании;Угол при вершине",
        "Треугольник|Равносторонний|По одной известной стороне|Сторона a|Площадь;Высота;Периметр",
        "Сфера|Шар целиком|По радиусу|Радиус R|Площадь;Объем;Диаметр",
        "Сфера|Шаровой сегмент|По радиусу и высоте сегмента|Радиус R;Высота сегмента h|Площадь;Объем",
        "Сфера|Шаровой слой|По радиусам оснований и высоте слоя|Радиус основания r1;Радиус основания r2;Высота слоя h|Объем",
        "Сфера|Шаровой сектор|По радиусу большого круга и основания|Радиус большого круга R;Радиус основания r;Высота сегмента h|Площадь;Объем",
        "Цилиндр|Круговой|По радиусу и высоте|Радиус r;Высота h|Площадь;Площадь боковой поверхности;Объем",
        "Конус|Круглый|По радиусу и высоте|Радиус r;Образующая l;Высота h|Площадь;Площадь боковой поверхности;Объем",
        "Трапеция|Произвольная|По основаниям и высоте|Основание a;Высота h;Основание b|Площадь",
        "Окружность|Круг целиком|По радиусу|Радиус R|Площадь;Длина окружности;Диаметр",
        "Параллелепипед|Прямоугольный|По трем ребрам|Ребро a;Ребро b;Ребро c|Площадь;Объем",
        "Параллелепипед|Куб|По одной стороне|Сторона a|Площадь;Объем",
        "Ромб|Произвольный|По стороне и диагоналям|Сторона a;Диагональ d1;Диагональ d2|Периметр;Площадь"}

    ''' <summary>
    ''' The row of the chosen figure, kind and known values, split at "|"; Nothing when none is.
    ''' </summary>
    Public Shared Function Row(ByVal figure As String, ByVal kind As String, ByVal known As String) As String()
        For Each r In Rows
            Dim c = r.Split("|"c)
            If c(0) = figure And c(1) = kind And c(2) = known Then Return c
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills list with the next field of the rows that begin with keys (a figure's kinds, or what
    ''' may be known of a figure's kind), each once, and selects the first.
    ''' </summary>
    Public Shared Sub FillList(ByVal list As ComboBox, ByVal ParamArray keys() As Object)
        list.Items.Clear()
        For Each r In Rows
            Dim c = r.Split("|"c)
            If String.Join("|", c, 0, keys.Length) = String.Join("|", keys) And Not list.Items.Contains(c(keys.Length)) Then list.Items.Add(c(keys.Length))
        Next
        ' Clearing a list with a selection may raise its SelectedIndexChanged with nothing chosen.
        If list.Items.Count > 0 Then list.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Input captions, which inputs show, and result captions (blank where a row has fewer).
    ''' </summary>
    Public Shared Sub ShowCaptions(ByVal c() As String, ByVal names() As Label, ByVal values() As NumericUpDown, ByVal results() As Label)
        If c Is Nothing Then Exit Sub
        Dim v = c(3).Split(";"c), r = c(4).Split(";"c)
        For i = 0 To 2
            names(i).Text = If(i < v.Length, v(i), "")
            names(i).Visible = i < v.Length
            values(i).Visible = i < v.Length
        Next
        For i = 0 To 4
            results(i).Text = If(i < r.Length, r(i), "")
        Next
    End Sub

    ''' <summary>
    ''' Inputs back to zero, results emptied, as EraseConv does for the converter.
    ''' </summary>
    Public Shared Sub EraseAll(ByVal values() As NumericUpDown, ByVal results() As TextBox)
        For Each v In values
            v.Value = 0
        Next
        For Each r In results
            r.Text = ""
        Next
    End Sub

    Function Chosen() As String()
        Return Row(frmM.ListBox2.SelectedItem, frmM.cbFormalList.SelectedItem, frmM.cbFormalList2.SelectedItem)
    End Function

    Public Sub ListboxGeo()
        FillList(frmM.cbFormalList, frmM.ListBox2.SelectedItem)
    End Sub
    Public Sub FormulaGeo()
        FillList(frmM.cbFormalList2, frmM.ListBox2.SelectedItem, frmM.cbFormalList.SelectedItem)
    End Sub
    Public Sub Formula2Geo()
        ShowCaptions(Chosen(), {frmM.ValueName1, frmM.ValueName2, frmM.ValueName3}, {frmM.Value12, frmM.Value22, frmM.Value32},
                     {frmM.ResultName12, frmM.ResultName22, frmM.ResultName32, frmM.ResultName42, frmM.ResultName52})
        lblPicture()
    End Sub

    ''' <summary>
    ''' The formulas of MainForm.Geometry.vb's cmdResultGeo_Click on frmM's inputs, rounded by the geometry
    ''' rounding option. As there, a result read again by a later one is read rounded, and each
    ''' choice writes only its own result boxes.
    ''' </summary>
    Public Sub ResultGeo()
        frmM.VRound2 = frmM.NumericUpDown3 '////------Точность округления------\\\\'
        Dim a As Double = frmM.Value12.Value, b As Double = frmM.Value22.Value, c As Double = frmM.Value32.Value
        Dim R = Function(x As Double) Math.Round(x, frmM.VRound2)
        ' Arccosine in degrees; NaN outside -1..1, as for sides that make no triangle.
        Dim Deg = Function(x As Double) R(Math.Acos(x) * 180 / Math.PI)
        Dim Rad = Function(x As Double) x * Math.PI / 180
        Dim Heron = Function(x As Double, y As Double, z As Double) Math.Sqrt((x + y + z) * (y + z - x) * (x + z - y) * (x + y - z)) / 4
        Dim res() As Double = Nothing
        Select Case String.Join("|", Chosen(), 0, 3)
            Case "Треугольник|Произвольный|По трем известным сторонам"
                Dim al = Deg((b * b + c * c - a * a) / (2 * b * c)), be = Deg((a * a + c * c - b * b) / (2 * a * c))
                res = {R(Heron(a, b, c)), R(a + b + c), al, be, R(180 - (al + be))}
            Case "Треугольник|Произвольный|По двум известным сторонам и углу между ними"
                Dim s = Math.Sqrt(a * a + b * b - 2 * a * b * Math.Cos(Rad(c))), al = Deg((b - a * Math.Cos(Rad(c))) / s)
                res = {R(0.5 * a * b * Math.Sin(Rad(c))), R(s), R(a + b + R(s)), al, R(180 - al - c)}
            Case "Треугольник|Произвольный|По одной стороне и прилежащим углам"
                Dim al = R(180 - b - c), sb = R(a * Math.Sin(Rad(b)) / Math.Sin(Rad(al))), sc = R(a * Math.Sin(Rad(c)) / Math.Sin(Rad(al)))
                res = {R(Heron(a, sb, sc)), R(a + sb + sc), al, sb, sc}
            Case "Треугольник|Прямоугольный|По двум сторонам (катетам)"
                Dim h = Math.Sqrt(a * a + b * b), al = Deg(b / h)
                res = {R(h), R(a * b / 2), R(a + b + R(h)), al, R(90 - al)}
            Case "Треугольник|Равнобедренный|По стороне и основанию"
                Dim h = Math.Sqrt(a * a - b * b / 4), be = Deg(b / (2 * a))
                res = {R(h * b / 2), R(h), R(a * 2 + b), be, R(180 - be * 2)}
            Case "Треугольник|Равносторонний|По одной известной стороне"
                res = {R(Math.Sqrt(3) / 4 * a * a), R(Math.Sqrt(3) / 2 * a), R(a * 3)}
            Case "Сфера|Шар целиком|По радиусу"
                res = {R(4 * Math.PI * a * a), R(4 * Math.PI / 3 * a ^ 3), R(2 * a)}
            Case "Сфера|Шаровой сегмент|По радиусу и высоте сегмента"
                res = {R(2 * Math.PI * a * b), R(Math.PI * b * b * (a - b / 3))}
            Case "Сфера|Шаровой слой|По радиусам оснований и высоте слоя"
                res = {R(Math.PI * c ^ 3 / 6 + Math.PI / 2 * (a * a + b * b) * c)}
            Case "Сфера|Шаровой сектор|По радиусу большого круга и основания"
                res = {R(Math.PI * a * (2 * (a - Math.Sqrt(a * a - b * b)) + b)), R(2 / 3 * Math.PI * a * a * c)}
            Case "Цилиндр|Круговой|По радиусу и высоте"
                res = {R(2 * Math.PI * a * b + 2 * Math.PI * a * a), R(2 * Math.PI * a * b), R(Math.PI * a * a * b)}
            Case "Конус|Круглый|По радиусу и высоте"
                ' As in MainForm: the second input is the slant length, the third the height.
                res = {R(Math.PI * a * (a + b)), R(Math.PI * a * b), R(Math.PI * a * a * c / 3)}
            Case "Трапеция|Произвольная|По основаниям и высоте"
                res = {R(0.5 * (a + c) * b)}
            Case "Окружность|Круг целиком|По радиусу"
                res = {R(Math.PI * a * a), R(Math.PI * 2 * a), R(2 * a)}
            Case "Параллелепипед|Прямоугольный|По трем ребрам"
                res = {R(2 * (a * b + b * c + a * c)), R(a * b * c)}
            Case "Параллелепипед|Куб|По одной стороне"
                res = {R(6 * a * a), R(a ^ 3)}
            Case "Ромб|Произвольный|По стороне и диагоналям"
                res = {R(4 * a), R(0.5 * b * c)}
        End Select
        Dim boxes = {frmM.Result12, frmM.Result22, frmM.Result32, frmM.Result42, frmM.Result52}
        For i = 0 To res.Length - 1
            boxes(i).Text = res(i)
        Next
    End Sub

    Public Sub EraseGeo()
        EraseAll({frmM.Value12, frmM.Value22, frmM.Value32}, {frmM.Result12, frmM.Result22, frmM.Result32, frmM.Result42, frmM.Result52})
    End Sub

    ''' <summary>
    ''' Keeps SaveGeo equal to the chosen figure, as MainForm.ToolsMenuAndTimers.vb's TimerProcessGeo_Tick does.
    ''' </summary>
    Public Sub TimerProcessGeo()
        If frmM.ListBox2.SelectedIndex <> -1 Then frmM.SaveGeo = frmM.ListBox2.SelectedIndex
    End Sub

    ''' <summary>
    ''' lblPicGeo1…3 in gbPicture name the chosen figure's known values.
    ''' </summary>
    Public Sub lblPicture()
        Dim c = Chosen(), labels = {frmM.lblPicGeo1, frmM.lblPicGeo2, frmM.lblPicGeo3}
        If c Is Nothing Then Exit Sub
        Dim v = c(3).Split(";"c)
        For i = 0 To 2
            labels(i).Text = If(i < v.Length, v(i), "")
        Next
    End Sub
End Class
