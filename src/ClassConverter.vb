Partial Public Class ClassConverter
    ''' <summary>
    ''' The quantities in the order of the full list ("Все величины" in cbFilterConv). A quantity's
    ''' number here is the N of its SaveCbConvN field, whatever the filter shows.
    ''' </summary>
    Public Shared ReadOnly Quantities() As String = {"Температура", "Масса", "Время", "Информация", "Расстояние", "Площадь",
        "Скорость", "Объем", "Давление", "Мощность", "Плотность", "Ускорение", "Радиация", "Радиоактивность", "Энергия", "Сила",
        "Момент силы", "Угловая мера", "Угловая скорость", "Объемная скорость", "Массовая скорость"}

    ''' <summary>
    ''' For each quantity of Quantities, its units in cbConv's order, each name followed by what one
    ''' unit is in the quantity's first base (degree Celsius, kilogram, second, bit, metre, square
    ''' metre, metre per second, cubic metre, pascal, watt, kilogram per cubic metre, metre per second
    ''' squared, sievert, becquerel, joule, newton, newton-metre, degree, radian per second, cubic metre
    ''' per second, kilogram per second). A unit's place is what SaveCbConvN keeps, so units are only
    ''' ever added at the end. A kilobyte is 1024 bytes, and so on for every step of the byte and bit
    ''' multiples.
    ''' </summary>
    Private Shared ReadOnly Units()() As Object = {
        New Object() {"По Цельсию", 1, "По Фаренгейту", 5 / 9, "По Кельвину", 1, "По Реомюру", 5 / 4, "По Дедилю", -2 / 3,
            "По Ньютону", 100 / 33, "По Рёмеру", 40 / 21, "По Ранкину", 5 / 9, "По Гуку", 12 / 5, "По Лейдену", 1},
        New Object() {"Миллиграмм (мг)", 0.000001, "Грамм (г)", 0.001, "Килограмм (кг)", 1, "Центнер (ц)", 100, "Тонна (т)", 1000,
            "Пуд", 16.3804964, "Унция (oz)", 0.028349523125, "Английский фунт", 0.45359237, "Русский фунт", 0.40951241, "Карат", 0.0002,
            "Микрограмм (мкг)", 0.000000001, "Драхма (dr)", 0.0017718451953125, "Гран (gr)", 0.00006479891},
        New Object() {"Наносекунды", 0.000000001, "Микросекунды", 0.000001, "Миллисекунды", 0.001, "Секунды", 1, "Минуты", 60,
            "Часы", 3600, "Сутки", 86400, "Недели", 604800, "Годы", 31536000, "Века", 3153600000.0, "Тысячелетия", 31536000000.0,
            "Месяцы", 2628000, "Кварталы", 7884000},
        New Object() {"Бит", 1, "Байт", 8, "Килобайт", 8 * 1024, "Мегабайт", 8 * 1024 ^ 2, "Гигабайт", 8 * 1024 ^ 3,
            "Терабайт", 8 * 1024 ^ 4, "Килобит", 1024, "Мегабит", 1024 ^ 2, "Гигабит", 1024 ^ 3, "Терабит", 1024 ^ 4,
            "Петабит", 1024 ^ 5, "Петабайт", 8 * 1024 ^ 5, "Эксабит", 1024 ^ 6},
        New Object() {"Миллиметр", 0.001, "Сантиметр", 0.01, "Метр", 1, "Километр", 1000, "Дюйм", 0.0254, "Фут", 0.3048,
            "Ярд", 0.9144, "Миля", 1609.344, "Морская миля", 1852, "Верста", 1066.8, "Световой год", 9460730472580800.0,
            "Микрон", 0.000001, "Нанометр", 0.000000001},
        New Object() {"Миллиметр кв.", 0.000001, "Квадратный сантиметр", 0.0001, "Квадратный дециметр", 0.01, "Квадратный метр", 1,
            "Квадратный километр", 1000000, "Гектар", 10000, "Декар", 1000, "Ар (сотка)", 100, "Барн", 1.0E-28, "Акр", 4046.8564224,
            "Квадратная миля", 2589988.110336, "Квадратный фут", 0.09290304, "Квадратный дюйм", 0.00064516},
        New Object() {"Километр в секунду", 1000, "Метр в секунду", 1, "Километр в час", 1 / 3.6, "Миля в секунду", 1609.344,
            "Миля в час", 0.44704, "Морская миля в час", 1852 / 3600, "Минута на километр", 1000 / 60, "Секунда на километр", 1000,
            "Минута на милю", 1609.344 / 60, "Секунда на милю", 1609.344, "Секунда на сто ярдов", 91.44, "Метр в минуту", 1 / 60,
            "Фут в минуту", 0.00508},
        New Object() {"Кубический километр", 1000000000, "Кубический метр", 1, "Кубический дециметр", 0.001,
            "Кубический сантиметр", 0.000001, "Кубический миллиметр", 0.000000001, "Гектолитр", 0.1, "Декалитр", 0.01, "Литр", 0.001,
            "Децилитр", 0.0001, "Сантилитр", 0.00001, "Миллилитр", 0.000001, "Микролитр", 0.000000001, "Пинта (pt)", 0.000473176473},
        New Object() {"Бар", 100000, "Паскаль", 1, "Килопаскаль", 1000, "Мегапаскаль", 1000000, "Килограмм силы/кв. см", 98066.5,
            "Килограмм силы/кв. м", 9.80665, "Физическая атмосфера", 101325, "Техническая атмосфера", 98066.5,
            "Миллиметр рт. столба", 133.322387415, "Метр водяного столба", 9806.65, "Фунт-сила/кв. дюйм", 6894.757293168,
            "Сантиметр рт. столба", 1333.22387415, "Дюйм рт. столба", 3386.388640341},
        New Object() {"Ватт", 1, "Киловатт", 1000, "Мегаватт", 1000000, "Лошадиная сила (метр.)", 735.49875,
            "Лошадиная сила (англ.)", 745.69987158227, "Килограмм-сила-м/с", 9.80665, "Эрг в секунду", 0.0000001,
            "Джоуль в секунду", 1, "Джоуль в час", 1 / 3600, "Килокалорий в секунду", 4186.8, "Килокалорий в час", 4186.8 / 3600,
            "Гигакалорий в секунду", 4186800000.0, "Гигакалорий в час", 4186800000.0 / 3600},
        New Object() {"Килограмм на кубометр", 1, "Грамм на кубометр", 0.001, "Миллиграмм на кубометр", 0.000001,
            "Килограмм на литр", 1000, "Грамм на литр", 1, "Миллиграмм на литр", 0.001, "Килограмм на куб. см", 1000000,
            "Грамм на куб. см", 1000, "Миллиграмм на куб. см", 1, "Грамм на миллилитр", 1000, "Миллиграмм на мл.", 1,
            "Фунты на куб. ярд", 0.45359237 / 0.764554857984, "Унции на куб. ярд", 0.028349523125 / 0.764554857984},
        New Object() {"Километр/сек. в кв.", 1000, "Метр/сек. в кв.", 1, "Миллиметр/сек. в кв.", 0.001, "Миля/сек. в кв.", 1609.344,
            "Фут/сек. в кв.", 0.3048, "Дюйм/сек. в кв.", 0.0254, "Гал", 0.01},
        New Object() {"Микрозиверт", 0.000001, "Миллизиверт", 0.001, "Зиверт", 1, "Миллибэр", 0.00001, "Бэр", 0.01,
            "Микрорентген", 0.00000001, "Миллирентген", 0.00001, "Рентген", 0.01, "Микрогрей", 0.000001, "Рад", 0.01, "Грей", 1,
            "Миллигрей", 0.001, "Сантигрей", 0.01},
        New Object() {"Беккерель", 1, "Килобеккерель", 1000, "Мегабеккерель", 1000000, "Гигабеккерель", 1000000000,
            "Микрокюри", 37000, "Милликюри", 37000000, "Резерфорд", 1000000, "Кюри", 37000000000.0},
        New Object() {"Мегаджоуль", 1000000, "Килоджоуль", 1000, "Джоуль", 1, "Килокалория", 4186.8, "Калория", 4.1868,
            "Киловатт-час", 3600000, "Ватт-час", 3600, "Ватт-секунда", 1, "Эрг", 0.0000001, "Электронвольт", 1.602176634E-19,
            "Килограмм-сила-метр", 9.80665, "Мегакалория", 4186800, "Терм", 105480400},
        New Object() {"Меганьютон", 1000000, "Килоньютон", 1000, "Деканьютон", 10, "Ньютон", 1, "Миллиньютон", 0.001,
            "Микроньютон", 0.000001, "Тонна-сила", 9806.65, "Килограмм-сила", 9.80665, "Грейв-сила", 9.80665,
            "Грамм-сила", 0.00980665, "Миллигрейв-сила", 0.00980665, "Фунт-сила", 4.4482216152605, "Унция-сила", 0.27801385095378},
        New Object() {"Ньютон-метр", 1, "Ньютон-сантиметр", 0.01, "Дина-метр", 0.00001, "Дина-сантиметр", 0.0000001,
            "Тонна силы - метр", 9806.65, "Тонна силы - сантиметр", 98.0665, "Килограмм силы - метр", 9.80665,
            "Килограмм силы - сантиметр", 0.0980665, "Грамм силы - метр", 0.00980665, "Грамм силы - сантиметр", 0.0000980665,
            "Фунт силы - дюйм", 0.112984829027617, "Фунт силы - фут", 1.3558179483314, "Унция силы - дюйм", 0.00706155181422604},
        New Object() {"Окружность", 360, "Секстант", 60, "Радиан", 180 / Math.PI, "Градус", 1, "Град", 0.9, "Минута", 1 / 60,
            "Секунда", 1 / 3600},
        New Object() {"Радиан в сутки", 1 / 86400, "Радиан в час", 1 / 3600, "Радиан в минуту", 1 / 60, "Радиан в секунду", 1,
            "Градус в сутки", Math.PI / 180 / 86400, "Градус в час", Math.PI / 180 / 3600, "Градус в минуту", Math.PI / 180 / 60,
            "Градус в секунду", Math.PI / 180, "Оборот в сутки", 2 * Math.PI / 86400, "Оборот в час", 2 * Math.PI / 3600,
            "Оборот в минуту", 2 * Math.PI / 60, "Оборот в секунду", 2 * Math.PI, "Оборот в неделю", 2 * Math.PI / 604800},
        New Object() {"Кубический метр в секунду", 1, "Кубический метр в минуту", 1 / 60, "Кубический метр в час", 1 / 3600,
            "Кубический метр в сутки", 1 / 86400, "Кубический метр в год", 1 / 31536000, "Литр в секунду", 0.001,
            "Литр в минуту", 0.001 / 60, "Литр в час", 0.001 / 3600, "Литр в сутки", 0.001 / 86400, "Литр в год", 0.001 / 31536000,
            "Кубический фут в секунду", 0.028316846592, "Кубический фут в минуту", 0.028316846592 / 60,
            "Кубический фут в час", 0.028316846592 / 3600},
        New Object() {"Тонна в секунду", 1000, "Тонна в минуту", 1000 / 60, "Тонна в час", 1000 / 3600, "Тонна в сутки", 1000 / 86400,
            "Килограмм в секунду", 1, "Килограмм в минуту", 1 / 60, "Килограмм в час", 1 / 3600, "Килограмм в сутки", 1 / 86400,
            "Грамм в секунду", 0.001, "Грамм в минуту", 0.001 / 60, "Грамм в час", 0.001 / 3600, "Грамм в сутки", 0.001 / 86400,
            "Тонна в год", 1000 / 31536000}}

    ''' <summary>
    ''' Temperature scales start from their own zeros: a scale's reading is turned into Celsius as
    ''' reading * its factor + its zero (in Celsius), and back. The signs follow the unit in the
    ''' captions, as the older window writes them.
    ''' </summary>
    Private Shared ReadOnly TempZero() As Double = {0, -160 / 9, -273.15, 0, 100, 0, -100 / 7, -273.15, 0, -253}
    Private Shared ReadOnly TempSigns() As String = {"C", "F", "K", "Re", "D", "N", "Ro", "Ra", "H", "L"}

    ''' <summary>
    ''' The unit names of the quantity, in cbConv's order. A name not in the list (nothing chosen,
    ''' as after a filter change) has none.
    ''' </summary>
    Public Function UnitNames(ByVal quantity As String) As String()
        Dim q As Integer = Array.IndexOf(Quantities, quantity)
        If q < 0 Then Return {}
        Dim u() As Object = Units(q)
        Return Enumerable.Range(0, u.Length \ 2).Select(Function(i) CStr(u(2 * i))).ToArray()
    End Function

    ''' <summary>
    ''' Converts value from unit number unitFrom into unit number unitTo of the quantity, the numbers
    ''' counted in cbConv's order. Both main windows convert through this. Speed's "... на ..." units
    ''' are time per distance, so their value is the inverse of a speed.
    ''' </summary>
    Public Function ConvertUnit(ByVal quantity As String, ByVal unitFrom As Integer, ByVal unitTo As Integer, ByVal value As Double) As Double
        Dim q As Integer = Array.IndexOf(Quantities, quantity)
        Dim base As Double
        If Paced(q, unitFrom) Then
            base = Units(q)(2 * unitFrom + 1) / value
        Else : base = value * Units(q)(2 * unitFrom + 1) + If(q = 0, TempZero(unitFrom), 0)
        End If
        If Paced(q, unitTo) Then Return Units(q)(2 * unitTo + 1) / base
        Return (base - If(q = 0, TempZero(unitTo), 0)) / Units(q)(2 * unitTo + 1)
    End Function

    Private Function Paced(ByVal q As Integer, ByVal unit As Integer) As Boolean
        Return Quantities(q) = "Скорость" And InStr(Units(q)(2 * unit), " на ") > 0
    End Function

    ''' <summary>
    ''' The value given in unit number unit, in each other unit among the first count units of the
    ''' quantity, in their order, rounded to digits places.
    ''' </summary>
    Public Function ConvertAll(ByVal quantity As String, ByVal unit As Integer, ByVal count As Integer, ByVal value As Double, ByVal digits As Integer) As Double()
        Return OtherUnits(count, unit).Select(Function(i) Math.Round(ConvertUnit(quantity, unit, i, value), digits)).ToArray()
    End Function

    Private Function OtherUnits(ByVal count As Integer, ByVal unit As Integer) As Integer()
        Return Enumerable.Range(0, count).Where(Function(i) i <> unit).ToArray()
    End Function

    ''' <summary>
    ''' Fills cbConv with the units of the quantity chosen in ListBox1, found by its name, and selects
    ''' the first.
    ''' </summary>
    Public Sub ListboxConv()
        frmM.cbConv.Items.Clear()
        frmM.cbConv.Items.AddRange(UnitNames(frmM.ListBox1.SelectedItem))
        frmM.cbConv.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Captions the result boxes with the quantity's other units, in order, as "name:" (temperature
    ''' adds its sign, "По Фаренгейту (F):"); the captions of unused boxes are emptied.
    ''' </summary>
    Public Sub ComboBoxConv()
        Dim names() As String = UnitNames(frmM.ListBox1.SelectedItem)
        Dim others() As Integer = OtherUnits(names.Length, frmM.cbConv.SelectedIndex)
        Dim captions() As Label = {frmM.ResultName1, frmM.ResultName2, frmM.ResultName3, frmM.ResultName4, frmM.ResultName5,
            frmM.ResultName6, frmM.ResultName7, frmM.ResultName8, frmM.ResultName9, frmM.ResultName10, frmM.ResultName11, frmM.ResultName112}
        For n = 0 To captions.Length - 1
            If n >= others.Length Then
                captions(n).Text = ""
            ElseIf frmM.ListBox1.SelectedItem = "Температура" Then
                captions(n).Text = names(others(n)) & " (" & TempSigns(others(n)) & "):"
            Else : captions(n).Text = names(others(n)) & ":"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes ValueConv, read in cbConv's unit, in every other unit of the quantity into the result
    ''' boxes, rounded to the converter's places (NumericUpDown4). A result beyond 10^38 is reported
    ''' by ExceptionErrorMaxValue instead.
    ''' </summary>
    Public Sub ResultConv()
        Dim r() As Double = ConvertAll(frmM.ListBox1.SelectedItem, frmM.cbConv.SelectedIndex, UnitNames(frmM.ListBox1.SelectedItem).Length,
                                       Val(frmM.ValueConv.Text), frmM.NumericUpDown4)
        If r.Any(Function(x) Math.Abs(x) > 10 ^ 38) Then
            ExceptionErrorMaxValue()
            Exit Sub
        End If
        Dim boxes() As TextBox = {frmM.Result1, frmM.Result2, frmM.Result3, frmM.Result4, frmM.Result5, frmM.Result6, frmM.Result7,
            frmM.Result8, frmM.Result9, frmM.Result10, frmM.Result11, frmM.Result112}
        For i = 0 To r.Length - 1
            boxes(i).Text = r(i)
        Next
    End Sub
End Class
