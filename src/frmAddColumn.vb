Public Class frmAddColumn
    Inherits frmColumnFields

    Public Sub New()
        Text = "Add Column"
    End Sub

    ''' <summary>
    ''' The position among the table's columns that the new column takes. -1 (not set) leaves it
    ''' after the last.
    ''' </summary>
    Public Property InsertAt As Long = -1

    ''' <summary>
    ''' Adds the column through AppConfig.NewColumn under the focused table (or the focused column's
    ''' table), moves it to InsertAt when set and focuses it, so that a caller can renumber its
    ''' siblings. An empty name is refused.
    ''' </summary>
    Private Sub AddNewColumn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtColumnName.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Give the column a name.", "Add Column", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        With My.Forms.frmMain
            Dim tableNode As DevExpress.XtraTreeList.Nodes.TreeListNode = .tlScheme.FocusedNode
            If tableNode.Level > 0 Then tableNode = tableNode.ParentNode
            AppContext.AppConfig.NewColumn(chkPrimaryKey.Checked, txtAutoIncrease.Text, txtColumnName.Text.Trim, txtDataType.Text, txtDataLength.Text, chkAllowNulls.Checked, txtDescription.Text, txtRelatedColumn.Text)
            Dim columnNode As DevExpress.XtraTreeList.Nodes.TreeListNode = tableNode.Nodes.LastNode
            If InsertAt >= 0 Then .tlScheme.SetNodeIndex(columnNode, InsertAt)
            .tlScheme.FocusedNode = columnNode
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
