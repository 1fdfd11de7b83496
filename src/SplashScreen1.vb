Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ApplicationTitle.Text = My.Application.Info.Title
        Version.Text = String.Format("Версия {0}", My.Application.Info.Version.ToString(3))
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
