''' <summary>
''' Shows the application's title and version from assembly info on load.
''' </summary>
Public Class About
    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TitleLabel.Text = My.Application.Info.Title
        VersionLabel.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
