Public Class frmSelectCommand
    Inherits frmScriptView

    ''' <summary>
    ''' Shows the SELECT of the focused table of frmMain.tlScheme (the parent table when a column
    ''' is focused); with nothing focused the text stays empty.
    ''' </summary>
    Public Sub New()
        Text = "Select command"
        Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode = My.Forms.frmMain.tlScheme.FocusedNode
        If node Is Nothing Then Exit Sub
        If node.Level > 0 Then node = node.ParentNode
        txtScript.Text = CodeBuilder.SelectCommand(AppContext.AppConfig.ProjectInfo.Tables(My.Forms.frmMain.tlScheme.GetNodeIndex(node)))
    End Sub

End Class
