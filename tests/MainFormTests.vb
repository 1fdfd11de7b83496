Public Class MainFormTests
    Private Shared ReadOnly Data As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "CalcExcess/Data")

    ' The options the program's first start puts in the data folder; MainForm's Load reads them and its closing overwrites them.
    Private Shared Sub DefaultOptions()
        IO.Directory.CreateDirectory(Data)
        IO.File.Copy(IO.Path.GetDirectoryName(GetType(CalcExcess.MainForm).Assembly.Location) & "/Data/options.txt", Data & "/options.txt", True)
    End Sub

    Friend Shared Function Shown() As CalcExcess.MainForm
        DefaultOptions()
        Dim f = CalcExcess.My.MyProject.Forms.MainForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Friend Shared Sub Closed(f As CalcExcess.MainForm)
        f.Close()
        DefaultOptions()
    End Sub

    Private Shared Sub Press(ParamArray keys() As Button)
        For Each k In keys : k.PerformClick() : Next
    End Sub

    <Fact>
    Public Sub CalculatorAddsTwelveAndThirty()
        Dim f = Shown()
        f.CalculatorToolStripMenuItem.PerformClick()
        Press(f.cmd1, f.cmd2, f.cmdPlus, f.cmd3, f.cmd0, f.cmdResult)
        Assert.Equal("42", f.txtResult.Text)
        ' The dot after an operation starts the second operand: 1.5 + .25.
        Press(f.cmd1, f.cmdDot, f.cmd5, f.cmdPlus, f.cmdDot, f.cmd2, f.cmd5, f.cmdResult)
        Assert.Equal("1.75", f.txtResult.Text)
        ' Digits typed after an operation start the second operand too: 12 + 30.
        Press(f.cmd1, f.cmd2, f.cmdPlus)
        TypeInto(f.txtResult, "30")
        Press(f.cmdResult)
        Assert.Equal("42", f.txtResult.Text)
        ' A first operand or a result at the length limit is still replaced by the next number.
        Dim o = CalcExcess.My.MyProject.Forms.frmOptions
        Dim limit = o.NumericUpDown1.Value
        Try
            o.NumericUpDown1.Value = 10
            Press(f.cmd1, f.cmd2, f.cmd3, f.cmd4, f.cmd5, f.cmd6, f.cmd7, f.cmd8, f.cmd9, f.cmd0, f.cmdPlus, f.cmd5, f.cmdResult)
            Assert.Equal("1234567895", f.txtResult.Text)
            Press(f.cmd7)
            Assert.Equal("7", f.txtResult.Text)
        Finally
            o.NumericUpDown1.Value = limit
        End Try
        Closed(f)
    End Sub

    <Fact>
    Public Sub EachOperatorKeyCaptionChoosesItsOperation()
        Dim f = Shown()
        f.CalculatorToolStripMenuItem.PerformClick()
        For Each c In {Tuple.Create(f.cmdMinus, "5"), Tuple.Create(f.cmdUmnozh, "14"), Tuple.Create(f.cmdDelen, "3.5"), Tuple.Create(f.cmdDelen2, "3"), Tuple.Create(f.cmdMod, "1")}
            Press(f.cmd7, c.Item1, f.cmd2, f.cmdResult)
            Assert.Equal(c.Item2, f.txtResult.Text)
        Next
        ' e^x after a result, when "=" has switched the result key off.
        Press(f.Button1, f.cmdResult)
        Assert.Equal("2.718281828459", f.txtResult.Text)
        ' Integer division by zero gives what "/" gives.
        Press(f.cmd7, f.cmdDelen, f.cmd0, f.cmdResult)
        Dim divided = f.txtResult.Text
        Press(f.cmd7, f.cmdDelen2, f.cmd0, f.cmdResult)
        Assert.Equal(divided, f.txtResult.Text)
        ' In degree mode the arctangent of 1 is 45 degrees.
        Dim o = CalcExcess.My.MyProject.Forms.frmOptions
        Try
            o.CheckBox2.Checked = True
            Press(f.cmd1, f.cmdAtn, f.cmdResult)
            Assert.Equal("45", f.txtResult.Text)
        Finally
            o.CheckBox2.Checked = False
        End Try
        f.cmdErase.PerformClick()
        Assert.Equal("", f.txtResult.Text)
        Closed(f)
    End Sub

    <Fact>
    Public Sub BugReportMenuOpensTheBugReportPage()
        Dim f = Shown()
        Assert.Equal("http://calcexcess.example/support/bug-report-ru.html", Opened(AddressOf f.BugReportToolStripMenuItem.PerformClick))
        Closed(f)
    End Sub
End Class
