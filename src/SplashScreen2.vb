Public NotInheritable Class SplashScreen2

    Private Sub SplashScreen2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Show the application's title and version from its assembly information
        ApplicationTitle.Text = My.Application.Info.Title
        Version.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

End Class
