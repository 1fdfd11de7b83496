Imports System.Net
Imports System.Reflection

''' <summary>What the tests of the stand-ins' jobs share (stubs/env has started the server stand-in).</summary>
Module StandIns
    Public Const BrowserLog = "/tmp/calcexcess-browser.log"
    Public Const InstallerLog = "/tmp/calcexcess-installer.log"

    ''' <summary>Runs the action as if the server stand-in were stopped: every request goes to a closed port.</summary>
    Sub WithoutServer(action As Action)
        Dim proxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
        Try
            action()
        Finally
            WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    ''' <summary>Lets the window handle its events until done() holds, 15 seconds at most.</summary>
    Sub WaitFor(done As Func(Of Boolean))
        Dim until = Now.AddSeconds(15)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Raises a link's LinkClicked, or another control's Click, as a mouse click does.</summary>
    Sub ClickOn(c As Control)
        If TypeOf c Is LinkLabel Then
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New LinkLabelLinkClickedEventArgs(Nothing)})
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>
    ''' Types c into box as the keyboard does; True when the box takes it.
    ''' </summary>
    Function Takes(box As TextBox, c As Char) As Boolean
        Dim e As New KeyPressEventArgs(c)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return Not e.Handled
    End Function

    ''' <summary>Types the text at the end of the box, each key as the keyboard does.</summary>
    Sub TypeInto(box As TextBox, text As String)
        box.SelectionStart = box.TextLength
        For Each c In text
            If Takes(box, c) Then box.SelectedText = c
        Next
    End Sub

    ''' <summary>
    ''' Runs act; each window that opens meanwhile is handed to answer (which must close it) and
    ''' its title is returned.
    ''' </summary>
    Function Answering(f As Form, act As Action, answer As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot f AndAlso x.Visible).ToList()
                                   seen.Add(w.Text)
                                   answer(w)
                               Next
                           End Sub
        t.Start()
        act()
        t.Dispose()
        Return seen
    End Function

    ''' <summary>The address the browser stand-in was asked to open by the action.</summary>
    Function Opened(action As Action) As String
        Return Logged(BrowserLog, action)
    End Function

    ''' <summary>What a stand-in wrote to its log while the action ran.</summary>
    Function Logged(log As String, action As Action) As String
        IO.File.Delete(log)
        action()
        WaitFor(Function() IO.File.Exists(log) AndAlso New IO.FileInfo(log).Length > 0)
        Return IO.File.ReadAllText(log).Trim()
    End Function
End Module

Public Class StandInsTests
    <Fact>
    Public Sub RatesOfADateAreThatDatesTableAndOfAnUnknownDateTheLatestEarlierOne()
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        Application.DoEvents()
        Dim finance As New CalcExcess.ClassFinance
        f.dtpValuteDate.Value = #2/2/2016#
        finance.GetCurValute()
        Assert.Equal(77.9023, finance.vUSD)
        Assert.Equal(0.64411, finance.vJPY)
        f.dtpValuteDate.Value = #2/29/2016 3:15:00 PM#
        finance.GetCurValute()
        Assert.Equal(77.9023, finance.vUSD)
        f.dtpValuteDate.Value = #3/1/2016#
        finance.GetCurValute()
        Assert.Equal(75.9406, finance.vUSD)
        f.Close()
    End Sub

    <Fact>
    Public Sub CheckUpdateShowsTheServersVersionInformationAndDate()
        Dim c As New CalcExcess.CheckUpdate
        c.Show()
        Application.DoEvents()
        Assert.Equal("1.9.0", c.lblCurVersion.Text)
        Assert.Equal("от 15.03.2016", c.lblDate.Text)
        Assert.StartsWith("Добавлены курсы валют на любую дату" + vbNewLine + "-  Исправлены ошибки", c.txtInfoUpdate.Text)
        Assert.Equal("Установить обновление - 1.9.0", c.cmdDownload.Text)
        Assert.EndsWith("CalcExcess-upd.exe", Logged(InstallerLog, AddressOf c.cmdDownload.PerformClick))
        Assert.StartsWith("Сейчас CalcExcess пытается загрузить обновление", c.txtInfoUpdate.Text)
        c.Close()
    End Sub

    <Fact>
    Public Sub WithoutTheServerCheckUpdateSaysItCannotConnect()
        WithoutServer(Sub()
                          Dim c As New CalcExcess.CheckUpdate
                          c.Show()
                          Application.DoEvents()
                          Assert.StartsWith("Извините, но CalcExcess не может проверить наличие обновлений", c.txtInfoUpdate.Text)
                          Assert.Equal("Технические проблемы. Попробуйте позже. ", c.Label5.Text)
                          c.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub HelpMenuOpensTheHelpPageInTheBrowser()
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        Application.DoEvents()
        Assert.Equal("http://calc-author.example/calcexcess/help.html", Opened(AddressOf f.HelpInetToolStripMenuItem.PerformClick))
        f.Close()
    End Sub
End Class
