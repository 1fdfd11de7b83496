' Sets the converter's result captions and the lowest allowed input whenever a new source unit is
' picked in cbConv. The handler first tests the category chosen in ListBox1, then compares
' cbConv's selected item with each unit name of that category. The block that matches sets
' Value1.Minimum and writes the names of the other units into ResultName1 to ResultName10, in the
' category's own fixed order. Categories with eleven units fill all ten captions, categories with
' ten clear ResultName10, and acceleration clears ResultName7 to ResultName10. No state exists
' outside the controls, so a selection that matches no literal leaves the captions and minimum
' from the previous choice.
Partial Public Class MainForm
	Inherits Form

	''' <summary>
	''' Every test is a separate If rather than an ElseIf chain, so all comparisons run on each
	''' event. Because the category names differ from each other, and so do the unit names within a
	''' category, at most one inner block writes anything. Matching is against literal strings, so
	''' if a list entry's text differs from these literals in any character, nothing is written and
	''' the old captions and minimum stay on screen. In every block the captions list the category's
	''' units in one fixed order with the chosen unit removed, so each later unit moves up one
	''' position.
	''' </summary>
	Private Sub cbConv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbConv.SelectedIndexChanged
		' Temperature has ten scales, so each block has nine targets and clears ResultName10. The
		' minimum differs per scale, unlike every other category, which uses 0. Choosing
		' Fahrenheit, for example, gives captions C, K, Re, D, N, Ro, Ra, H, L in ResultName1 to
		' ResultName9 and a blank ResultName10.
		If ListBox1.SelectedItem = "Температура" Then
			' Celsius is first in the scale order, so its captions begin with Fahrenheit and keep
			' the order F, K, Re, D, N, Ro, Ra, H, L that every later block follows. Only the
			' chosen scale is dropped from that order.
			If cbConv.SelectedItem = "По Цельсию" Then
				' The bound -273.15 is absolute zero on this scale, so the input cannot go below
				' the coldest possible reading.
				Value1.Minimum = -273.15D
				ResultName1.Text = "По Фаренгейту (F):"
				ResultName2.Text = "По Кельвину (K):"
				ResultName3.Text = "По Реомюру (Re):"
				ResultName4.Text = "По Дедилю (D):"
				ResultName5.Text = "По Ньютону (N):"
				ResultName6.Text = "По Рёмеру (Ro):"
				ResultName7.Text = "По Ранкину (Ra):"
				ResultName8.Text = "По Гуку (H):"
				ResultName9.Text = "По Лейдену (L):"
				' Cleared because only nine scales remain as targets. Otherwise a caption left by
				' an eleven-unit category would still show beside an unused result.
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "По Фаренгейту" Then
				' Absolute zero in Fahrenheit: -273.15 × 9/5 + 32 = -491.67 + 32 = -459.67.
				Value1.Minimum = -459.67D
				ResultName1.Text = "По Цельсию (С):"
				ResultName2.Text = "По Кельвину (K):"
				ResultName3.Text = "По Реомюру (Re):"
				ResultName4.Text = "По Дедилю (D):"
				ResultName5.Text = "По Ньютону (N):"
				ResultName6.Text = "По Рёмеру (Ro):"
				ResultName7.Text = "По Ранкину (Ra):"
				ResultName8.Text = "По Гуку (H):"
				ResultName9.Text = "По Лейдену (L):"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "По Кельвину" Then
				' Kelvin starts at absolute zero, so the bound is exactly 0.
				Value1.Minimum = 0
				ResultName1.Text = "По Цельсию (C):"
				ResultName2.Text = "По Фаренгейту (F):"
				ResultName3.Text = "По Реомюру (Re):"
				ResultName4.Text = "По Дедилю (D):"
				ResultName5.Text = "По Ньютону (N):"
				ResultName6.Text = "По Рёмеру (Ro):"
				ResultName7.Text = "По Ранкину (Ra):"
				ResultName8.Text = "По Гуку (H):"
				ResultName9.Text = "По Лейдену (L):"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "По Реомюру" Then
				' Réaumur and the later scales take their own absolute zero as the bound, as
				' Celsius does: -273.15 × 4/5 = -218.52.
				Value1.Minimum = -218.52D
				' Réaumur is fourth in the scale order, so Kelvin moves to ResultName3 and the
				' captions from Delisle onward keep their Celsius-block positions.
				ResultName1.Text = "По Цельсию (C):"
				ResultName2.Text = "По Фаренгейту (F):"
				ResultName3.Text = "По Кельвину (K):"
				ResultName4.Text = "По Дедилю (D):"
				ResultName5.Text = "По Ньютону (N):"
				ResultName6.Text = "По Рёмеру (Ro):"
				ResultName7.Text = "По Ранкину (Ra):"
				ResultName8.Text = "По Гуку (H):"
				ResultName9.Text = "По Лейдену (L):"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "По Дедилю" Then
				' Delisle counts downward, so its absolute zero, 559.725, is a top and not a bottom
				' bound; below zero are the readings above 100 °C.
				Value1.Minimum = -Value1.Maximum
				' Delisle is fifth in the order, so Réaumur fills ResultName4 and Newton moves up
				' to ResultName5.
				ResultName1.Text = "По Цельсию (C):"
				ResultName2.Text = "По Фаренгейту (F):"
				ResultName3.Text = "По Кельвину (K):"
				ResultName4.Text = "По Реомюру (Re):"
				ResultName5.Text = "По Ньютону (N):"
				ResultName6.Text = "По Рёмеру (Ro):"
				ResultName7.Text = "По Ранкину (Ra):"
				ResultName8.Text = "По Гуку (H):"
				ResultName9.Text = "По Лейдену (L):"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "По Ньютону" Then
				' Newton's absolute zero follows the same rule as Réaumur: -273.15 × 33/100 =
				' -90.1395.
				Value1.Minimum = -90.1395D
				ResultName1.Text = "По Цельсию (C):"
				ResultName2.Text = "По Фаренгейту (F):"
				ResultName3.Text = "По Кельвину (K):"
				ResultName4.Text = "По Реомюру (Re):"
				ResultName5.Text = "По Дедилю (D):"
				ResultName6.Text = "По Рёмеру (Ro):"
				ResultName7.Text = "По Ранкину (Ra):"
				ResultName8.Text = "По Гуку (H):"
				ResultName9.Text = "По Лейдену (L):"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "По Рёмеру" Then
				' Rømer has an offset as well as a factor: -273.15 × 21/40 + 7.5 = -143.40375 +
				' 7.5 = -135.90375.
				Value1.Minimum = -135.90375D
				ResultName1.Text = "По Цельсию (C):"
				ResultName2.Text = "По Фаренгейту (F):"
				ResultName3.Text = "По Кельвину (K):"
				ResultName4.Text = "По Реомюру (Re):"
				ResultName5.Text = "По Дедилю (D):"
				ResultName6.Text = "По Ньютону (N):"
				ResultName7.Text = "По Ранкину (Ra):"
				ResultName8.Text = "По Гуку (H):"
				ResultName9.Text = "По Лейдену (L):"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "По Ранкину" Then
				' Rankine, like Kelvin, is an absolute scale, so 0 is the lowest reading.
				Value1.Minimum = 0
				ResultName1.Text = "По Цельсию (C):"
				ResultName2.Text = "По Фаренгейту (F):"
				ResultName3.Text = "По Кельвину (K):"
				ResultName4.Text = "По Реомюру (Re):"
				ResultName5.Text = "По Дедилю (D):"
				ResultName6.Text = "По Ньютону (N):"
				ResultName7.Text = "По Рёмеру (Ro):"
				ResultName8.Text = "По Гуку (H):"
				ResultName9.Text = "По Лейдену (L):"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "По Гуку" Then
				' Hooke is eighth in the order, so Rankine moves to ResultName8 and Leiden stays
				' last in ResultName9.
				Value1.Minimum = -113.8125D
				ResultName1.Text = "По Цельсию (C):"
				ResultName2.Text = "По Фаренгейту (F):"
				ResultName3.Text = "По Кельвину (K):"
				ResultName4.Text = "По Реомюру (Re):"
				ResultName5.Text = "По Дедилю (D):"
				ResultName6.Text = "По Ньютону (N):"
				ResultName7.Text = "По Рёмеру (Ro):"
				ResultName8.Text = "По Ранкину (Ra):"
				ResultName9.Text = "По Лейдену (L):"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "По Лейдену" Then
				' Leiden is the last scale, so the captions are the first nine scales in unchanged
				' order and ResultName9 ends with Hooke.
				Value1.Minimum = -20.15D
				ResultName1.Text = "По Цельсию (C):"
				ResultName2.Text = "По Фаренгейту (F):"
				ResultName3.Text = "По Кельвину (K):"
				ResultName4.Text = "По Реомюру (Re):"
				ResultName5.Text = "По Дедилю (D):"
				ResultName6.Text = "По Ньютону (N):"
				ResultName7.Text = "По Рёмеру (Ro):"
				ResultName8.Text = "По Ранкину (Ra):"
				ResultName9.Text = "По Гуку (H):"
				ResultName10.Text = ""
			End If
		End If

		' Mass has ten units (milligram, gram, kilogram, centner, tonne, pood, ounce, English
		' pound, Russian pound, carat), so each block writes nine captions and clears
		' ResultName10. The minimum is 0 in every mass block. Setting it again here also undoes a
		' negative minimum left by a temperature selection, but only when the unit text matches
		' one of the literals below.
		If ListBox1.SelectedItem = "Масса" Then
			If cbConv.SelectedItem = "Миллиграмм" Then
				' Resetting to 0 matters when the previous category was temperature, because
				' Value1 would otherwise still accept readings such as -273.15 for a mass.
				Value1.Minimum = 0
				ResultName1.Text = "Грамм:"
				ResultName2.Text = "Килограмм:"
				ResultName3.Text = "Центнер:"
				ResultName4.Text = "Тонна:"
				ResultName5.Text = "Пуд:"
				ResultName6.Text = "Унция (oz):"
				ResultName7.Text = "Английский фунт:"
				ResultName8.Text = "Русский фунт:"
				ResultName9.Text = "Карат:"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "Грамм" Then
				Value1.Minimum = 0
				' The caption here spells the milligram with one м, unlike the other mass blocks.
				' It is display text only, since this handler compares selections and never reads
				' captions back.
				ResultName1.Text = "Миллиграм:"
				ResultName2.Text = "Килограмм:"
				ResultName3.Text = "Центнер:"
				ResultName4.Text = "Тонна:"
				ResultName5.Text = "Пуд:"
				ResultName6.Text = "Унция (oz):"
				ResultName7.Text = "Английский фунт:"
				ResultName8.Text = "Русский фунт:"
				ResultName9.Text = "Карат:"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "Килограмм" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиграмм:"
				ResultName2.Text = "Грамм:"
				ResultName3.Text = "Центнер:"
				ResultName4.Text = "Тонна:"
				ResultName5.Text = "Пуд:"
				ResultName6.Text = "Унция (oz):"
				ResultName7.Text = "Английский фунт:"
				ResultName8.Text = "Русский фунт:"
				ResultName9.Text = "Карат:"
				ResultName10.Text = ""
			End If
			' Centner is fourth in the mass order, so milligram, gram and kilogram stay in
			' ResultName1 to ResultName3 and tonne moves up to ResultName4.
			If cbConv.SelectedItem = "Центнер" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиграмм:"
				ResultName2.Text = "Грамм:"
				ResultName3.Text = "Килограмм:"
				ResultName4.Text = "Тонна:"
				ResultName5.Text = "Пуд:"
				ResultName6.Text = "Унция (oz):"
				ResultName7.Text = "Английский фунт:"
				ResultName8.Text = "Русский фунт:"
				ResultName9.Text = "Карат:"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "Тонна" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиграмм:"
				ResultName2.Text = "Грамм:"
				ResultName3.Text = "Килограмм:"
				ResultName4.Text = "Центнер:"
				ResultName5.Text = "Пуд:"
				ResultName6.Text = "Унция (oz):"
				ResultName7.Text = "Английский фунт:"
				ResultName8.Text = "Русский фунт:"
				ResultName9.Text = "Карат:"
				ResultName10.Text = ""
			End If
			' Pood is sixth: ResultName1 to ResultName5 hold milligram through tonne, and ounce,
			' the two pounds and carat fill ResultName6 to ResultName9.
			If cbConv.SelectedItem = "Пуд" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиграмм:"
				ResultName2.Text = "Грамм:"
				ResultName3.Text = "Килограмм:"
				ResultName4.Text = "Центнер:"
				ResultName5.Text = "Тонна:"
				ResultName6.Text = "Унция (oz):"
				ResultName7.Text = "Английский фунт:"
				ResultName8.Text = "Русский фунт:"
				ResultName9.Text = "Карат:"
				ResultName10.Text = ""
			End If
			' The ounce block and the English pound block each drop their own unit, which shifts
			' the other of the two by one position. This is why the ounce caption sits in
			' ResultName6 here but in ResultName7 under the English pound.
			If cbConv.SelectedItem = "Унция (oz)" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиграмм:"
				ResultName2.Text = "Грамм:"
				ResultName3.Text = "Килограмм:"
				ResultName4.Text = "Центнер:"
				ResultName5.Text = "Тонна:"
				ResultName6.Text = "Пуд:"
				ResultName7.Text = "Английский фунт:"
				ResultName8.Text = "Русский фунт:"
				ResultName9.Text = "Карат:"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "Английский фунт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиграмм:"
				ResultName2.Text = "Грамм:"
				ResultName3.Text = "Килограмм:"
				ResultName4.Text = "Центнер:"
				ResultName5.Text = "Тонна:"
				ResultName6.Text = "Пуд:"
				ResultName7.Text = "Унция (oz):"
				ResultName8.Text = "Русский фунт:"
				ResultName9.Text = "Карат:"
				ResultName10.Text = ""
			End If
			If cbConv.SelectedItem = "Русский фунт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиграмм:"
				ResultName2.Text = "Грамм:"
				ResultName3.Text = "Килограмм:"
				ResultName4.Text = "Центнер:"
				ResultName5.Text = "Тонна:"
				ResultName6.Text = "Пуд:"
				ResultName7.Text = "Унция (oz):"
				ResultName8.Text = "Английский фунт:"
				ResultName9.Text = "Карат:"
				ResultName10.Text = ""
			End If
			' Carat is the last mass unit, so the captions are the other nine units in order, with
			' no shift.
			If cbConv.SelectedItem = "Карат" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиграмм:"
				ResultName2.Text = "Грамм:"
				ResultName3.Text = "Килограмм:"
				ResultName4.Text = "Центнер:"
				ResultName5.Text = "Тонна:"
				ResultName6.Text = "Пуд:"
				ResultName7.Text = "Унция (oz):"
				ResultName8.Text = "Английский фунт:"
				ResultName9.Text = "Русский фунт:"
				ResultName10.Text = ""
			End If
		End If

		' Time has eleven units (nanoseconds up to millennia), so each block fills all ten
		' captions and none is cleared. The minimum is 0 for every time unit.
		If ListBox1.SelectedItem = "Время" Then
			' Nanoseconds are first, so the captions are simply the other ten units from
			' microseconds to millennia.
			If cbConv.SelectedItem = "Наносекунды" Then
				Value1.Minimum = 0
				ResultName1.Text = "Микросекунды:"
				ResultName2.Text = "Миллисекунды:"
				ResultName3.Text = "Секунды:"
				ResultName4.Text = "Минуты:"
				ResultName5.Text = "Часы:"
				ResultName6.Text = "Сутки:"
				ResultName7.Text = "Недели:"
				ResultName8.Text = "Годы:"
				ResultName9.Text = "Века:"
				ResultName10.Text = "Тысячелетия:"
			End If
			If cbConv.SelectedItem = "Микросекунды" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Миллисекунды:"
				ResultName3.Text = "Секунды:"
				ResultName4.Text = "Минуты:"
				ResultName5.Text = "Часы:"
				ResultName6.Text = "Сутки:"
				ResultName7.Text = "Недели:"
				ResultName8.Text = "Годы:"
				ResultName9.Text = "Века:"
				ResultName10.Text = "Тысячелетия:"
			End If
			If cbConv.SelectedItem = "Миллисекунды" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Микросекунды:"
				ResultName3.Text = "Секунды:"
				ResultName4.Text = "Минуты:"
				ResultName5.Text = "Часы:"
				ResultName6.Text = "Сутки:"
				ResultName7.Text = "Недели:"
				ResultName8.Text = "Годы:"
				ResultName9.Text = "Века:"
				ResultName10.Text = "Тысячелетия:"
			End If
			' Seconds are fourth in the order. Nanoseconds, microseconds and milliseconds keep
			' ResultName1 to ResultName3, and minutes move into ResultName4.
			If cbConv.SelectedItem = "Секунды" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Микросекунды:"
				ResultName3.Text = "Миллисекунды:"
				ResultName4.Text = "Минуты:"
				ResultName5.Text = "Часы:"
				ResultName6.Text = "Сутки:"
				ResultName7.Text = "Недели:"
				ResultName8.Text = "Годы:"
				ResultName9.Text = "Века:"
				ResultName10.Text = "Тысячелетия:"
			End If
			If cbConv.SelectedItem = "Минуты" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Микросекунды:"
				ResultName3.Text = "Миллисекунды:"
				ResultName4.Text = "Секунды:"
				ResultName5.Text = "Часы:"
				ResultName6.Text = "Сутки:"
				ResultName7.Text = "Недели:"
				ResultName8.Text = "Годы:"
				ResultName9.Text = "Века:"
				ResultName10.Text = "Тысячелетия:"
			End If
			If cbConv.SelectedItem = "Часы" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Микросекунды:"
				ResultName3.Text = "Миллисекунды:"
				ResultName4.Text = "Секунды:"
				ResultName5.Text = "Минуты:"
				ResultName6.Text = "Сутки:"
				ResultName7.Text = "Недели:"
				ResultName8.Text = "Годы:"
				ResultName9.Text = "Века:"
				ResultName10.Text = "Тысячелетия:"
			End If
			' Days are seventh: ResultName1 to ResultName6 run from nanoseconds to hours, and
			' weeks, years, centuries and millennia fill ResultName7 to ResultName10.
			If cbConv.SelectedItem = "Сутки" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Микросекунды:"
				ResultName3.Text = "Миллисекунды:"
				ResultName4.Text = "Секунды:"
				ResultName5.Text = "Минуты:"
				ResultName6.Text = "Часы:"
				ResultName7.Text = "Недели:"
				ResultName8.Text = "Годы:"
				ResultName9.Text = "Века:"
				ResultName10.Text = "Тысячелетия:"
			End If
			If cbConv.SelectedItem = "Недели" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Микросекунды:"
				ResultName3.Text = "Миллисекунды:"
				ResultName4.Text = "Секунды:"
				ResultName5.Text = "Минуты:"
				ResultName6.Text = "Часы:"
				ResultName7.Text = "Сутки:"
				ResultName8.Text = "Годы:"
				ResultName9.Text = "Века:"
				ResultName10.Text = "Тысячелетия:"
			End If
			If cbConv.SelectedItem = "Годы" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Микросекунды:"
				ResultName3.Text = "Миллисекунды:"
				ResultName4.Text = "Секунды:"
				ResultName5.Text = "Минуты:"
				ResultName6.Text = "Часы:"
				ResultName7.Text = "Сутки:"
				ResultName8.Text = "Недели:"
				ResultName9.Text = "Века:"
				ResultName10.Text = "Тысячелетия:"
			End If
			If cbConv.SelectedItem = "Века" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Микросекунды:"
				ResultName3.Text = "Миллисекунды:"
				ResultName4.Text = "Секунды:"
				ResultName5.Text = "Минуты:"
				ResultName6.Text = "Часы:"
				ResultName7.Text = "Сутки:"
				ResultName8.Text = "Недели:"
				ResultName9.Text = "Годы:"
				ResultName10.Text = "Тысячелетия:"
			End If
			' Millennia are last, so ResultName10 holds centuries, the largest unit left.
			If cbConv.SelectedItem = "Тысячелетия" Then
				Value1.Minimum = 0
				ResultName1.Text = "Наносекунды:"
				ResultName2.Text = "Микросекунды:"
				ResultName3.Text = "Миллисекунды:"
				ResultName4.Text = "Секунды:"
				ResultName5.Text = "Минуты:"
				ResultName6.Text = "Часы:"
				ResultName7.Text = "Сутки:"
				ResultName8.Text = "Недели:"
				ResultName9.Text = "Годы:"
				ResultName10.Text = "Века:"
			End If
		End If

		' Information has eleven units. The byte multiples from byte to terabyte come first, after
		' the bit, then the bit multiples from kilobit to petabit. All ten captions are filled and
		' the minimum is 0 for every unit.
		If ListBox1.SelectedItem = "Информация" Then
			' Bit is first, so the captions start at byte and finish with petabit.
			If cbConv.SelectedItem = "Бит" Then
				Value1.Minimum = 0
				ResultName1.Text = "Байт:"
				ResultName2.Text = "Килобайт:"
				ResultName3.Text = "Мегабайт:"
				ResultName4.Text = "Гигабайт:"
				ResultName5.Text = "Терабайт:"
				ResultName6.Text = "Килобит:"
				ResultName7.Text = "Мегабит:"
				ResultName8.Text = "Гигабит:"
				ResultName9.Text = "Терабит:"
				ResultName10.Text = "Петабит:"
			End If
			If cbConv.SelectedItem = "Байт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Килобайт:"
				ResultName3.Text = "Мегабайт:"
				ResultName4.Text = "Гигабайт:"
				ResultName5.Text = "Терабайт:"
				ResultName6.Text = "Килобит:"
				ResultName7.Text = "Мегабит:"
				ResultName8.Text = "Гигабит:"
				ResultName9.Text = "Терабит:"
				ResultName10.Text = "Петабит:"
			End If
			If cbConv.SelectedItem = "Килобайт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Байт:"
				ResultName3.Text = "Мегабайт:"
				ResultName4.Text = "Гигабайт:"
				ResultName5.Text = "Терабайт:"
				ResultName6.Text = "Килобит:"
				ResultName7.Text = "Мегабит:"
				ResultName8.Text = "Гигабит:"
				ResultName9.Text = "Терабит:"
				ResultName10.Text = "Петабит:"
			End If
			If cbConv.SelectedItem = "Мегабайт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Байт:"
				ResultName3.Text = "Килобайт:"
				ResultName4.Text = "Гигабайт:"
				ResultName5.Text = "Терабайт:"
				ResultName6.Text = "Килобит:"
				ResultName7.Text = "Мегабит:"
				ResultName8.Text = "Гигабит:"
				ResultName9.Text = "Терабит:"
				ResultName10.Text = "Петабит:"
			End If
			If cbConv.SelectedItem = "Гигабайт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Байт:"
				ResultName3.Text = "Килобайт:"
				ResultName4.Text = "Мегабайт:"
				ResultName5.Text = "Терабайт:"
				ResultName6.Text = "Килобит:"
				ResultName7.Text = "Мегабит:"
				ResultName8.Text = "Гигабит:"
				ResultName9.Text = "Терабит:"
				ResultName10.Text = "Петабит:"
			End If
			If cbConv.SelectedItem = "Терабайт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Байт:"
				ResultName3.Text = "Килобайт:"
				ResultName4.Text = "Мегабайт:"
				ResultName5.Text = "Гигабайт:"
				ResultName6.Text = "Килобит:"
				ResultName7.Text = "Мегабит:"
				ResultName8.Text = "Гигабит:"
				ResultName9.Text = "Терабит:"
				ResultName10.Text = "Петабит:"
			End If
			' Kilobit is the seventh unit, so the byte series fills ResultName1 to ResultName6
			' (bit, byte and kilobyte to terabyte) and the bit series resumes with megabit in
			' ResultName7.
			If cbConv.SelectedItem = "Килобит" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Байт:"
				ResultName3.Text = "Килобайт:"
				ResultName4.Text = "Мегабайт:"
				ResultName5.Text = "Гигабайт:"
				ResultName6.Text = "Терабайт:"
				ResultName7.Text = "Мегабит:"
				ResultName8.Text = "Гигабит:"
				ResultName9.Text = "Терабит:"
				ResultName10.Text = "Петабит:"
			End If
			If cbConv.SelectedItem = "Мегабит" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Байт:"
				ResultName3.Text = "Килобайт:"
				ResultName4.Text = "Мегабайт:"
				ResultName5.Text = "Гигабайт:"
				ResultName6.Text = "Терабайт:"
				ResultName7.Text = "Килобит:"
				ResultName8.Text = "Гигабит:"
				ResultName9.Text = "Терабит:"
				ResultName10.Text = "Петабит:"
			End If
			If cbConv.SelectedItem = "Гигабит" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Байт:"
				ResultName3.Text = "Килобайт:"
				ResultName4.Text = "Мегабайт:"
				ResultName5.Text = "Гигабайт:"
				ResultName6.Text = "Терабайт:"
				ResultName7.Text = "Килобит:"
				ResultName8.Text = "Мегабит:"
				ResultName9.Text = "Терабит:"
				ResultName10.Text = "Петабит:"
			End If
			If cbConv.SelectedItem = "Терабит" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Байт:"
				ResultName3.Text = "Килобайт:"
				ResultName4.Text = "Мегабайт:"
				ResultName5.Text = "Гигабайт:"
				ResultName6.Text = "Терабайт:"
				ResultName7.Text = "Килобит:"
				ResultName8.Text = "Мегабит:"
				ResultName9.Text = "Гигабит:"
				ResultName10.Text = "Петабит:"
			End If
			' Petabit is last, so every other unit appears in its usual order and terabit takes
			' ResultName10.
			If cbConv.SelectedItem = "Петабит" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бит:"
				ResultName2.Text = "Байт:"
				ResultName3.Text = "Килобайт:"
				ResultName4.Text = "Мегабайт:"
				ResultName5.Text = "Гигабайт:"
				ResultName6.Text = "Терабайт:"
				ResultName7.Text = "Килобит:"
				ResultName8.Text = "Мегабит:"
				ResultName9.Text = "Гигабит:"
				ResultName10.Text = "Терабит:"
			End If
		End If

		' Distance has eleven units: metric ones from millimetre to kilometre, then inch, foot,
		' yard, mile, nautical mile, verst and light year. All ten captions are filled and the
		' minimum is 0.
		If ListBox1.SelectedItem = "Расстояние" Then
			If cbConv.SelectedItem = "Миллиметр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Сантиметр:"
				ResultName2.Text = "Метр:"
				ResultName3.Text = "Километр:"
				ResultName4.Text = "Дюйм:"
				ResultName5.Text = "Фут:"
				ResultName6.Text = "Ярд:"
				ResultName7.Text = "Миля:"
				ResultName8.Text = "Морская миля:"
				ResultName9.Text = "Верста:"
				ResultName10.Text = "Световой год:"
			End If
			If cbConv.SelectedItem = "Сантиметр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Метр:"
				ResultName3.Text = "Километр:"
				ResultName4.Text = "Дюйм:"
				ResultName5.Text = "Фут:"
				ResultName6.Text = "Ярд:"
				ResultName7.Text = "Миля:"
				ResultName8.Text = "Морская миля:"
				ResultName9.Text = "Верста:"
				ResultName10.Text = "Световой год:"
			End If
			If cbConv.SelectedItem = "Метр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Сантиметр:"
				ResultName3.Text = "Километр:"
				ResultName4.Text = "Дюйм:"
				ResultName5.Text = "Фут:"
				ResultName6.Text = "Ярд:"
				ResultName7.Text = "Миля:"
				ResultName8.Text = "Морская миля:"
				ResultName9.Text = "Верста:"
				ResultName10.Text = "Световой год:"
			End If
			If cbConv.SelectedItem = "Километр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Сантиметр:"
				ResultName3.Text = "Метр:"
				ResultName4.Text = "Дюйм:"
				ResultName5.Text = "Фут:"
				ResultName6.Text = "Ярд:"
				ResultName7.Text = "Миля:"
				ResultName8.Text = "Морская миля:"
				ResultName9.Text = "Верста:"
				ResultName10.Text = "Световой год:"
			End If
			' Inch is the fifth distance unit, so the four metric units fill ResultName1 to
			' ResultName4 and foot moves up to ResultName5.
			If cbConv.SelectedItem = "Дюйм" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Сантиметр:"
				ResultName3.Text = "Метр:"
				ResultName4.Text = "Километр:"
				ResultName5.Text = "Фут:"
				ResultName6.Text = "Ярд:"
				ResultName7.Text = "Миля:"
				ResultName8.Text = "Морская миля:"
				ResultName9.Text = "Верста:"
				ResultName10.Text = "Световой год:"
			End If
			If cbConv.SelectedItem = "Фут" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Сантиметр:"
				ResultName3.Text = "Метр:"
				ResultName4.Text = "Километр:"
				ResultName5.Text = "Дюйм:"
				ResultName6.Text = "Ярд:"
				ResultName7.Text = "Миля:"
				ResultName8.Text = "Морская миля:"
				ResultName9.Text = "Верста:"
				ResultName10.Text = "Световой год:"
			End If
			If cbConv.SelectedItem = "Ярд" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Сантиметр:"
				ResultName3.Text = "Метр:"
				ResultName4.Text = "Километр:"
				ResultName5.Text = "Дюйм:"
				ResultName6.Text = "Фут:"
				ResultName7.Text = "Миля:"
				ResultName8.Text = "Морская миля:"
				ResultName9.Text = "Верста:"
				ResultName10.Text = "Световой год:"
			End If
			If cbConv.SelectedItem = "Миля" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Сантиметр:"
				ResultName3.Text = "Метр:"
				ResultName4.Text = "Километр:"
				ResultName5.Text = "Дюйм:"
				ResultName6.Text = "Фут:"
				ResultName7.Text = "Ярд:"
				ResultName8.Text = "Морская миля:"
				ResultName9.Text = "Верста:"
				ResultName10.Text = "Световой год:"
			End If
			If cbConv.SelectedItem = "Морская миля" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Сантиметр:"
				ResultName3.Text = "Метр:"
				ResultName4.Text = "Километр:"
				ResultName5.Text = "Дюйм:"
				ResultName6.Text = "Фут:"
				ResultName7.Text = "Ярд:"
				ResultName8.Text = "Миля:"
				ResultName9.Text = "Верста:"
				ResultName10.Text = "Световой год:"
			End If
			' Verst is tenth, so ResultName9 holds the nautical mile and ResultName10 keeps the
			' light year.
			If cbConv.SelectedItem = "Верста" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Сантиметр:"
				ResultName3.Text = "Метр:"
				ResultName4.Text = "Километр:"
				ResultName5.Text = "Дюйм:"
				ResultName6.Text = "Фут:"
				ResultName7.Text = "Ярд:"
				ResultName8.Text = "Миля:"
				ResultName9.Text = "Морская миля:"
				ResultName10.Text = "Световой год:"
			End If
			' The light year is last, so ResultName10 holds the verst and the metric and imperial
			' units keep their places.
			If cbConv.SelectedItem = "Световой год" Then
				Value1.Minimum = 0
				ResultName1.Text = "Миллиметр:"
				ResultName2.Text = "Сантиметр:"
				ResultName3.Text = "Метр:"
				ResultName4.Text = "Километр:"
				ResultName5.Text = "Дюйм:"
				ResultName6.Text = "Фут:"
				ResultName7.Text = "Ярд:"
				ResultName8.Text = "Миля:"
				ResultName9.Text = "Морская миля:"
				ResultName10.Text = "Верста:"
			End If
		End If

		' Area has eleven units. The unit names in cbConv use the short form "…кв.", while the
		' captions use the full "Квадратный …" wording; only the cbConv literals have to match the
		' list entries. All ten captions are filled and the minimum is 0.
		If ListBox1.SelectedItem = "Площадь" Then
			' Square millimetre is first, so the captions start with the square centimetre and end
			' with the square mile.
			If cbConv.SelectedItem = "Миллиметр кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный сантиметр:"
				ResultName2.Text = "Квадратный дециметр:"
				ResultName3.Text = "Квадратный метр:"
				ResultName4.Text = "Квадратный километр:"
				ResultName5.Text = "Гектар:"
				ResultName6.Text = "Декар:"
				ResultName7.Text = "Ар (сотка):"
				ResultName8.Text = "Барн:"
				ResultName9.Text = "Акр:"
				ResultName10.Text = "Квадратная миля:"
			End If
			If cbConv.SelectedItem = "Сантиметр кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный дециметр:"
				ResultName3.Text = "Квадратный метр:"
				ResultName4.Text = "Квадратный километр:"
				ResultName5.Text = "Гектар:"
				ResultName6.Text = "Декар:"
				ResultName7.Text = "Ар (сотка):"
				ResultName8.Text = "Барн:"
				ResultName9.Text = "Акр:"
				ResultName10.Text = "Квадратная миля:"
			End If
			If cbConv.SelectedItem = "Дециметр кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный сантиметр:"
				ResultName3.Text = "Квадратный метр:"
				ResultName4.Text = "Квадратный километр:"
				ResultName5.Text = "Гектар:"
				ResultName6.Text = "Декар:"
				ResultName7.Text = "Ар (сотка):"
				ResultName8.Text = "Барн:"
				ResultName9.Text = "Акр:"
				ResultName10.Text = "Квадратная миля:"
			End If
			If cbConv.SelectedItem = "Метр кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный сантиметр:"
				ResultName3.Text = "Квадратный дециметр:"
				ResultName4.Text = "Квадратный километр:"
				ResultName5.Text = "Гектар:"
				ResultName6.Text = "Декар:"
				ResultName7.Text = "Ар (сотка):"
				ResultName8.Text = "Барн:"
				ResultName9.Text = "Акр:"
				ResultName10.Text = "Квадратная миля:"
			End If
			If cbConv.SelectedItem = "Километр кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный сантиметр:"
				ResultName3.Text = "Квадратный дециметр:"
				ResultName4.Text = "Квадратный метр:"
				ResultName5.Text = "Гектар:"
				ResultName6.Text = "Декар:"
				ResultName7.Text = "Ар (сотка):"
				ResultName8.Text = "Барн:"
				ResultName9.Text = "Акр:"
				ResultName10.Text = "Квадратная миля:"
			End If
			' The hectare is sixth, so ResultName1 to ResultName5 run from the square millimetre
			' to the square kilometre and the decare moves up to ResultName6.
			If cbConv.SelectedItem = "Гектар" Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный сантиметр:"
				ResultName3.Text = "Квадратный дециметр:"
				ResultName4.Text = "Квадратный метр:"
				ResultName5.Text = "Квадратный километр:"
				ResultName6.Text = "Декар:"
				ResultName7.Text = "Ар (сотка):"
				ResultName8.Text = "Барн:"
				ResultName9.Text = "Акр:"
				ResultName10.Text = "Квадратная миля:"
			End If
			If cbConv.SelectedItem = "Декар" Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный сантиметр:"
				ResultName3.Text = "Квадратный дециметр:"
				ResultName4.Text = "Квадратный метр:"
				ResultName5.Text = "Квадратный километр:"
				ResultName6.Text = "Гектар:"
				ResultName7.Text = "Ар (сотка):"
				ResultName8.Text = "Барн:"
				ResultName9.Text = "Акр:"
				ResultName10.Text = "Квадратная миля:"
			End If
			If cbConv.SelectedItem = "Ар (сотка)" Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный сантиметр:"
				ResultName3.Text = "Квадратный дециметр:"
				ResultName4.Text = "Квадратный метр:"
				ResultName5.Text = "Квадратный километр:"
				ResultName6.Text = "Гектар:"
				ResultName7.Text = "Декар:"
				ResultName8.Text = "Барн:"
				ResultName9.Text = "Акр:"
				ResultName10.Text = "Квадратная миля:"
			End If
			' Barn is ninth, so the are keeps ResultName8 and the acre moves up to ResultName9.
			If cbConv.SelectedItem = "Барн" Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный сантиметр:"
				ResultName3.Text = "Квадратный дециметр:"
				ResultName4.Text = "Квадратный метр:"
				ResultName5.Text = "Квадратный километр:"
				ResultName6.Text = "Гектар:"
				ResultName7.Text = "Декар:"
				ResultName8.Text = "Ар (сотка):"
				ResultName9.Text = "Акр:"
				ResultName10.Text = "Квадратная миля:"
			End If
			If cbConv.SelectedItem = "Акр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный сантиметр:"
				ResultName3.Text = "Квадратный дециметр:"
				ResultName4.Text = "Квадратный метр:"
				ResultName5.Text = "Квадратный километр:"
				ResultName6.Text = "Гектар:"
				ResultName7.Text = "Декар:"
				ResultName8.Text = "Ар (сотка):"
				ResultName9.Text = "Барн:"
				ResultName10.Text = "Квадратная миля:"
			End If
			' The square mile is last, so the acre ends up in ResultName10.
			If cbConv.SelectedItem = "Квадратная миля" Then
				Value1.Minimum = 0
				ResultName1.Text = "Квадратный миллиметр:"
				ResultName2.Text = "Квадратный сантиметр:"
				ResultName3.Text = "Квадратный дециметр:"
				ResultName4.Text = "Квадратный метр:"
				ResultName5.Text = "Квадратный километр:"
				ResultName6.Text = "Гектар:"
				ResultName7.Text = "Декар:"
				ResultName8.Text = "Ар (сотка):"
				ResultName9.Text = "Барн:"
				ResultName10.Text = "Акр:"
			End If
		End If

		' Speed has eleven units: six are distance per time and five are time per distance (pace).
		' The pace units use the same minimum of 0 as the others. All ten captions are filled.
		If ListBox1.SelectedItem = "Скорость" Then
			' The kilometre per second is first, so the captions run from the metre per second to
			' the second per hundred yards.
			If cbConv.SelectedItem = "Километр в секунду" Then
				Value1.Minimum = 0
				ResultName1.Text = "Метр в секунду:"
				ResultName2.Text = "Километр в час:"
				ResultName3.Text = "Миля в секунду:"
				ResultName4.Text = "Миля в час:"
				ResultName5.Text = "Морская миля в час:"
				ResultName6.Text = "Минута на километр:"
				ResultName7.Text = "Секунда на километр:"
				ResultName8.Text = "Минута на милю:"
				ResultName9.Text = "Секунда на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			If cbConv.SelectedItem = "Метр в секунду" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Километр в час:"
				ResultName3.Text = "Миля в секунду:"
				ResultName4.Text = "Миля в час:"
				ResultName5.Text = "Морская миля в час:"
				ResultName6.Text = "Минута на километр:"
				ResultName7.Text = "Секунда на километр:"
				ResultName8.Text = "Минута на милю:"
				ResultName9.Text = "Секунда на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			If cbConv.SelectedItem = "Километр в час" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Метр в секунду:"
				ResultName3.Text = "Миля в секунду:"
				ResultName4.Text = "Миля в час:"
				ResultName5.Text = "Морская миля в час:"
				ResultName6.Text = "Минута на километр:"
				ResultName7.Text = "Секунда на километр:"
				ResultName8.Text = "Минута на милю:"
				ResultName9.Text = "Секунда на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			If cbConv.SelectedItem = "Миля в секунду" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Метр в секунду:"
				ResultName3.Text = "Километр в час:"
				ResultName4.Text = "Миля в час:"
				ResultName5.Text = "Морская миля в час:"
				ResultName6.Text = "Минута на километр:"
				ResultName7.Text = "Секунда на километр:"
				ResultName8.Text = "Минута на милю:"
				ResultName9.Text = "Секунда на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			If cbConv.SelectedItem = "Миля в час" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Метр в секунду:"
				ResultName3.Text = "Километр в час:"
				ResultName4.Text = "Миля в секунду:"
				ResultName5.Text = "Морская миля в час:"
				ResultName6.Text = "Минута на километр:"
				ResultName7.Text = "Секунда на километр:"
				ResultName8.Text = "Минута на милю:"
				ResultName9.Text = "Секунда на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			If cbConv.SelectedItem = "Морская миля в час" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Метр в секунду:"
				ResultName3.Text = "Километр в час:"
				ResultName4.Text = "Миля в секунду:"
				ResultName5.Text = "Миля в час:"
				ResultName6.Text = "Минута на километр:"
				ResultName7.Text = "Секунда на километр:"
				ResultName8.Text = "Минута на милю:"
				ResultName9.Text = "Секунда на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			' The minute per kilometre is the first pace unit and seventh overall, so all six
			' distance-per-time units fill ResultName1 to ResultName6 and the pace units continue
			' from ResultName7.
			If cbConv.SelectedItem = "Минута на километр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Метр в секунду:"
				ResultName3.Text = "Километр в час:"
				ResultName4.Text = "Миля в секунду:"
				ResultName5.Text = "Миля в час:"
				ResultName6.Text = "Морская миля в час:"
				ResultName7.Text = "Секунда на километр:"
				ResultName8.Text = "Минута на милю:"
				ResultName9.Text = "Секунда на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			If cbConv.SelectedItem = "Секунда на километр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Метр в секунду:"
				ResultName3.Text = "Километр в час:"
				ResultName4.Text = "Миля в секунду:"
				ResultName5.Text = "Миля в час:"
				ResultName6.Text = "Морская миля в час:"
				ResultName7.Text = "Минута на километр:"
				ResultName8.Text = "Минута на милю:"
				ResultName9.Text = "Секунда на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			If cbConv.SelectedItem = "Минута на милю" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Метр в секунду:"
				ResultName3.Text = "Километр в час:"
				ResultName4.Text = "Миля в секунду:"
				ResultName5.Text = "Миля в час:"
				ResultName6.Text = "Морская миля в час:"
				ResultName7.Text = "Минута на километр:"
				ResultName8.Text = "Секунда на километр:"
				ResultName9.Text = "Секунда на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			If cbConv.SelectedItem = "Секунда на милю" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Метр в секунду:"
				ResultName3.Text = "Километр в час:"
				ResultName4.Text = "Миля в секунду:"
				ResultName5.Text = "Миля в час:"
				ResultName6.Text = "Морская миля в час:"
				ResultName7.Text = "Минута на километр:"
				ResultName8.Text = "Секунда на километр:"
				ResultName9.Text = "Минута на милю:"
				ResultName10.Text = "Секунда на сто ярдов:"
			End If
			' The second per hundred yards is last, so ResultName10 holds the second per mile.
			If cbConv.SelectedItem = "Секунда на сто ярдов" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр в секунду:"
				ResultName2.Text = "Метр в секунду:"
				ResultName3.Text = "Километр в час:"
				ResultName4.Text = "Миля в секунду:"
				ResultName5.Text = "Миля в час:"
				ResultName6.Text = "Морская миля в час:"
				ResultName7.Text = "Минута на километр:"
				ResultName8.Text = "Секунда на километр:"
				ResultName9.Text = "Минута на милю:"
				ResultName10.Text = "Секунда на милю:"
			End If
		End If

		' Volume has eleven units: five cubic units from kilometre down to millimetre, then six
		' litre-based units from hectolitre down to millilitre. All ten captions are filled and
		' the minimum is 0.
		If ListBox1.SelectedItem = "Объем" Then
			' The cubic kilometre is first, so the captions descend from the cubic metre to the
			' millilitre.
			If cbConv.SelectedItem = "Кубический километр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический метр:"
				ResultName2.Text = "Кубический дециметр:"
				ResultName3.Text = "Кубический сантиметр:"
				ResultName4.Text = "Кубический миллиметр:"
				ResultName5.Text = "Гектолитр:"
				ResultName6.Text = "Декалитр:"
				ResultName7.Text = "Литр:"
				ResultName8.Text = "Децилитр:"
				ResultName9.Text = "Сантилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			If cbConv.SelectedItem = "Кубический метр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический дециметр:"
				ResultName3.Text = "Кубический сантиметр:"
				ResultName4.Text = "Кубический миллиметр:"
				ResultName5.Text = "Гектолитр:"
				ResultName6.Text = "Декалитр:"
				ResultName7.Text = "Литр:"
				ResultName8.Text = "Децилитр:"
				ResultName9.Text = "Сантилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			If cbConv.SelectedItem = "Кубический дециметр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический метр:"
				ResultName3.Text = "Кубический сантиметр:"
				ResultName4.Text = "Кубический миллиметр:"
				ResultName5.Text = "Гектолитр:"
				ResultName6.Text = "Декалитр:"
				ResultName7.Text = "Литр:"
				ResultName8.Text = "Децилитр:"
				ResultName9.Text = "Сантилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			If cbConv.SelectedItem = "Кубический сантиметр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический метр:"
				ResultName3.Text = "Кубический дециметр:"
				ResultName4.Text = "Кубический миллиметр:"
				ResultName5.Text = "Гектолитр:"
				ResultName6.Text = "Декалитр:"
				ResultName7.Text = "Литр:"
				ResultName8.Text = "Децилитр:"
				ResultName9.Text = "Сантилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			If cbConv.SelectedItem = "Кубический миллиметр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический метр:"
				ResultName3.Text = "Кубический дециметр:"
				ResultName4.Text = "Кубический сантиметр:"
				ResultName5.Text = "Гектолитр:"
				ResultName6.Text = "Декалитр:"
				ResultName7.Text = "Литр:"
				ResultName8.Text = "Децилитр:"
				ResultName9.Text = "Сантилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			' The hectolitre is sixth, so the five cubic units fill ResultName1 to ResultName5 and
			' the decalitre moves up to ResultName6.
			If cbConv.SelectedItem = "Гектолитр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический метр:"
				ResultName3.Text = "Кубический дециметр:"
				ResultName4.Text = "Кубический сантиметр:"
				ResultName5.Text = "Кубический миллиметр:"
				ResultName6.Text = "Декалитр:"
				ResultName7.Text = "Литр:"
				ResultName8.Text = "Децилитр:"
				ResultName9.Text = "Сантилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			If cbConv.SelectedItem = "Декалитр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический метр:"
				ResultName3.Text = "Кубический дециметр:"
				ResultName4.Text = "Кубический сантиметр:"
				ResultName5.Text = "Кубический миллиметр:"
				ResultName6.Text = "Гектолитр:"
				ResultName7.Text = "Литр:"
				ResultName8.Text = "Децилитр:"
				ResultName9.Text = "Сантилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			If cbConv.SelectedItem = "Литр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический метр:"
				ResultName3.Text = "Кубический дециметр:"
				ResultName4.Text = "Кубический сантиметр:"
				ResultName5.Text = "Кубический миллиметр:"
				ResultName6.Text = "Гектолитр:"
				ResultName7.Text = "Декалитр:"
				ResultName8.Text = "Децилитр:"
				ResultName9.Text = "Сантилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			If cbConv.SelectedItem = "Децилитр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический метр:"
				ResultName3.Text = "Кубический дециметр:"
				ResultName4.Text = "Кубический сантиметр:"
				ResultName5.Text = "Кубический миллиметр:"
				ResultName6.Text = "Гектолитр:"
				ResultName7.Text = "Декалитр:"
				ResultName8.Text = "Литр:"
				ResultName9.Text = "Сантилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			If cbConv.SelectedItem = "Сантилитр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический метр:"
				ResultName3.Text = "Кубический дециметр:"
				ResultName4.Text = "Кубический сантиметр:"
				ResultName5.Text = "Кубический миллиметр:"
				ResultName6.Text = "Гектолитр:"
				ResultName7.Text = "Декалитр:"
				ResultName8.Text = "Литр:"
				ResultName9.Text = "Децилитр:"
				ResultName10.Text = "Миллилитр:"
			End If
			' The millilitre is last, so ResultName10 holds the centilitre.
			If cbConv.SelectedItem = "Миллилитр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Кубический километр:"
				ResultName2.Text = "Кубический метр:"
				ResultName3.Text = "Кубический дециметр:"
				ResultName4.Text = "Кубический сантиметр:"
				ResultName5.Text = "Кубический миллиметр:"
				ResultName6.Text = "Гектолитр:"
				ResultName7.Text = "Декалитр:"
				ResultName8.Text = "Литр:"
				ResultName9.Text = "Децилитр:"
				ResultName10.Text = "Сантилитр:"
			End If
		End If

		' Pressure has eleven units, with the bar first and the pound-force per square inch last.
		' All ten captions are filled and the minimum is 0, so only absolute, non-negative
		' pressures can be entered.
		If ListBox1.SelectedItem = "Давление" Then
			' The bar is first, so the captions begin with the pascal.
			If cbConv.SelectedItem = "Бар" Then
				Value1.Minimum = 0
				ResultName1.Text = "Паскаль:"
				ResultName2.Text = "Килопаскаль:"
				ResultName3.Text = "Мегапаскаль:"
				ResultName4.Text = "Килограмм силы/кв. см:"
				ResultName5.Text = "Килограмм силы/кв. м:"
				ResultName6.Text = "Физическая атмосфера:"
				ResultName7.Text = "Техническая атмосфера:"
				ResultName8.Text = "Миллиметр рт. столба:"
				ResultName9.Text = "Метр водяного столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			' The pascal is second, so the bar takes ResultName1 and the kilopascal stays in
			' ResultName2.
			If cbConv.SelectedItem = "Паскаль" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Килопаскаль:"
				ResultName3.Text = "Мегапаскаль:"
				ResultName4.Text = "Килограмм силы/кв. см:"
				ResultName5.Text = "Килограмм силы/кв. м:"
				ResultName6.Text = "Физическая атмосфера:"
				ResultName7.Text = "Техническая атмосфера:"
				ResultName8.Text = "Миллиметр рт. столба:"
				ResultName9.Text = "Метр водяного столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			If cbConv.SelectedItem = "Килопаскаль" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Паскаль:"
				ResultName3.Text = "Мегапаскаль:"
				ResultName4.Text = "Килограмм силы/кв. см:"
				ResultName5.Text = "Килограмм силы/кв. м:"
				ResultName6.Text = "Физическая атмосфера:"
				ResultName7.Text = "Техническая атмосфера:"
				ResultName8.Text = "Миллиметр рт. столба:"
				ResultName9.Text = "Метр водяного столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			If cbConv.SelectedItem = "Мегапаскаль" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Паскаль:"
				ResultName3.Text = "Килопаскаль:"
				ResultName4.Text = "Килограмм силы/кв. см:"
				ResultName5.Text = "Килограмм силы/кв. м:"
				ResultName6.Text = "Физическая атмосфера:"
				ResultName7.Text = "Техническая атмосфера:"
				ResultName8.Text = "Миллиметр рт. столба:"
				ResultName9.Text = "Метр водяного столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			If cbConv.SelectedItem = "Килограмм силы/кв. см" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Паскаль:"
				ResultName3.Text = "Килопаскаль:"
				ResultName4.Text = "Мегапаскаль:"
				ResultName5.Text = "Килограмм силы/кв. м:"
				ResultName6.Text = "Физическая атмосфера:"
				ResultName7.Text = "Техническая атмосфера:"
				ResultName8.Text = "Миллиметр рт. столба:"
				ResultName9.Text = "Метр водяного столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			If cbConv.SelectedItem = "Килограмм силы/кв. м" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Паскаль:"
				ResultName3.Text = "Килопаскаль:"
				ResultName4.Text = "Мегапаскаль:"
				ResultName5.Text = "Килограмм силы/кв. см:"
				ResultName6.Text = "Физическая атмосфера:"
				ResultName7.Text = "Техническая атмосфера:"
				ResultName8.Text = "Миллиметр рт. столба:"
				ResultName9.Text = "Метр водяного столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			' The physical atmosphere is seventh, so ResultName6 holds the kilogram-force per
			' square metre and the technical atmosphere moves up to ResultName7.
			If cbConv.SelectedItem = "Физическая атмосфера" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Паскаль:"
				ResultName3.Text = "Килопаскаль:"
				ResultName4.Text = "Мегапаскаль:"
				ResultName5.Text = "Килограмм силы/кв. см:"
				ResultName6.Text = "Килограмм силы/кв. м:"
				ResultName7.Text = "Техническая атмосфера:"
				ResultName8.Text = "Миллиметр рт. столба:"
				ResultName9.Text = "Метр водяного столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			If cbConv.SelectedItem = "Техническая атмосфера" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Паскаль:"
				ResultName3.Text = "Килопаскаль:"
				ResultName4.Text = "Мегапаскаль:"
				ResultName5.Text = "Килограмм силы/кв. см:"
				ResultName6.Text = "Килограмм силы/кв. м:"
				ResultName7.Text = "Физическая атмосфера:"
				ResultName8.Text = "Миллиметр рт. столба:"
				ResultName9.Text = "Метр водяного столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			If cbConv.SelectedItem = "Миллиметр рт. столба" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Паскаль:"
				ResultName3.Text = "Килопаскаль:"
				ResultName4.Text = "Мегапаскаль:"
				ResultName5.Text = "Килограмм силы/кв. см:"
				ResultName6.Text = "Килограмм силы/кв. м:"
				ResultName7.Text = "Физическая атмосфера:"
				ResultName8.Text = "Техническая атмосфера:"
				ResultName9.Text = "Метр водяного столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			If cbConv.SelectedItem = "Метр водяного столба" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Паскаль:"
				ResultName3.Text = "Килопаскаль:"
				ResultName4.Text = "Мегапаскаль:"
				ResultName5.Text = "Килограмм силы/кв. см:"
				ResultName6.Text = "Килограмм силы/кв. м:"
				ResultName7.Text = "Физическая атмосфера:"
				ResultName8.Text = "Техническая атмосфера:"
				ResultName9.Text = "Миллиметр рт. столба:"
				ResultName10.Text = "Фунт-сила/кв. дюйм:"
			End If
			' The pound-force per square inch is last, so ResultName10 holds the metre of water
			' column.
			If cbConv.SelectedItem = "Фунт-сила/кв. дюйм" Then
				Value1.Minimum = 0
				ResultName1.Text = "Бар:"
				ResultName2.Text = "Паскаль:"
				ResultName3.Text = "Килопаскаль:"
				ResultName4.Text = "Мегапаскаль:"
				ResultName5.Text = "Килограмм силы/кв. см:"
				ResultName6.Text = "Килограмм силы/кв. м:"
				ResultName7.Text = "Физическая атмосфера:"
				ResultName8.Text = "Техническая атмосфера:"
				ResultName9.Text = "Миллиметр рт. столба:"
				ResultName10.Text = "Метр водяного столба:"
			End If
		End If

		' Power has eleven units. The watt multiples come first, then the two horsepower units,
		' kilogram-force metre per second, the erg and joule rates, and two kilocalorie rates. All
		' ten captions are filled and the minimum is 0.
		If ListBox1.SelectedItem = "Мощность" Then
			If cbConv.SelectedItem = "Ватт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Киловатт:"
				ResultName2.Text = "Мегаватт:"
				ResultName3.Text = "Лошадиная сила (метр.):"
				ResultName4.Text = "Лошадиная сила (англ.):"
				ResultName5.Text = "Килограмм-сила-м/с:"
				ResultName6.Text = "Эрг в секунду:"
				ResultName7.Text = "Джоуль в секунду:"
				ResultName8.Text = "Джоуль в час:"
				ResultName9.Text = "Килокалорий в секунду:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			If cbConv.SelectedItem = "Киловатт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Мегаватт:"
				ResultName3.Text = "Лошадиная сила (метр.):"
				ResultName4.Text = "Лошадиная сила (англ.):"
				ResultName5.Text = "Килограмм-сила-м/с:"
				ResultName6.Text = "Эрг в секунду:"
				ResultName7.Text = "Джоуль в секунду:"
				ResultName8.Text = "Джоуль в час:"
				ResultName9.Text = "Килокалорий в секунду:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			If cbConv.SelectedItem = "Мегаватт" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Киловатт:"
				ResultName3.Text = "Лошадиная сила (метр.):"
				ResultName4.Text = "Лошадиная сила (англ.):"
				ResultName5.Text = "Килограмм-сила-м/с:"
				ResultName6.Text = "Эрг в секунду:"
				ResultName7.Text = "Джоуль в секунду:"
				ResultName8.Text = "Джоуль в час:"
				ResultName9.Text = "Килокалорий в секунду:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			' Metric horsepower is fourth, so the watt, kilowatt and megawatt fill ResultName1 to
			' ResultName3 and English horsepower moves into ResultName4.
			If cbConv.SelectedItem = "Лошадиная сила (метр.)" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Киловатт:"
				ResultName3.Text = "Мегаватт:"
				ResultName4.Text = "Лошадиная сила (англ.):"
				ResultName5.Text = "Килограмм-сила-м/с:"
				ResultName6.Text = "Эрг в секунду:"
				ResultName7.Text = "Джоуль в секунду:"
				ResultName8.Text = "Джоуль в час:"
				ResultName9.Text = "Килокалорий в секунду:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			If cbConv.SelectedItem = "Лошадиная сила (англ.)" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Киловатт:"
				ResultName3.Text = "Мегаватт:"
				ResultName4.Text = "Лошадиная сила (метр.):"
				ResultName5.Text = "Килограмм-сила-м/с:"
				ResultName6.Text = "Эрг в секунду:"
				ResultName7.Text = "Джоуль в секунду:"
				ResultName8.Text = "Джоуль в час:"
				ResultName9.Text = "Килокалорий в секунду:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			If cbConv.SelectedItem = "Килограмм-сила-м/с" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Киловатт:"
				ResultName3.Text = "Мегаватт:"
				ResultName4.Text = "Лошадиная сила (метр.):"
				ResultName5.Text = "Лошадиная сила (англ.):"
				ResultName6.Text = "Эрг в секунду:"
				ResultName7.Text = "Джоуль в секунду:"
				ResultName8.Text = "Джоуль в час:"
				ResultName9.Text = "Килокалорий в секунду:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			If cbConv.SelectedItem = "Эрг в секунду" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Киловатт:"
				ResultName3.Text = "Мегаватт:"
				ResultName4.Text = "Лошадиная сила (метр.):"
				ResultName5.Text = "Лошадиная сила (англ.):"
				ResultName6.Text = "Килограмм-сила-м/с:"
				ResultName7.Text = "Джоуль в секунду:"
				ResultName8.Text = "Джоуль в час:"
				ResultName9.Text = "Килокалорий в секунду:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			' The joule per second is eighth, so ResultName7 holds the erg per second and the
			' joule per hour moves up to ResultName8.
			If cbConv.SelectedItem = "Джоуль в секунду" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Киловатт:"
				ResultName3.Text = "Мегаватт:"
				ResultName4.Text = "Лошадиная сила (метр.):"
				ResultName5.Text = "Лошадиная сила (англ.):"
				ResultName6.Text = "Килограмм-сила-м/с:"
				ResultName7.Text = "Эрг в секунду:"
				ResultName8.Text = "Джоуль в час:"
				ResultName9.Text = "Килокалорий в секунду:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			If cbConv.SelectedItem = "Джоуль в час" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Киловатт:"
				ResultName3.Text = "Мегаватт:"
				ResultName4.Text = "Лошадиная сила (метр.):"
				ResultName5.Text = "Лошадиная сила (англ.):"
				ResultName6.Text = "Килограмм-сила-м/с:"
				ResultName7.Text = "Эрг в секунду:"
				ResultName8.Text = "Джоуль в секунду:"
				ResultName9.Text = "Килокалорий в секунду:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			If cbConv.SelectedItem = "Килокалорий в секунду" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Киловатт:"
				ResultName3.Text = "Мегаватт:"
				ResultName4.Text = "Лошадиная сила (метр.):"
				ResultName5.Text = "Лошадиная сила (англ.):"
				ResultName6.Text = "Килограмм-сила-м/с:"
				ResultName7.Text = "Эрг в секунду:"
				ResultName8.Text = "Джоуль в секунду:"
				ResultName9.Text = "Джоуль в час:"
				ResultName10.Text = "Килокалорий в час:"
			End If
			' The kilocalorie per hour is last, so ResultName10 holds the kilocalorie per second.
			If cbConv.SelectedItem = "Килокалорий в час" Then
				Value1.Minimum = 0
				ResultName1.Text = "Ватт:"
				ResultName2.Text = "Киловатт:"
				ResultName3.Text = "Мегаватт:"
				ResultName4.Text = "Лошадиная сила (метр.):"
				ResultName5.Text = "Лошадиная сила (англ.):"
				ResultName6.Text = "Килограмм-сила-м/с:"
				ResultName7.Text = "Эрг в секунду:"
				ResultName8.Text = "Джоуль в секунду:"
				ResultName9.Text = "Джоуль в час:"
				ResultName10.Text = "Килокалорий в секунду:"
			End If
		End If

		' Density has eleven units, grouped by volume (cubic metre, litre, cubic centimetre,
		' millilitre) and then by mass within each group. All ten captions are filled and the
		' minimum is 0.
		If ListBox1.SelectedItem = "Плотность" Then
			' The kilogram per cubic metre is first, so the captions begin with the gram per cubic
			' metre.
			If cbConv.SelectedItem = "Килограмм на кубометр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Грамм на кубометр:"
				ResultName2.Text = "Миллиграмм на кубометр:"
				ResultName3.Text = "Килограмм на литр:"
				ResultName4.Text = "Грамм на литр:"
				ResultName5.Text = "Миллиграмм на литр:"
				ResultName6.Text = "Килограмм на куб. см:"
				ResultName7.Text = "Грамм на куб. см:"
				ResultName8.Text = "Миллиграмм на куб. см:"
				ResultName9.Text = "Грамм на миллилитр:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			If cbConv.SelectedItem = "Грамм на кубометр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Миллиграмм на кубометр:"
				ResultName3.Text = "Килограмм на литр:"
				ResultName4.Text = "Грамм на литр:"
				ResultName5.Text = "Миллиграмм на литр:"
				ResultName6.Text = "Килограмм на куб. см:"
				ResultName7.Text = "Грамм на куб. см:"
				ResultName8.Text = "Миллиграмм на куб. см:"
				ResultName9.Text = "Грамм на миллилитр:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			If cbConv.SelectedItem = "Миллиграмм на кубометр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Грамм на кубометр:"
				ResultName3.Text = "Килограмм на литр:"
				ResultName4.Text = "Грамм на литр:"
				ResultName5.Text = "Миллиграмм на литр:"
				ResultName6.Text = "Килограмм на куб. см:"
				ResultName7.Text = "Грамм на куб. см:"
				ResultName8.Text = "Миллиграмм на куб. см:"
				ResultName9.Text = "Грамм на миллилитр:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			If cbConv.SelectedItem = "Килограмм на литр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Грамм на кубометр:"
				ResultName3.Text = "Миллиграмм на кубометр:"
				ResultName4.Text = "Грамм на литр:"
				ResultName5.Text = "Миллиграмм на литр:"
				ResultName6.Text = "Килограмм на куб. см:"
				ResultName7.Text = "Грамм на куб. см:"
				ResultName8.Text = "Миллиграмм на куб. см:"
				ResultName9.Text = "Грамм на миллилитр:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			If cbConv.SelectedItem = "Грамм на литр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Грамм на кубометр:"
				ResultName3.Text = "Миллиграмм на кубометр:"
				ResultName4.Text = "Килограмм на литр:"
				ResultName5.Text = "Миллиграмм на литр:"
				ResultName6.Text = "Килограмм на куб. см:"
				ResultName7.Text = "Грамм на куб. см:"
				ResultName8.Text = "Миллиграмм на куб. см:"
				ResultName9.Text = "Грамм на миллилитр:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			If cbConv.SelectedItem = "Миллиграмм на литр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Грамм на кубометр:"
				ResultName3.Text = "Миллиграмм на кубометр:"
				ResultName4.Text = "Килограмм на литр:"
				ResultName5.Text = "Грамм на литр:"
				ResultName6.Text = "Килограмм на куб. см:"
				ResultName7.Text = "Грамм на куб. см:"
				ResultName8.Text = "Миллиграмм на куб. см:"
				ResultName9.Text = "Грамм на миллилитр:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			' The kilogram per cubic centimetre is seventh, so the six per-cubic-metre and
			' per-litre units fill ResultName1 to ResultName6 and the gram per cubic centimetre
			' moves into ResultName7.
			If cbConv.SelectedItem = "Килограмм на куб. см" Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Грамм на кубометр:"
				ResultName3.Text = "Миллиграмм на кубометр:"
				ResultName4.Text = "Килограмм на литр:"
				ResultName5.Text = "Грамм на литр:"
				ResultName6.Text = "Миллиграмм на литр:"
				ResultName7.Text = "Грамм на куб. см:"
				ResultName8.Text = "Миллиграмм на куб. см:"
				ResultName9.Text = "Грамм на миллилитр:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			If cbConv.SelectedItem = "Грамм на куб. см" Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Грамм на кубометр:"
				ResultName3.Text = "Миллиграмм на кубометр:"
				ResultName4.Text = "Килограмм на литр:"
				ResultName5.Text = "Грамм на литр:"
				ResultName6.Text = "Миллиграмм на литр:"
				ResultName7.Text = "Килограмм на куб. см:"
				ResultName8.Text = "Миллиграмм на куб. см:"
				ResultName9.Text = "Грамм на миллилитр:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			If cbConv.SelectedItem = "Миллиграмм на куб. см" Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Грамм на кубометр:"
				ResultName3.Text = "Миллиграмм на кубометр:"
				ResultName4.Text = "Килограмм на литр:"
				ResultName5.Text = "Грамм на литр:"
				ResultName6.Text = "Миллиграмм на литр:"
				ResultName7.Text = "Килограмм на куб. см:"
				ResultName8.Text = "Грамм на куб. см:"
				ResultName9.Text = "Грамм на миллилитр:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			If cbConv.SelectedItem = "Грамм на миллилитр" Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Грамм на кубометр:"
				ResultName3.Text = "Миллиграмм на кубометр:"
				ResultName4.Text = "Килограмм на литр:"
				ResultName5.Text = "Грамм на литр:"
				ResultName6.Text = "Миллиграмм на литр:"
				ResultName7.Text = "Килограмм на куб. см:"
				ResultName8.Text = "Грамм на куб. см:"
				ResultName9.Text = "Миллиграмм на куб. см:"
				ResultName10.Text = "Миллиграмм на мл.:"
			End If
			' The milligram per millilitre is last, so ResultName10 holds the gram per millilitre.
			If cbConv.SelectedItem = "Миллиграмм на мл." Then
				Value1.Minimum = 0
				ResultName1.Text = "Килограмм на кубометр:"
				ResultName2.Text = "Грамм на кубометр:"
				ResultName3.Text = "Миллиграмм на кубометр:"
				ResultName4.Text = "Килограмм на литр:"
				ResultName5.Text = "Грамм на литр:"
				ResultName6.Text = "Миллиграмм на литр:"
				ResultName7.Text = "Килограмм на куб. см:"
				ResultName8.Text = "Грамм на куб. см:"
				ResultName9.Text = "Миллиграмм на куб. см:"
				ResultName10.Text = "Грамм на миллилитр:"
			End If
		End If

		' Acceleration has seven units: kilometre, metre, millimetre, mile, foot and inch per
		' second squared, and the gal. That gives six targets, so each block writes ResultName1 to
		' ResultName6 only, and the four captions left over are cleared here for every unit.
		If ListBox1.SelectedItem = "Ускорение" Then
			' These clears run before any unit is matched, so even an acceleration entry that
			' matches no literal below leaves ResultName7 to ResultName10 blank. ResultName1 to
			' ResultName6 would still show the previous category's captions in that case.
			ResultName7.Text = ""
			ResultName8.Text = ""
			ResultName9.Text = ""
			ResultName10.Text = ""
			' The kilometre per second squared is first, so the captions run from the metre per
			' second squared to the gal.
			If cbConv.SelectedItem = "Километр/сек. в кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Метр/сек. в кв.:"
				ResultName2.Text = "Миллиметр/сек. в кв.:"
				ResultName3.Text = "Миля/сек. в кв.:"
				ResultName4.Text = "Фут/сек. в кв.:"
				ResultName5.Text = "Дюйм/сек. в кв.:"
				ResultName6.Text = "Гал:"
			End If
			If cbConv.SelectedItem = "Метр/сек. в кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр/сек. в кв.:"
				ResultName2.Text = "Миллиметр/сек. в кв.:"
				ResultName3.Text = "Миля/сек. в кв.:"
				ResultName4.Text = "Фут/сек. в кв.:"
				ResultName5.Text = "Дюйм/сек. в кв.:"
				ResultName6.Text = "Гал:"
			End If
			If cbConv.SelectedItem = "Миллиметр/сек. в кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр/сек. в кв.:"
				' This caption and those in the later blocks end "в кв:" without the final period
				' used elsewhere. It is display text only and is never compared.
				ResultName2.Text = "Метр/сек. в кв:"
				ResultName3.Text = "Миля/сек. в кв.:"
				ResultName4.Text = "Фут/сек. в кв.:"
				ResultName5.Text = "Дюйм/сек. в кв.:"
				ResultName6.Text = "Гал:"
			End If
			' The mile per second squared is fourth, so the kilometre, metre and millimetre rates
			' fill ResultName1 to ResultName3 and the foot rate moves up to ResultName4.
			If cbConv.SelectedItem = "Миля/сек. в кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр/сек. в кв.:"
				ResultName2.Text = "Метр/сек. в кв:"
				ResultName3.Text = "Миллиметр/сек. в кв.:"
				ResultName4.Text = "Фут/сек. в кв.:"
				ResultName5.Text = "Дюйм/сек. в кв.:"
				ResultName6.Text = "Гал:"
			End If
			If cbConv.SelectedItem = "Фут/сек. в кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр/сек. в кв.:"
				ResultName2.Text = "Метр/сек. в кв:"
				ResultName3.Text = "Миллиметр/сек. в кв.:"
				ResultName4.Text = "Миля/сек. в кв.:"
				ResultName5.Text = "Дюйм/сек. в кв.:"
				ResultName6.Text = "Гал:"
			End If
			If cbConv.SelectedItem = "Дюйм/сек. в кв." Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр/сек. в кв.:"
				ResultName2.Text = "Метр/сек. в кв:"
				ResultName3.Text = "Миллиметр/сек. в кв.:"
				ResultName4.Text = "Миля/сек. в кв.:"
				ResultName5.Text = "Фут/сек. в кв.:"
				ResultName6.Text = "Гал:"
			End If
			' The gal is last, so ResultName6 holds the inch per second squared, the last of the
			' six targets acceleration uses.
			If cbConv.SelectedItem = "Гал" Then
				Value1.Minimum = 0
				ResultName1.Text = "Километр/сек. в кв.:"
				ResultName2.Text = "Метр/сек. в кв:"
				ResultName3.Text = "Миллиметр/сек. в кв.:"
				ResultName4.Text = "Миля/сек. в кв.:"
				ResultName5.Text = "Фут/сек. в кв.:"
				ResultName6.Text = "Дюйм/сек. в кв.:"
			End If
		End If
	End Sub
End Class
