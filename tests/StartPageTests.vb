Public Class StartPageTests
    ''' <summary>Shows the window on its start page and lets TimerCheckUpdate read the update server at once.</summary>
    Private Function StartPage() As CalcExcess.frmM
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        f.CalcTabs.SelectedTab = f.tabStart
        ' An interval of 1 ms makes the first tick come almost at once.
        f.TimerCheckUpdate.Interval = 1
        f.TimerCheckUpdate.Enabled = True
        ' The wait ends when the timer turns itself off after its tick, or after WaitFor's
        ' 15-second limit.
        WaitFor(Function() Not f.TimerCheckUpdate.Enabled)
        Return f
    End Function

    <Fact>
    Public Sub StartPageShowsTheInstalledAndTheNewerVersionNewsAndVideo()
        Dim f = StartPage()
        Assert.Equal("Версия 1.8.1", f.lblCurVers.Text)
        Assert.Equal("Доступна новая версия CalcExcess 1.9.0 от 15.03.2016", f.lblNewVerAvailable.Text)
        Assert.True(f.btnDownload.Visible)
        Assert.Equal("Вышла CalcExcess 1.9.0: курсы валют на любую дату", f.llblNews1.Text)
        Assert.Equal("Новые величины в конвертере", f.llblNews3.Text)
        Assert.Equal("Конвертер валют за пять минут", f.llblVideo.Text)
        Assert.Equal(160, f.pbVideo.Image.Width)
        f.Close()
    End Sub

    <Fact>
    Public Sub WithoutTheServerTheStartPageSaysThereIsNoConnection()
        ' StartPage runs inside WithoutServer, so the timer's request to the update server fails
        ' and the offline description is shown.
        WithoutServer(Sub()
                          Dim f = StartPage()
                          Assert.Equal("Отсутствует подключение к Интернету. Загрузка невозможна.", f.txtDescription.Text)
                          Assert.Null(f.pbVideo.Image)
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub StartPageLinksOpenTheirAddressesInTheBrowser()
        Dim f = StartPage()
        Assert.Equal("http://calcexcess.example/news/credit-calculator.html", Opened(Sub() ClickOn(f.llblNews2)))
        Assert.Equal("http://calcexcess.example/video/valute-converter.html", Opened(Sub() ClickOn(f.pbVideo)))
        Assert.Equal("http://calcexcess.example/support/bug-report-ru.html", Opened(Sub() ClickOn(f.llblBugReport)))
        f.Close()
    End Sub

    <Fact>
    Public Sub DownloadFillsTheBarAndStartsTheInstaller()
        Dim f = StartPage()
        ' The bar is checked inside the action, while the download is still running. After Logged
        ' has seen the installer's log it must be hidden again.
        Dim installer = Logged(InstallerLog, Sub()
                                                 ClickOn(f.btnDownload)
                                                 Assert.True(f.pbarDownload.Visible)
                                             End Sub)
        Assert.False(f.pbarDownload.Visible)
        ' The installer is expected under ApplicationData\CalcExcess, joined with "/" separators.
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "/CalcExcess/CalcExcess-upd.exe", installer)
        Assert.StartsWith("Сейчас CalcExcess пытается загрузить обновление", f.txtDescription.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ToolLinksLandOnTheirTools()
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        f.Show()
        Dim conv = {f.sllblConvAll, f.sllblConvTime, f.sllblConvDvizhen, f.sllblConvInform, f.sllblConvMechanica, f.sllblConvRadio,
                    f.sllblConvRazmer, f.sllblConvSpeedV, f.sllblConvChemist, f.sllblConvEnerg, f.sllblConvOther}
        ' The i-th link must select the i-th filter entry; for example, sllblConvTime (i = 1)
        ' gives SelectedIndex 1.
        For i = 0 To conv.Length - 1
            ClickOn(conv(i))
            Assert.Same(f.tabConverter, f.CalcTabs.SelectedTab)
            Assert.Equal(i, f.cbFilterConv.SelectedIndex)
        Next
        Dim geo = {f.sllblGeoTriangle, f.sllblGeoSfera, f.sllblGeoCilindr, f.sllblGeoConus, f.sllblGeoTrapets, f.sllblGeoOkruzh, f.sllblGeoParall, f.sllblGeoRomb}
        For i = 0 To geo.Length - 1
            ClickOn(geo(i))
            Assert.Same(f.tabGeometry, f.CalcTabs.SelectedTab)
            Assert.Equal(i, f.ListBox2.SelectedIndex)
        Next
        ClickOn(f.sllblFinanceCredit)
        Assert.Same(f.tabFinance, f.CalcTabs.SelectedTab)
        ' The credit link lands on item 1 of lbFinance.
        Assert.Equal(1, f.lbFinance.SelectedIndex)
        ClickOn(f.sllblCalcAdvanced)
        Assert.Same(f.tabCalculator, f.CalcTabs.SelectedTab)
        Assert.Same(f.tpAdvancedCalc, f.tcCalcs.SelectedTab)
        ClickOn(f.sllblSimpleCalc)
        ' Only the inner tab is checked here, because the previous click already put the window on
        ' the calculator tab.
        Assert.Same(f.tpStringCalc, f.tcCalcs.SelectedTab)
        ClickOn(f.sllblGeoAll)
        Assert.Same(f.tabGeometry, f.CalcTabs.SelectedTab)
        f.Close()
    End Sub

    <Fact>
    Public Sub WithTheStartPageOptionOffThePageIsHidden()
        Dim f = CalcExcess.My.MyProject.Forms.frmM
        Dim options = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "/CalcExcess/Data/options.txt"
        Dim saved = IO.File.ReadAllLines(options)
        IO.File.WriteAllLines(options, saved.Take(58).Concat({"True"}).Concat(saved.Skip(59)))
        f.Show()
        Application.DoEvents()
        Assert.DoesNotContain(f.tabStart, f.CalcTabs.TabPages.Cast(Of TabPage))
        f.Close()
        IO.File.WriteAllLines(options, saved)
    End Sub
End Class
