Partial Public Class frmM
    '-----------------------------------стартовая страница-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Once, after Load: reads the start page's values from the update server, one a line in the
    ''' order of the a… fields, and shows them. A failed read leaves the page as Load left it.
    ''' </summary>
    Private Sub TimerCheckUpdate_Tick(sender As Object, e As EventArgs) Handles TimerCheckUpdate.Tick
        ' Disabled before the read, so the tick runs only once, whether the read succeeds or the
        ' Catch exits early.
        TimerCheckUpdate.Enabled = False
        Try
            ' Values are read by position, one ReadLine per field, so each line's meaning depends
            ' on where it stands in the server's file.
            Dim file As New IO.StreamReader(wc2.OpenRead("http://updates.example/r/start-page-ce.txt"))
            aVersion = file.ReadLine : aDate = file.ReadLine : aDownload = file.ReadLine
            aNews1title = file.ReadLine : aNews1link = file.ReadLine
            aNews2title = file.ReadLine : aNews2link = file.ReadLine
            aNews3title = file.ReadLine : aNews3link = file.ReadLine
            aVideo1title = file.ReadLine : aVideo1link = file.ReadLine : aVideo1desc = file.ReadLine : aVideo1cover = file.ReadLine
            file.Close()
            ' This call is inside the Try, so if the cover image fails to load, control also goes
            ' to the Catch and none of the labels below are set.
            pbVideo.Load(aVideo1cover)
        Catch ex As Exception
            txtDescription.Text = "Отсутствует подключение к Интернету. Загрузка невозможна."
            Exit Sub
        End Try
        YourVers = CheckUpdate.lblThisVersion.Text
        lblCurVers.Text = "Версия " + YourVers
        lblNewVerAvailable.Text = "Доступна новая версия CalcExcess " + aVersion + " от " + aDate
        ' The server version is compared with the running one only for inequality. Any textual
        ' difference, not only a higher number, shows both the notice and the download link.
        lblNewVerAvailable.Visible = aVersion <> YourVers
        btnDownload.Visible = aVersion <> YourVers
        llblNews1.Text = aNews1title
        llblNews2.Text = aNews2title
        llblNews3.Text = aNews3title
        llblVideo.Text = aVideo1title
        lblVideo.Text = aVideo1desc
    End Sub

    ''' <summary>
    ''' Downloads the newer version into the program's folder, as CheckUpdate does; Timer2 starts it
    ''' once the bar is full.
    ''' </summary>
    Private Sub btnDownload_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnDownload.LinkClicked
        ' Hiding the link prevents a second click while wc is still downloading.
        btnDownload.Visible = False
        pbarDownload.Visible = True
        ' The file is saved to the same path that Timer2_Tick later starts.
        wc.DownloadFileAsync(New Uri(aDownload), sPath5 + "/CalcExcess/CalcExcess-upd.exe")
        ' Timer2 polls the progress bar, which the two wc handlers below fill.
        Timer2.Enabled = True
        txtDescription.Text = "Сейчас CalcExcess пытается загрузить обновление и запустить его установку. Пожалуйста, подождите..."
    End Sub

    Private Sub wc_DownloadProgressChanged(sender As Object, e As Net.DownloadProgressChangedEventArgs) Handles wc.DownloadProgressChanged
        pbarDownload.Value = e.ProgressPercentage
    End Sub

    Private Sub wc_DownloadFileCompleted(sender As Object, e As ComponentModel.AsyncCompletedEventArgs) Handles wc.DownloadFileCompleted
        ' Set to 100 so that Timer2_Tick's check sees completion even if the last progress event
        ' reported less.
        pbarDownload.Value = 100
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If pbarDownload.Value = 100 Then
            Timer2.Enabled = False
            ' Timer2 was disabled just above, and the bar is reset and hidden, so the installer is
            ' started at most once per download.
            pbarDownload.Value = 0
            pbarDownload.Visible = False
            Try
                ' Process.Start throws if the file cannot be run or the user declines to run it;
                ' the message below covers both cases.
                Process.Start(sPath5 + "/CalcExcess/CalcExcess-upd.exe")
            Catch ex As Exception
                txtDescription.Text = "Вы отменили установку, либо произошла ошибка."
            End Try
        End If
    End Sub

    ''' <summary>
    ''' News and video open the server's links; the other links open the program's own pages, help and
    ''' bug report through the toolbar's and the menu's handlers.
    ''' </summary>
    Private Sub StartPageLinks_Click(sender As Object, e As EventArgs) Handles llblNews1.LinkClicked, llblNews2.LinkClicked, llblNews3.LinkClicked, llblVideo.LinkClicked, pbVideo.Click,
                                                                          llblNewsAll.LinkClicked, llblCenterHelp.LinkClicked, llblFaq.LinkClicked, llblBugReport.LinkClicked, llblBlog.LinkClicked
        ' Each test is independent and a sender matches at most one. The video label and the
        ' picture both open the same video link.
        If sender Is llblNews1 Then Process.Start(aNews1link)
        If sender Is llblNews2 Then Process.Start(aNews2link)
        If sender Is llblNews3 Then Process.Start(aNews3link)
        If sender Is llblVideo Or sender Is pbVideo Then Process.Start(aVideo1link)
        If sender Is llblNewsAll Then Process.Start("http://calcexcess.example/news.html")
        ' Help and bug report reuse the toolbar and menu handlers, passing sender and e straight
        ' through.
        If sender Is llblCenterHelp Then btnHelp_Click(sender, e)
        If sender Is llblFaq Then Process.Start("http://calcexcess.example/faq.html")
        If sender Is llblBugReport Then BugReportToolStripMenuItem_Click(sender, e)
        If sender Is llblBlog Then Process.Start("http://calcexcess.example/blog.html")
    End Sub

    '-----------------------------------ссылки на инструменты-------------------------------------------------------------------------------------
    Private Sub sllblCalc_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles sllblCalcAll.LinkClicked, sllblSimpleCalc.LinkClicked, sllblCalcAdvanced.LinkClicked
        ' The "all" link only switches the main tab and keeps whichever calculator page was last
        ' shown.
        CalcTabs.SelectedTab = tabCalculator
        If sender Is sllblSimpleCalc Then tcCalcs.SelectedTab = tpStringCalc
        If sender Is sllblCalcAdvanced Then tcCalcs.SelectedTab = tpAdvancedCalc
    End Sub

    ''' <summary>
    ''' The links stand in the order of cbFilterConv's filters, "Все величины" first.
    ''' </summary>
    Private Sub sllblConv_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles sllblConvAll.LinkClicked, sllblConvTime.LinkClicked, sllblConvDvizhen.LinkClicked,
            sllblConvInform.LinkClicked, sllblConvMechanica.LinkClicked, sllblConvRadio.LinkClicked, sllblConvRazmer.LinkClicked, sllblConvSpeedV.LinkClicked,
            sllblConvChemist.LinkClicked, sllblConvEnerg.LinkClicked, sllblConvOther.LinkClicked
        CalcTabs.SelectedTab = tabConverter
        ' The sender's position in this array becomes the filter index, so sllblConvAll gives 0
        ' and sllblConvTime gives 1. Setting it raises cbFilterConv's SelectedIndexChanged, which
        ' applies the filter.
        cbFilterConv.SelectedIndex = Array.IndexOf({sllblConvAll, sllblConvTime, sllblConvDvizhen, sllblConvInform, sllblConvMechanica, sllblConvRadio,
                                                    sllblConvRazmer, sllblConvSpeedV, sllblConvChemist, sllblConvEnerg, sllblConvOther}, sender)
    End Sub

    ''' <summary>
    ''' The figure links stand in the order of ListBox2's figures.
    ''' </summary>
    Private Sub sllblGeo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles sllblGeoAll.LinkClicked, sllblGeoTriangle.LinkClicked, sllblGeoSfera.LinkClicked,
            sllblGeoCilindr.LinkClicked, sllblGeoConus.LinkClicked, sllblGeoTrapets.LinkClicked, sllblGeoOkruzh.LinkClicked, sllblGeoParall.LinkClicked, sllblGeoRomb.LinkClicked
        CalcTabs.SelectedTab = tabGeometry
        ' sllblGeoAll is left out of the array, so sllblGeoTriangle maps to 0 and sllblGeoRomb to
        ' 7. The "all" link keeps the current figure.
        If sender IsNot sllblGeoAll Then ListBox2.SelectedIndex = Array.IndexOf({sllblGeoTriangle, sllblGeoSfera, sllblGeoCilindr, sllblGeoConus,
                                                                                 sllblGeoTrapets, sllblGeoOkruzh, sllblGeoParall, sllblGeoRomb}, sender)
    End Sub

    Private Sub sllblFinance_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles sllblFinanceAll.LinkClicked, sllblFinanceValutes.LinkClicked, sllblFinanceCredit.LinkClicked
        CalcTabs.SelectedTab = tabFinance
        ' Index 0 is currency conversion and index 1 is credit. The change raises
        ' lbFinance_SelectedIndexChanged, which swaps the panels. The "all" link keeps the current
        ' choice.
        If sender Is sllblFinanceValutes Then lbFinance.SelectedIndex = 0
        If sender Is sllblFinanceCredit Then lbFinance.SelectedIndex = 1
    End Sub
End Class
