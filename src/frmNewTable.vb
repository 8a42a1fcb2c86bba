Public Class frmNewTable

    ''' <summary>
    ''' The position among the tables that the new table takes. -1 (not set) puts it after the last.
    ''' </summary>
    Public Property InsertAt As Long = -1

    ''' <summary>
    ''' Adds the table to tlScheme (0 name, 2 identity column, 7 description) and to tlTables (0
    ''' name, 1 identity column, 2 description) at InsertAt, and focuses it. An empty name is
    ''' refused.
    ''' </summary>
    Private Sub AddTable(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtTableName.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Give the table a name.", "New Table", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        With My.Forms.frmMain
            Dim tableNode As DevExpress.XtraTreeList.Nodes.TreeListNode = CodeBuilder.AddTable(txtTableName.Text.Trim, "", txtTableDescription.Text)
            If InsertAt >= 0 Then
                .tlScheme.SetNodeIndex(tableNode, InsertAt)
                .tlTables.SetNodeIndex(.tlTables.Nodes.LastNode, InsertAt)
            End If
            .tlScheme.FocusedNode = tableNode
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
