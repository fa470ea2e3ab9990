''' <summary>
''' Fills the version label at load by formatting its design text with the application's major and
''' minor version numbers.
''' </summary>
Public NotInheritable Class frmSplashScreen

    Private Sub frmSplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Définie l'information de version pour l'applcation.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

    End Sub

End Class
