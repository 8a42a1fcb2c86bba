''' <summary>
''' Edits the project's title and the path of the user's Visual Basic project file. Load copies both
''' from AppConfig.ProjectInfo into the fields; browsing fills the path from a .vbproj picker and
''' leaves it unchanged if cancelled. Only OK writes them back, trimmed, and the new SolutionPath
''' takes effect when AppConfig next loads that file.
''' </summary>
Public Class frmEditProject

    Private Sub ShowProject(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtProjectTitle.Text = AppContext.AppConfig.ProjectInfo.ProjectTitle
        txtSolutionPath.Text = AppContext.AppConfig.ProjectInfo.SolutionPath
    End Sub

    Private Sub BrowseSolution(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseSolution.Click
        Using ofd As New OpenFileDialog
            ofd.Filter = "Visual Basic projects (*.vbproj)|*.vbproj"
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtSolutionPath.Text = ofd.FileName
            End If
        End Using
    End Sub

    Private Sub ApplyProject(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        AppContext.AppConfig.ProjectInfo.ProjectTitle = txtProjectTitle.Text.Trim
        AppContext.AppConfig.ProjectInfo.SolutionPath = txtSolutionPath.Text.Trim
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
