Public Class frmImportSQL

    Private Sub OpenScriptFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Using ofd As New OpenFileDialog
            ofd.Filter = "SQL scripts (*.sql)|*.sql|All files (*.*)|*.*"
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtScript.Text = IO.File.ReadAllText(ofd.FileName)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Adds each table of the script's CREATE TABLE statements, then its columns under it as the
    ''' add-column command does. A script with none adds nothing and says so.
    ''' </summary>
    Private Sub ImportScript(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim tables As List(Of _Table) = CodeBuilder.ParseScript(txtScript.Text)
        If tables.Count = 0 Then
            frmAlert.ShowMessage("The script holds no CREATE TABLE statement, so nothing was imported.")
            Exit Sub
        End If
        For Each table As _Table In tables
            My.Forms.frmMain.tlScheme.FocusedNode = CodeBuilder.AddTable(table.Name, table.IdentityColumn, table.Description)
            For Each col As _Column In table.Columns
                AppContext.AppConfig.NewColumn(col.PrimeryKey, col.AutoIncrease, col.Name, col.DataType, col.DataLength, col.AllowNullValues, col.Description, col.RelatedColumn)
            Next
        Next
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
