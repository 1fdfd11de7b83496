Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Dim cConverter As New ClassConverter

    Private Function ConvResults() As TextBox()
        Return {Result1, Result2, Result3, Result4, Result5, Result6, Result7, Result8, Result9, Result10}
    End Function

    ''' <summary>
    ''' Fills cbConv with the quantity's units, the names cbConv_SelectedIndexChanged compares, and
    ''' selects the first. They are frmM's units as far as this window has result boxes; mass and area
    ''' are named here in this window's own words.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        cbConv.Items.Clear()
        If ListBox1.SelectedItem = "Масса" Then
            cbConv.Items.AddRange({"Миллиграмм", "Грамм", "Килограмм", "Центнер", "Тонна", "Пуд", "Унция (oz)", "Английский фунт",
                                   "Русский фунт", "Карат"})
        ElseIf ListBox1.SelectedItem = "Площадь" Then
            cbConv.Items.AddRange({"Миллиметр кв.", "Сантиметр кв.", "Дециметр кв.", "Метр кв.", "Километр кв.", "Гектар", "Декар",
                                   "Ар (сотка)", "Барн", "Акр", "Квадратная миля"})
        Else : cbConv.Items.AddRange(cConverter.UnitNames(ListBox1.SelectedItem).Take(ConvResults().Length + 1).ToArray())
        End If
        cbConv.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Converts Value1 from cbConv's unit into the other units, in the order of the captions,
    ''' rounded as the converter's option in frmOptions says.
    ''' </summary>
    Private Sub cmdResultConv_Click(sender As Object, e As EventArgs) Handles cmdResultConv.Click
        Dim r() As Double = cConverter.ConvertAll(ListBox1.SelectedItem, cbConv.SelectedIndex, cbConv.Items.Count, Value1.Value,
                                                  frmOptions.NumericUpDown4.Value)
        For i = 0 To r.Length - 1
            ConvResults()(i).Text = r(i)
        Next
    End Sub

    Private Sub cmdEraseConv_Click(sender As Object, e As EventArgs) Handles cmdEraseConv.Click
        For Each box In ConvResults()
            box.Text = ""
        Next
    End Sub

    Private Sub Result1_TextChanged(sender As Object, e As EventArgs) Handles Result1.TextChanged, Result2.TextChanged,
        Result3.TextChanged, Result4.TextChanged, Result5.TextChanged, Result6.TextChanged, Result7.TextChanged,
        Result8.TextChanged, Result9.TextChanged, Result10.TextChanged
        ' Math.Round's text may hold the culture's comma; Val and the captions' style want a point.
        sender.Text = sender.Text.Replace(",", ".")
    End Sub
End Class
