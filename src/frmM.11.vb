Imports System.Drawing.Drawing2D
Partial Public Class frmM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The picture of each figure and kind, in hundredths of the shorter side of PictureGeo's area: P a filled
    ''' polygon, E a filled ellipse (x y width height), L a dashed line, =x the letter x, drawn only
    ''' where x is one of the known values (the last word of a ClassGeometry.Rows data caption).
    ''' </summary>
    Shared ReadOnly GeoPictures() As String = {
        "Треугольник|Произвольный|P 30 15 10 85 90 85;=a 50 92;=b 66 48;=c 13 48;=β 21 79;=γ 79 79",
        "Треугольник|Прямоугольный|P 80 15 10 85 80 85;L 74 85 74 79 80 79;=a 45 92;=b 86 50;=c 40 44",
        "Треугольник|Равнобедренный|P 50 15 10 85 90 85;=a 50 92;=b 76 48",
        "Треугольник|Равносторонний|P 50 16 10 85 90 85;=a 50 92",
        "Сфера|Шар целиком|E 10 10 80 80;E 10 42 80 16;L 50 50 90 50;=R 70 45",
        "Сфера|Шаровой сегмент|E 10 10 80 80;E 17 24 66 8;L 50 50 90 50;L 50 10 50 28;=R 70 45;=h 55 17",
        "Сфера|Шаровой слой|E 10 10 80 80;E 17 24 66 8;E 12 58 76 8;L 50 28 83 28;L 50 62 88 62;L 30 28 30 62;=r1 66 23;=r2 69 57;=h 25 45",
        "Сфера|Шаровой сектор|E 10 10 80 80;E 17 24 66 8;P 50 50 17 28 83 28;L 50 28 83 28;L 50 10 50 28;=R 28 38;=r 66 23;=h 55 17",
        "Цилиндр|Круговой|P 20 20 80 20 80 80 20 80;E 20 72 60 16;E 20 12 60 16;L 50 20 80 20;=r 65 15;=h 87 50",
        "Конус|Круглый|P 50 10 15 80 85 80;E 15 72 70 16;L 50 10 50 80;L 50 80 85 80;=r 67 84;=l 74 42;=h 45 50",
        "Трапеция|Произвольная|P 10 80 90 80 70 25 30 25;L 30 25 30 80;=a 50 87;=h 25 52;=b 50 18",
        "Окружность|Круг целиком|E 10 10 80 80;L 50 50 90 50;=R 70 45",
        "Параллелепипед|Прямоугольный|P 10 35 70 35 70 90 10 90;P 10 35 30 15 90 15 70 35;P 70 35 90 15 90 70 70 90;=a 40 95;=b 85 83;=c 5 62",
        "Параллелепипед|Куб|P 10 30 65 30 65 85 10 85;P 10 30 30 10 85 10 65 30;P 65 30 85 10 85 65 65 85;=a 37 91",
        "Ромб|Произвольный|P 50 10 80 50 50 90 20 50;L 50 10 50 90;L 20 50 80 50;=a 71 27;=d1 56 70;=d2 35 45"}

    ''' <summary>
    ''' Draws the chosen figure, its outline and the letters of its known values where PictureGeo
    ''' lies, centred; the art is drawn, there are no picture files. lblPicGeo1…3 name the values.
    ''' </summary>
    Private Sub gbPicture_Paint(sender As Object, e As PaintEventArgs) Handles gbPicture.Paint
        Dim c = ClassGeometry.Row(ListBox2.SelectedItem, cbFormalList.SelectedItem, cbFormalList2.SelectedItem)
        If c Is Nothing Then Exit Sub
        Dim known = c(3).Split(";"c).Select(Function(v) "=" & v.Split(" "c).Last()).ToList()
        Dim k = Math.Min(PictureGeo.Width, PictureGeo.Height) / 100.0F
        Dim dash As New Pen(Color.Gray) With {.DashStyle = DashStyle.Dash}
        Dim fill As New SolidBrush(Color.FromArgb(225, 238, 250))
        Dim centre As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        Dim font As New Font(gbPicture.Font.FontFamily, 11, FontStyle.Italic)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        e.Graphics.TranslateTransform(PictureGeo.Left + (PictureGeo.Width - 100 * k) / 2, PictureGeo.Top + (PictureGeo.Height - 100 * k) / 2)
        For Each item In GeoPictures.First(Function(p) p.StartsWith(c(0) & "|" & c(1) & "|")).Split("|"c)(2).Split(";"c)
            Dim w = item.Split(" "c), n = w.Skip(1).Select(Function(x) CSng(x) * k).ToArray()
            Dim pts = Enumerable.Range(0, n.Length \ 2).Select(Function(i) New PointF(n(2 * i), n(2 * i + 1))).ToArray()
            Select Case w(0)
                Case "P"
                    e.Graphics.FillPolygon(fill, pts)
                    e.Graphics.DrawPolygon(Pens.SteelBlue, pts)
                Case "E"
                    e.Graphics.FillEllipse(fill, n(0), n(1), n(2), n(3))
                    e.Graphics.DrawEllipse(Pens.SteelBlue, n(0), n(1), n(2), n(3))
                Case "L"
                    e.Graphics.DrawLines(dash, pts)
                Case Else
                    If known.Contains(w(0)) Then e.Graphics.DrawString(w(0).Substring(1), font, Brushes.Black, pts(0), centre)
            End Select
        Next
    End Sub

    Private Sub Value12_ValueChanged(sender As Object, e As EventArgs) Handles Value12.ValueChanged
        lblStatusBar.Text = "Ввод числа"
    End Sub
End Class
