Public Class frmEditTable

    ' The focused table of frmMain.tlScheme, or the table of the focused column.
    Private _tableNode As DevExpress.XtraTreeList.Nodes.TreeListNode

    ''' <summary>
    ''' Fills the fields from the table. Its identity column is offered from its columns whose type
    ''' contains "int", as OnFocusedNodeChanged offers them.
    ''' </summary>
    Private Sub LoadTable(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        _tableNode = My.Forms.frmMain.tlScheme.FocusedNode
        If _tableNode.Level > 0 Then _tableNode = _tableNode.ParentNode
        txtTableName.Text = _tableNode.GetValue(0)
        txtTableDescription.Text = _tableNode.GetValue(7)
        For Each col As DevExpress.XtraTreeList.Nodes.TreeListNode In _tableNode.Nodes
            If col.GetDisplayText(4).Contains("int") Then
                txtIdentityColumn.Properties.Items.Add(col.GetValue(3))
            End If
        Next
        txtIdentityColumn.Text = _tableNode.GetValue(2)
    End Sub

    ''' <summary>
    ''' Writes the name, description and identity column to the table in tlScheme (0, 7, 2) and in
    ''' tlTables (0, 2, 1), whose tables stand in the same order. An empty name is refused.
    ''' </summary>
    Private Sub SaveTable(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtTableName.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Give the table a name.", "Edit Table", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        _tableNode.SetValue(0, txtTableName.Text.Trim)
        _tableNode.SetValue(7, txtTableDescription.Text)
        _tableNode.SetValue(2, txtIdentityColumn.Text)
        With My.Forms.frmMain
            Dim listNode As DevExpress.XtraTreeList.Nodes.TreeListNode = .tlTables.Nodes(.tlScheme.GetNodeIndex(_tableNode))
            listNode.SetValue(0, txtTableName.Text.Trim)
            listNode.SetValue(2, txtTableDescription.Text)
            listNode.SetValue(1, txtIdentityColumn.Text)
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
