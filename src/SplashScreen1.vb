''' <summary>
''' Fills the splash screen's title and version labels from the application's assembly info on load.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ApplicationTitle.Text = My.Application.Info.Title
        Me.Version.Text = "Version " + My.Application.Info.Version.ToString

    End Sub

End Class
