''' <summary>
''' Shown by frmMain while it loads and closed when frmMain is first shown.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblStatus.Text = "Loading..."
    End Sub
End Class
