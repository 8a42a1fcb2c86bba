''' <summary>
''' Dialog that collects a title, a file to save to and an optional .vbproj path for a new project.
''' On OK, it replaces the open project in AppContext.AppConfig with a new clsProject built from the
''' trimmed fields. It then clears frmMain's scheme, table and column trees, saves the new project
''' and shows its file after the ProjectPath text in frmMain's status caption.
''' </summary>
Public Class frmNewProject

    Private Sub BrowseSaveTo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseSaveTo.Click
        Using sfd As New SaveFileDialog
            sfd.Filter = "XML files (*.xml)|*.xml"
            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtSaveTo.Text = sfd.FileName
            End If
        End Using
    End Sub

    Private Sub BrowseSolution(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseSolution.Click
        Using ofd As New OpenFileDialog
            ofd.Filter = "Visual Basic projects (*.vbproj)|*.vbproj"
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtSolutionPath.Text = ofd.FileName
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Makes the new project the open one, empties the trees and saves it to its file. An empty
    ''' title or file is refused and changes nothing.
    ''' </summary>
    Private Sub CreateProject(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtProjectTitle.Text.Trim = "" Or txtSaveTo.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Give the project a title and a file to save it to.", "New Project", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The solution path is not checked, so a blank one is kept as an empty string.
        AppContext.AppConfig.ProjectInfo = New clsProject With {.ProjectTitle = txtProjectTitle.Text.Trim, .SaveTo = txtSaveTo.Text.Trim, .SolutionPath = txtSolutionPath.Text.Trim}
        With My.Forms.frmMain
            .tlScheme.Nodes.Clear()
            .tlTables.Nodes.Clear()
            .tlColumns.Nodes.Clear()
            AppContext.AppConfig.ProjectInfo.SaveProject()
            .bbiProjectPath.Caption = My.Resources.ProjectPath & AppContext.AppConfig.ProjectInfo.SaveTo
        End With
        ' Only reached after a successful save. Setting DialogResult closes a dialog shown modally
        ' and reports OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
