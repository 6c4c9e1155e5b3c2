''' <summary>
''' On load, shows the assembly title and a "Version major.minor" label, e.g. "Version 2.5" for
''' 2.5.1.0.
''' </summary>
Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = String.Format("Version {0}.{1}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
    End Sub

End Class
