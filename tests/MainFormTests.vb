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
