Public Class frmAbout

    Private Sub ShowVersion(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblVersion.Text = "Version " & My.Resources.System_Version
        lblCopyright.Text = My.Resources.Copyright
    End Sub

End Class
