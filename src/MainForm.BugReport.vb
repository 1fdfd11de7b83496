Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub BugReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BugReportToolStripMenuItem.Click ' Меню "Сообщить об ошибке"
        ' Process.Start hands the web address to the shell, so the user's default browser opens
        ' the bug-report page.
        Process.Start("http://calcexcess.example/support/bug-report-ru.html")
    End Sub
End Class
