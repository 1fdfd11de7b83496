' Handles the Tools menu's delete and tab-switch commands, plus two timers that copy the current
' selection into shared fields and text boxes. Each menu click selects a CalcTabs page and stores
' its index in SaveIn, which TextBox1 shows, and makes the constants menu visible only for the
' calculator page (index 2). TimerProcess repeats that mapping on every tick, so pages changed by
' other means are recorded too. TimerProcessGeo copies ListBox2's selection (0 to 9) into SaveGeo
' and TextBox2, and shows lblMess while any of five result labels reads "NaN".
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears only the page that has keyboard focus. Calculator state (v1, op) is reset here, while
    ''' the converter and geometry pages reuse their erase buttons' handlers through PerformClick.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        If tabCalculator.ContainsFocus = True Then
            txtResult.Text = ""
            v1 = 0
            op = Nothing
            lblStatusBar.Text = "Нажмите F1 для просмотра справки в Интернете"
        End If

        If tabConverter.ContainsFocus = True Then
            cmdEraseConv.PerformClick()
        End If

        If tabGeometry.ContainsFocus = True Then
            cmdEraseGeo.PerformClick()
        End If
    End Sub

    Private Sub ConverterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConverterToolStripMenuItem.Click
        CalcTabs.SelectedIndex = 0
        SaveIn = 0
        ' Assigning the integer to Text relies on implicit conversion, so index 0 is shown as "0".
        TextBox1.Text = SaveIn
        ConstantsToolStripMenuItem.Visible = False
    End Sub

    Private Sub GeometryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GeometryToolStripMenuItem.Click
        CalcTabs.SelectedIndex = 1
        SaveIn = 1
        TextBox1.Text = SaveIn
        ConstantsToolStripMenuItem.Visible = False
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        CalcTabs.SelectedIndex = 2
        SaveIn = 2
        TextBox1.Text = SaveIn
        ConstantsToolStripMenuItem.Visible = True
    End Sub

    Private Sub TimerProcess_Tick(sender As Object, e As EventArgs) Handles TimerProcess.Tick
        ' An index outside 0 to 2, such as -1 when no page is selected, matches no branch and
        ' leaves SaveIn and the menu visibility unchanged.
        If CalcTabs.SelectedIndex = 0 Then
            SaveIn = 0
            TextBox1.Text = SaveIn
            ConstantsToolStripMenuItem.Visible = False
        End If
        If CalcTabs.SelectedIndex = 1 Then
            SaveIn = 1
            TextBox1.Text = SaveIn
            ConstantsToolStripMenuItem.Visible = False
        End If
        If CalcTabs.SelectedIndex = 2 Then
            SaveIn = 2
            TextBox1.Text = SaveIn
            ConstantsToolStripMenuItem.Visible = True
        End If
    End Sub

    Private Sub TimerProcessGeo_Tick(sender As Object, e As EventArgs) Handles TimerProcessGeo.Tick
        ' When nothing is selected (-1) or the index is above 9, no branch matches, so SaveGeo
        ' keeps its previous value.
        If ListBox2.SelectedIndex = 0 Then
            SaveGeo = 0
            TextBox2.Text = SaveGeo
        End If
        If ListBox2.SelectedIndex = 1 Then
            SaveGeo = 1
            TextBox2.Text = SaveGeo
        End If
        If ListBox2.SelectedIndex = 2 Then
            SaveGeo = 2
            TextBox2.Text = SaveGeo
        End If
        If ListBox2.SelectedIndex = 3 Then
            SaveGeo = 3
            TextBox2.Text = SaveGeo
        End If
        If ListBox2.SelectedIndex = 4 Then
            SaveGeo = 4
            TextBox2.Text = SaveGeo
        End If
        If ListBox2.SelectedIndex = 5 Then
            SaveGeo = 5
            TextBox2.Text = SaveGeo
        End If
        If ListBox2.SelectedIndex = 6 Then
            SaveGeo = 6
            TextBox2.Text = SaveGeo
        End If
        If ListBox2.SelectedIndex = 7 Then
            SaveGeo = 7
            TextBox2.Text = SaveGeo
        End If
        If ListBox2.SelectedIndex = 8 Then
            SaveGeo = 8
            TextBox2.Text = SaveGeo
        End If
        If ListBox2.SelectedIndex = 9 Then
            SaveGeo = 9
            TextBox2.Text = SaveGeo
        End If

        ' The comparison is exact and case-sensitive. Or evaluates all five tests, and one match
        ' is enough to show the message.
        If Result12.Text = "NaN" Or Result22.Text = "NaN" Or Result32.Text = "NaN" Or Result42.Text = "NaN" Or Result52.Text = "NaN" Then
            lblMess.Visible = True
        Else
            lblMess.Visible = False
        End If
    End Sub
End Class
