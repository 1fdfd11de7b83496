Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch writes only its own result boxes; boxes it leaves untouched keep text from an
    ''' earlier calculation.
    ''' </summary>
    Private Sub cmdResultGeo_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles cmdResultGeo.Click
        ' Math.Round accepts 0 to 15 digits for Double and 0 to 28 for Decimal, so the option
        ' value must stay within 0 to 15 or the Double formulas below throw.
        VRound2 = frmOptions.NumericUpDown3.Value '////------Точность округления------\\\\'

        ' Площадь и периметр произвольного треугольника Герона Александрийского -'
        '(Расчет по трем известным сторонам)'
        If ListBox2.SelectedItem = "Треугольник" And cbFormalList.SelectedItem = "Произвольный" _
            And cbFormalList2.SelectedItem = "По трем известным сторонам" Then
            ' Heron's formula with s as the half perimeter: sides 3, 4, 5 give s = 6 and
            ' sqrt(6*3*2*1) = 6. An impossible triangle makes the product negative and the area
            ' NaN.
            Result12.Text = Math.Round(Math.Sqrt(0.5 * (Convert.ToDouble((Value12.Value + Value22.Value) + Value32.Value)) * _
            (0.5 * Convert.ToDouble((Value12.Value + Value22.Value) + Value32.Value) - Convert.ToDouble(Value12.Value)) * _
            (0.5 * Convert.ToDouble((Value12.Value + Value22.Value) + Value32.Value) - Convert.ToDouble(Value22.Value)) * _
            (0.5 * Convert.ToDouble((Value12.Value + Value22.Value) + Value32.Value) - Convert.ToDouble(Value32.Value))), VRound2) 'Геро Александрийский
            ' A sum of Decimal values, so this uses the Decimal overload of Math.Round.
            Result22.Text = Math.Round((Value12.Value + Value22.Value) + Value32.Value, VRound2) 'Периметр

            Dim RRX, RRY As Double
            RRX = Math.Pow(Convert.ToDouble(Value22.Value), 2) + Math.Pow(Convert.ToDouble(Value32.Value), 2) - _
            Math.Pow(Convert.ToDouble(Value12.Value), 2)
            RRY = Convert.ToDouble(2 * Value22.Value * Value32.Value)
            Dim pct2 As Double

            pct2 = RRX / RRY
            Dim pctAngle As Double
            ' This is the arccosine of pct2, since 2 * Atan(1) is pi/2. It is defined for pct2 in
            ' -1..1 and returns 0 at 1 and pi at -1. Sides that break the triangle inequality push
            ' pct2 outside that range, and Sqrt then yields NaN. With sides 3, 4, 5, pct2 = 32/40
            ' = 0.8, giving 36.87 degrees, the angle between the second and third sides.
            pctAngle = Math.Atan(-pct2 / Math.Sqrt(-pct2 * pct2 + 1)) + 2 * Math.Atan(1)

            Result32.Text = Math.Round(pctAngle * (180 / Math.PI), VRound2) ' угол, который прилежит к стороне b

            Dim RRX1, RRY1, pct3 As Double
            RRX1 = Math.Pow(Convert.ToDouble(Value12.Value), 2) + Math.Pow(Convert.ToDouble(Value32.Value), 2) - _
            Math.Pow(Convert.ToDouble(Value22.Value), 2)
            RRY1 = Convert.ToDouble(2 * Value12.Value * Value32.Value)
            pct3 = RRX1 / RRY1
            Dim pctAngle1 As Double
            pctAngle1 = Math.Atan(-pct3 / Math.Sqrt(-pct3 * pct3 + 1)) + 2 * Math.Atan(1)
            Result42.Text = Math.Round(pctAngle1 * (180 / Math.PI), VRound2) ' угол, который прилежит к стороне а

            ' Built from the two rounded angles as read back from the boxes, so its rounding error
            ' is the sum of theirs rather than its own.
            Result52.Text = Math.Round(180 - (Val(Result32.Text) + Val(Result42.Text)), VRound2) 'Угол, который прилежит к стороне c
        End If
        ' Площадь и периметр произвольного треугольника -'
        '(Расчет по двум известным сторонам и углу между ними)'

        If ListBox2.SelectedItem = "Треугольник" And cbFormalList.SelectedItem = "Произвольный" _
            And cbFormalList2.SelectedItem = "По двум известным сторонам и углу между ними" Then
            Dim pct_gr, pctAngle As Double
            Dim Rad_ABC As Single
            ' Held as Single, so the angle keeps only about seven significant digits before Sin
            ' and Cos.
            Rad_ABC = Value32.Value * (Math.PI / 180)
            Result12.Text = Math.Round(0.5 * Value12.Value * Value22.Value * Math.Sin(Rad_ABC), VRound2) 'Площадь

            Dim Rad_ABC2 As Single
            Rad_ABC2 = Value32.Value * (Math.PI / 180)
            Result22.Text = Math.Round(Math.Sqrt(Math.Pow(Convert.ToDouble(Value12.Value), 2) + Math.Pow(Convert.ToDouble(Value22.Value), 2) - 2 * Value12.Value * Value22.Value * Math.Cos(Rad_ABC2)), VRound2) 'Сторона c
            Result32.Text = Math.Round(Convert.ToDouble((Value12.Value + Value22.Value)) + Val(Result22.Text), VRound2) 'Периметр

            Dim RRX, RRY As Double
            Dim Rad2 As Single
            Rad2 = Value32.Value * (Math.PI / 180)
            ' Since b = a*cos(C) + c*cos(A), this quotient over side c is the cosine of the angle
            ' opposite the first side. With a = 3, b = 4, C = 90 it is 4/5 = 0.8, or 36.87
            ' degrees.
            RRY = Value22.Value - Value12.Value * Math.Cos(Rad2)
            RRX = Math.Sqrt(Math.Pow(Convert.ToDouble(Value12.Value), 2) + Math.Pow(Convert.ToDouble(Value22.Value), 2) - 2 * Value12.Value * Value22.Value * Math.Cos(Rad2))

            pct_gr = RRY / RRX
            pctAngle = Math.Atan(-pct_gr / Math.Sqrt(-pct_gr * pct_gr + 1)) + 2 * Math.Atan(1)
            Result42.Text = Math.Round(pctAngle * (180 / Math.PI), VRound2) ' угол, который прилежит к стороне a'

            Result52.Text = Math.Round(180 - Val(Result42.Text) - Value32.Value, VRound2) 'Угол, который прилежит к стороне b
        End If
        ' Площадь и периметр произвольного треугольника Герона Александрийского -'
        '(Расчет по одной стороне и прилежащим углам)'
        If ListBox2.SelectedItem = "Треугольник" And cbFormalList.SelectedItem = "Произвольный" _
            And cbFormalList2.SelectedItem = "По одной стороне и прилежащим углам" Then
            ' Angles summing to 180 or more leave this at zero or below, so the law-of-sines
            ' divisions give infinite or negative sides.
            Result32.Text = Math.Round(180 - Value22.Value - Value32.Value, VRound2) 'Угол, который прилежит к стороне a
            Dim Result_a1, Result_a2 As Single
            Result_a1 = Value22.Value * (Math.PI / 180)
            ' Read back from the rounded text, so sides b and c use the displayed angle, not the
            ' exact one.
            Result_a2 = Val(Result32.Text) * (Math.PI / 180)
            'b
            Result42.Text = Math.Round(Value12.Value * (Math.Sin(Result_a1) / Math.Sin(Result_a2)), VRound2) 'Сторона b
            Dim Result_c1, Result_c2 As Single
            Result_c1 = Value32.Value * (Math.PI / 180)
            Result_c2 = Val(Result32.Text) * (Math.PI / 180)
            'c
            Result52.Text = Math.Round(Value12.Value * (Math.Sin(Result_c1) / Math.Sin(Result_c2)), VRound2) 'Сторона c
            Result22.Text = Math.Round(Value12.Value + Val(Result42.Text) + Val(Result52.Text), VRound2) 'Периметр
            ' Heron again, over the rounded sides b and c plus the entered side.
            Result12.Text = Math.Round(Math.Sqrt(0.5 * (Val(Result42.Text) + Val(Result52.Text) + Convert.ToDouble(Value12.Value)) * _
            (0.5 * (Val(Result42.Text) + Val(Result52.Text) + Convert.ToDouble(Value12.Value)) - Val(Result42.Text)) * _
            (0.5 * (Val(Result42.Text) + Val(Result52.Text) + Convert.ToDouble(Value12.Value)) - Val(Result52.Text)) * _
            (0.5 * (Val(Result42.Text) + Val(Result52.Text) + Convert.ToDouble(Value12.Value)) - Convert.ToDouble(Value12.Value))), VRound2) 'Геро Александрийский
        End If
        ' Гипотенуза, площадь и периметр прямоугольного треугольника (Теорема Пифагора) -'
        '(Расчет по двум сторонам (катетам))'
        If ListBox2.SelectedItem = "Треугольник" And cbFormalList.SelectedItem = "Прямоугольный" _
            And cbFormalList2.SelectedItem = "По двум сторонам (катетам)" Then
            ' Legs 3 and 4 give hypotenuse 5, area 6 and perimeter 12.
            Result12.Text = Math.Round(Math.Sqrt(Math.Pow(Convert.ToDouble(Value12.Value), 2) + Math.Pow(Convert.ToDouble(Value22.Value), 2)), VRound2) 'Гипотенуза
            Result22.Text = Math.Round((Value12.Value * Value22.Value) / 2, VRound2) 'Площадь
            Result32.Text = Math.Round((Value12.Value + Value22.Value) + Val(Result12.Text), VRound2) 'Периметр
            Dim RRX, RRY As Double
            RRX = Convert.ToDouble(Value22.Value)
            RRY = Math.Sqrt(Math.Pow(Convert.ToDouble(Value12.Value), 2) + Math.Pow(Convert.ToDouble(Value22.Value), 2))

            Dim pct_gr As Double

            ' Cosine of the angle between the second leg and the hypotenuse; legs 3 and 4 give
            ' 0.8, or 36.87 degrees.
            pct_gr = RRX / RRY
            Dim pctAngle As Double
            pctAngle = Math.Atan(-pct_gr / Math.Sqrt(-pct_gr * pct_gr + 1)) + 2 * Math.Atan(1)

            Result42.Text = Math.Round(pctAngle * (180 / Math.PI), VRound2) ' угол, который прилежит к стороне b

            Result52.Text = Math.Round(90 - Val(Result42.Text), VRound2) 'угол, который прилежит к стороне a
        End If
        ' Площадь, высота и периметр равнобедренного треугольника -'
        '(Расчет по одной известной стороне(боковой) y < a && a < 2y)'
        If ListBox2.SelectedItem = "Треугольник" And cbFormalList.SelectedItem = "Равнобедренный" _
            And cbFormalList2.SelectedItem = "По стороне и основанию" Then
            ' Height is sqrt(leg^2 - base^2/4); leg 5 and base 6 give height 4 and area 12. A base
            ' of twice the leg or more makes the root NaN.
            Result12.Text = Math.Round(Math.Sqrt(Math.Pow(Convert.ToDouble(Value12.Value), 2) - _
            Math.Pow(Convert.ToDouble(Value22.Value), 2) / 4) * Value22.Value / 2, VRound2) 'Площадь
            Result22.Text = Math.Round(Math.Sqrt(Math.Pow(Convert.ToDouble(Value12.Value), 2) - _
            Math.Pow(Convert.ToDouble(Value22.Value), 2) / 4), VRound2) 'Высота
            Result32.Text = Math.Round((Value12.Value * 2) + Value22.Value, VRound2) 'Периметр
            Dim RRX, RRY As Double
            ' The leg squares cancel, leaving base^2 / (2*leg*base) = base/(2*leg), the cosine of
            ' a base angle. Leg 5 and base 6 give 0.6, or 53.13 degrees, and an apex angle of
            ' 73.74.
            RRX = Math.Pow(Convert.ToDouble(Value12.Value), 2) + Math.Pow(Convert.ToDouble(Value22.Value), 2) - _
            Math.Pow(Convert.ToDouble(Value12.Value), 2)
            RRY = Convert.ToDouble(2 * Value12.Value * Value22.Value)
            Dim pct2 As Double

            pct2 = RRX / RRY
            Dim pctAngle As Double
            pctAngle = Math.Atan(-pct2 / Math.Sqrt(-pct2 * pct2 + 1)) + 2 * Math.Atan(1)

            Result42.Text = Math.Round(pctAngle * (180 / Math.PI), VRound2) ' угол, который прилежит к стороне b
            Result52.Text = Math.Round(180 - (Val(Result42.Text) * 2), VRound2) 'Угол, который прилежит к стороне a
        End If
        ' Площадь, высота и периметр равностороннего(равноугольного) треугольника -'
        ' (Расчет по одной известной стороне)'
        If ListBox2.SelectedItem = "Треугольник" And cbFormalList.SelectedItem = "Равносторонний" _
            And cbFormalList2.SelectedItem = "По одной известной стороне" Then
            ' Side 2 gives area and height both sqrt(3), about 1.732.
            Result12.Text = Math.Round((Math.Sqrt(3) / 4) * Math.Pow(Convert.ToDouble(Value12.Value), 2), VRound2) 'Площадь
            Result22.Text = Math.Round((Math.Sqrt(3) / 2) * Convert.ToDouble(Value12.Value), VRound2) 'Высота
            Result32.Text = Math.Round(Value12.Value * 3, VRound2) 'Периметр
        End If
        ' Объем и площадь шара -'
        ' Объем и площадь шарового сегмента - '
        ' Объем и площадь шарового слоя - '
        ' Объем и площадь шарового сектора - '
        '(Расчет по радиусу)'
        If ListBox2.SelectedItem = "Сфера" And cbFormalList.SelectedItem = "Шар целиком" _
           And cbFormalList2.SelectedItem = "По радиусу" Then
            Result12.Text = Math.Round((4 * Math.PI * Math.Pow(Convert.ToDouble(Value12.Value), 2)), VRound2) 'Площадь
            Result22.Text = Math.Round((4 * Math.PI / 3) * Math.Pow(Convert.ToDouble(Value12.Value), 3), VRound2) 'объем
            Result32.Text = Math.Round(2 * Value12.Value, VRound2) 'Диаметр
        End If
        ' Объем и площадь шарового сегмента - '
        '(Расчет по радиусу)'
        'https://ru.wikipedia.org/wiki/%D0%A8%D0%B0%D1%80%D0%BE%D0%B2%D0%BE%D0%B9_%D1%81%D0%B5%D0%B3%D0%BC%D0%B5%D0%BD%D1%82
        'https://ru.wikipedia.org/wiki/%D0%A8%D0%B0%D1%80
        If ListBox2.SelectedItem = "Сфера" And cbFormalList.SelectedItem = "Шаровой сегмент" _
           And cbFormalList2.SelectedItem = "По радиусу и высоте сегмента" Then
            ' This is the cap surface 2*pi*R*h without the base disc. R = 1 and h = 1 give 6.283,
            ' and the volume below gives 2.094.
            Result12.Text = Math.Round((2 * Math.PI * Convert.ToDouble((Value12.Value * Value22.Value))), VRound2) 'Площадь
            ' (Радиус * Высота сегмента) * 2 * Pi = Площадь
            Result22.Text = Math.Round(((Math.PI * Math.Pow(Convert.ToDouble(Value22.Value), 2) * (Value12.Value - (1 / 3) * Value22.Value))), VRound2) 'объем
            ' (Высота сегмента в квадрате * 3,14 * (Радиус - (1/3*Высота сегмента))) = Объем
        End If
        ' Объем шарового слоя - '
        '(Расчет по радиусам оснований и высоте слоя)'
        If ListBox2.SelectedItem = "Сфера" And cbFormalList.SelectedItem = "Шаровой слой" _
           And cbFormalList2.SelectedItem = "По радиусам оснований и высоте слоя" Then
            ' pi*h^3/6 + pi/2*(r1^2 + r2^2)*h, with the height in the third field and the base
            ' radii in the first two.
            Result12.Text = Math.Round(((1 / 6) * Math.PI * Math.Pow(Convert.ToDouble(Value32.Value), 3) + ((Math.PI / 2) * (Math.Pow(Convert.ToDouble(Value12.Value), 2) + (Math.Pow(Convert.ToDouble(Value22.Value), 2))) * Convert.ToDouble(Value32.Value))), VRound2) 'объем
        End If
        ' Объем и площадь шарового сектора - '
        '(Расчет по радиусу большого круга и основания)'

        If ListBox2.SelectedItem = "Сфера" And cbFormalList.SelectedItem = "Шаровой сектор" _
           And cbFormalList2.SelectedItem = "По радиусу большого круга и основания" Then
            ' With h = R - sqrt(R^2 - r^2) this is pi*R*(2h + r); a base radius above R makes the
            ' root NaN. The volume reads the height from the third field.
            Result12.Text = Math.Round((Math.PI * Convert.ToDouble(Value12.Value) * (2 * (Convert.ToDouble(Value12.Value) - _
            ((Math.Sqrt(Math.Pow(Convert.ToDouble(Value12.Value), 2) - (Math.Pow(Convert.ToDouble(Value22.Value), 2)))))) + _
            Convert.ToDouble(Value22.Value))), VRound2) 'Площадь
            'Square - pi * R * (2 * (R - (sqrt(R ^ 2 - (r ^ 2)))) + r)
            Result22.Text = Math.Round(((2 / 3) * Math.PI * Math.Pow(Convert.ToDouble(Value12.Value), 2) * Convert.ToDouble(Value32.Value)), VRound2) 'объем
            'Volume (2 * pi * Rad ^ 2 * HH) / 3
        End If
        ' Объем и площадь кругового цилиндра -'
        '(Расчет по радиусу и высоте)'
        If ListBox2.SelectedItem = "Цилиндр" And cbFormalList.SelectedItem = "Круговой" _
           And cbFormalList2.SelectedItem = "По радиусу и высоте" Then
            ' Lateral surface plus both base discs; r = 1 and h = 1 give 4*pi = 12.566.
            Result12.Text = Math.Round((2 * Math.PI * Convert.ToDouble(Value12.Value) * Convert.ToDouble(Value22.Value)) + _
            (2 * Math.PI * Math.Pow(Convert.ToDouble(Value12.Value), 2)), VRound2) 'Площадь
            Result22.Text = Math.Round((2 * Math.PI * Convert.ToDouble(Value12.Value * Value22.Value)), VRound2) 'Площадь боковой поверхности
            Result32.Text = Math.Round((Math.PI * Math.Pow(Convert.ToDouble(Value12.Value), 2) * Convert.ToDouble(Value22.Value)), VRound2) 'объем
        End If
        ' Объем и площадь конуса -'
        '(Расчет по радиусу и высоте)'

        If ListBox2.SelectedItem = "Конус" And cbFormalList.SelectedItem = "Круглый" _
           And cbFormalList2.SelectedItem = "По радиусу и высоте" Then
            ' The second field enters as the slant length in both surface formulas, while the
            ' volume reads the height from the third field.
            Result12.Text = Math.Round((Math.PI * Convert.ToDouble(Value12.Value) * ( _
            Convert.ToDouble((Value12.Value + Value22.Value)))), VRound2) 'Площадь
            Result22.Text = Math.Round((Math.PI * Convert.ToDouble(Value12.Value) * _
            Convert.ToDouble(Value22.Value)), VRound2) 'Площадь боковой поверхности
            Result32.Text = Math.Round(((1 / 3) * Math.PI * Math.Pow(Convert.ToDouble(Value12.Value), 2) * _
            Convert.ToDouble(Value32.Value)), VRound2) 'объем
        End If
        ' Площадь трапеции -'
        If ListBox2.SelectedItem = "Трапеция" Then
            ' Runs for every kind of trapezoid: bases in the first and third fields, height in the
            ' second.
            Result12.Text = Math.Round(0.5 * Convert.ToDouble(Value12.Value + Value32.Value) * Value22.Value, VRound2) 'Площадь
        End If
        ' Периметр и площадь круга целиком -'
        ' Длина дуги и площадь кругового сектора - '
        ' Длина хорды и площадь кругового сегмента - '
        ' Периметр, площадь кругового кольца -'
        '(Расчет по радиусу)'
        If ListBox2.SelectedItem = "Окружность" And cbFormalList.SelectedItem = "Круг целиком" _
           And cbFormalList2.SelectedItem = "По радиусу" Then
            Result12.Text = Math.Round((Math.PI * Math.Pow(Convert.ToDouble(Value12.Value), 2)), VRound2) 'Площадь
            Result22.Text = Math.Round((Math.PI * Convert.ToDouble((2 * Value12.Value))), VRound2) 'Длина дуги - Периметр
            Result32.Text = Math.Round(2 * Value12.Value, VRound2) 'Диаметр
        End If
        ' Площадь, объём параллелепипеда -'
        '(Произвольное значение)'
        If ListBox2.SelectedItem = "Параллелепипед" And cbFormalList.SelectedItem = "Прямоугольный" _
           And cbFormalList2.SelectedItem = "По трем ребрам" Then
            Result12.Text = Math.Round(2 * ((Value12.Value * Value22.Value) + (Value22.Value * Value32.Value) + (Value12.Value * Value32.Value)), VRound2) 'Площадь
            Result22.Text = Math.Round((Value12.Value * Value22.Value * Value32.Value), VRound2) 'объем
        End If
        ' Площадь, объём куба -'
        '(Произвольное значение)'
        If ListBox2.SelectedItem = "Параллелепипед" And cbFormalList.SelectedItem = "Куб" _
           And cbFormalList2.SelectedItem = "По одной стороне" Then
            Result12.Text = Math.Round(6 * (Math.Pow(Convert.ToDouble(Value12.Value), 2)), VRound2) 'Площадь
            Result22.Text = Math.Round((Math.Pow(Convert.ToDouble(Value12.Value), 3)), VRound2) 'объем

        End If
        ' Площадь и периметр ромба -'
        If ListBox2.SelectedItem = "Ромб" Then
            ' Runs for every kind of rhombus: side in the first field, diagonals in the second and
            ' third.
            Result12.Text = Math.Round(4 * Value12.Value, VRound2) 'Периметр
            Result22.Text = Math.Round((0.5 * (Convert.ToDouble(Value22.Value * Value32.Value))), VRound2) 'S1=a*b/2

        End If

        ' Math.Round results are turned into text with the current culture, which may use a comma;
        ' this pass keeps the displayed separator a dot.
        Result12.Text = Result12.Text.Replace(",", ".")
        Result22.Text = Result22.Text.Replace(",", ".")
        Result32.Text = Result32.Text.Replace(",", ".")
        Result42.Text = Result42.Text.Replace(",", ".")
        Result52.Text = Result52.Text.Replace(",", ".")

    End Sub

    ''' <summary>
    ''' Runs synchronously inside every Text assignment, so any Val read of a result box later in
    ''' cmdResultGeo_Click already sees a dot. Val accepts only a dot as the decimal separator and
    ''' would stop at a comma. String.Replace, not VB's Replace: that turns an empty text into
    ''' Nothing, for which Mono raises TextChanged again without end.
    ''' </summary>
    Private Sub Result12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Result12.TextChanged
        Result12.Text = Result12.Text.Replace(",", ".")
    End Sub
    Private Sub Result22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Result22.TextChanged
        Result22.Text = Result22.Text.Replace(",", ".")
    End Sub
    Private Sub Result32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Result32.TextChanged
        Result32.Text = Result32.Text.Replace(",", ".")
    End Sub
    Private Sub Result42_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Result42.TextChanged
        Result42.Text = Result42.Text.Replace(",", ".")
    End Sub
    Private Sub Result52_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Result52.TextChanged
        Result52.Text = Result52.Text.Replace(",", ".")
    End Sub
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        Call frmOptions.Show()
    End Sub
    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Call frmLicense.Close()
        Call AboutBox2.Close()
        Call Me.Close()
        ' Ends the message loop after the other forms and this one are closed.
        Application.Exit()
    End Sub

End Class
