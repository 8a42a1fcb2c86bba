Public Class frmEditColumn
    Inherits frmColumnFields

    Public Sub New()
        Text = "Edit Column"
    End Sub

    ' The focused column of frmMain.tlScheme.
    Private _columnNode As DevExpress.XtraTreeList.Nodes.TreeListNode

    ''' <summary>
    ''' Fills the fields from the column: 1 primary key, 2 auto increase, 3 name, 4 data type,
    ''' 5 length, 6 allows nulls, 7 description, 8 related column.
    ''' </summary>
    Private Sub LoadColumn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        _columnNode = My.Forms.frmMain.tlScheme.FocusedNode
        chkPrimaryKey.Checked = CBool(_columnNode.GetValue(1))
        txtAutoIncrease.Text = _columnNode.GetValue(2)
        txtColumnName.Text = _columnNode.GetValue(3)
        txtDataType.Text = _columnNode.GetValue(4)
        txtDataLength.Text = _columnNode.GetValue(5)
        chkAllowNulls.Checked = CBool(_columnNode.GetValue(6))
        txtDescription.Text = _columnNode.GetValue(7)
        txtRelatedColumn.Text = _columnNode.GetValue(8)
    End Sub

    ''' <summary>
    ''' Writes the values back to the column, which keeps its position. An empty name is refused.
    ''' </summary>
    Private Sub SaveColumn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtColumnName.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Give the column a name.", "Edit Column", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        _columnNode.SetValue(1, chkPrimaryKey.Checked)
        _columnNode.SetValue(2, txtAutoIncrease.Text)
        _columnNode.SetValue(3, txtColumnName.Text.Trim)
        _columnNode.SetValue(4, txtDataType.Text)
        _columnNode.SetValue(5, txtDataLength.Text)
        _columnNode.SetValue(6, chkAllowNulls.Checked)
        _columnNode.SetValue(7, txtDescription.Text)
        _columnNode.SetValue(8, txtRelatedColumn.Text)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
