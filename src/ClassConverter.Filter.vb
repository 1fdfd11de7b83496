' Refills the form's main list box with the names of convertible quantities that belong to the
' category chosen in the filter combo box. Each category test is a separate If rather than ElseIf,
' so every test runs, but the category strings differ, so at most one branch rewrites the list. If
' the selection matches no category, the list keeps whatever it held before. Together the nine
' narrower categories cover all 21 names from the full list, and each name appears in exactly one
' of them.
Partial Public Class ClassConverter


    ''' <summary>
    ''' Reads frmM.cbFilterConv and writes frmM.ListBox1 directly, so it needs the form and both
    ''' controls to exist before it is called.
    ''' </summary>
    Sub cbFilterConv()
        'выбор конвертора

        If frmM.cbFilterConv.SelectedItem = "Все величины" Then
            ' Clearing first means repeated calls replace the contents rather than append, so the
            ' list never holds duplicates.
            frmM.ListBox1.Items.Clear()


            ' The numbers 0 to 20 are only placeholders that fix the list at 21 rows. The
            ' assignments below overwrite each row by index, so the count of Add calls must match
            ' the highest index assigned.
            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items.Add(1)
            frmM.ListBox1.Items.Add(2)
            frmM.ListBox1.Items.Add(3)
            frmM.ListBox1.Items.Add(4)
            frmM.ListBox1.Items.Add(5)
            frmM.ListBox1.Items.Add(6)
            frmM.ListBox1.Items.Add(7)
            frmM.ListBox1.Items.Add(8)
            frmM.ListBox1.Items.Add(9)
            frmM.ListBox1.Items.Add(10)
            frmM.ListBox1.Items.Add(11)
            frmM.ListBox1.Items.Add(12)
            frmM.ListBox1.Items.Add(13)
            frmM.ListBox1.Items.Add(14)
            frmM.ListBox1.Items.Add(15)
            frmM.ListBox1.Items.Add(16)
            frmM.ListBox1.Items.Add(17)
            frmM.ListBox1.Items.Add(18)
            frmM.ListBox1.Items.Add(19)
            frmM.ListBox1.Items.Add(20)


            ' The position of a name depends on the active filter. For example, "Объем" sits at
            ' index 7 here but at index 1 under "Размерность", so a row index only means something
            ' together with the current filter.
            frmM.ListBox1.Items(0) = "Температура"
            frmM.ListBox1.Items(1) = "Масса"
            frmM.ListBox1.Items(2) = "Время"
            frmM.ListBox1.Items(3) = "Информация"
            frmM.ListBox1.Items(4) = "Расстояние"
            frmM.ListBox1.Items(5) = "Площадь"
            frmM.ListBox1.Items(6) = "Скорость"
            frmM.ListBox1.Items(7) = "Объем"
            frmM.ListBox1.Items(8) = "Давление"
            frmM.ListBox1.Items(9) = "Мощность"
            frmM.ListBox1.Items(10) = "Плотность"
            frmM.ListBox1.Items(11) = "Ускорение"
            frmM.ListBox1.Items(12) = "Радиация"
            frmM.ListBox1.Items(13) = "Радиоактивность"
            frmM.ListBox1.Items(14) = "Энергия"
            frmM.ListBox1.Items(15) = "Сила"
            frmM.ListBox1.Items(16) = "Момент силы"
            frmM.ListBox1.Items(17) = "Угловая мера"
            frmM.ListBox1.Items(18) = "Угловая скорость"
            frmM.ListBox1.Items(19) = "Объемная скорость"
            frmM.ListBox1.Items(20) = "Массовая скорость"

        End If

        ' The category name equals a quantity name here, so the list shows a single row with the
        ' same text as the filter.
        If frmM.cbFilterConv.SelectedItem = "Время" Then
            frmM.ListBox1.Items.Clear()


            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items(0) = "Время"

        End If

        ' Each row is created before it is assigned. Setting Items(2) without the three Add calls
        ' would raise an out-of-range error.
        If frmM.cbFilterConv.SelectedItem = "Движение" Then

            frmM.ListBox1.Items.Clear()

            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items.Add(1)
            frmM.ListBox1.Items.Add(2)
            frmM.ListBox1.Items(0) = "Скорость"
            frmM.ListBox1.Items(1) = "Ускорение"
            frmM.ListBox1.Items(2) = "Угловая скорость"

        End If

        If frmM.cbFilterConv.SelectedItem = "Информатика" Then
            frmM.ListBox1.Items.Clear()


            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items(0) = "Информация"

        End If

        If frmM.cbFilterConv.SelectedItem = "Механика" Then
            frmM.ListBox1.Items.Clear()

            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items.Add(1)
            frmM.ListBox1.Items.Add(2)
            frmM.ListBox1.Items(0) = "Масса"
            frmM.ListBox1.Items(1) = "Сила"
            frmM.ListBox1.Items(2) = "Момент силы"

        End If

        If frmM.cbFilterConv.SelectedItem = "Радиация" Then
            frmM.ListBox1.Items.Clear()


            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items.Add(1)
            frmM.ListBox1.Items(0) = "Радиация"
            frmM.ListBox1.Items(1) = "Радиоактивность"

        End If

        ' This branch lists "Объем" before "Площадь", which reverses their order in the full list.
        If frmM.cbFilterConv.SelectedItem = "Размерность" Then
            frmM.ListBox1.Items.Clear()

            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items.Add(1)
            frmM.ListBox1.Items.Add(2)
            frmM.ListBox1.Items(0) = "Расстояние"
            frmM.ListBox1.Items(1) = "Объем"
            frmM.ListBox1.Items(2) = "Площадь"


        End If

        If frmM.cbFilterConv.SelectedItem = "Скорость потока" Then
            frmM.ListBox1.Items.Clear()


            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items.Add(1)
            frmM.ListBox1.Items(0) = "Объемная скорость"
            frmM.ListBox1.Items(1) = "Массовая скорость"


        End If

        If frmM.cbFilterConv.SelectedItem = "Химия" Then
            frmM.ListBox1.Items.Clear()

            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items(0) = "Плотность"


        End If

        ' "Температура" is filed under this category, and no other filter shows it.
        If frmM.cbFilterConv.SelectedItem = "Энергия" Then
            frmM.ListBox1.Items.Clear()


            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items.Add(1)
            frmM.ListBox1.Items.Add(2)
            frmM.ListBox1.Items(0) = "Энергия"
            frmM.ListBox1.Items(1) = "Мощность"
            frmM.ListBox1.Items(2) = "Температура"

        End If

        ' This branch collects the two names that no other category lists.
        If frmM.cbFilterConv.SelectedItem = "Другое" Then
            frmM.ListBox1.Items.Clear()

            frmM.ListBox1.Items.Add(0)
            frmM.ListBox1.Items.Add(1)
            frmM.ListBox1.Items(0) = "Давление"
            frmM.ListBox1.Items(1) = "Угловая мера"

        End If

    End Sub

End Class
