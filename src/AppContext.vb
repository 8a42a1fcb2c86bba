Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' Holds the one application state object that the forms share.
''' </summary>
Public Module AppContext
    Public AppConfig As New clsAppConfig
End Module

Public Class clsAppConfig

    Public Property ProjectInfo As New clsProject
    Public Property TableLog As New DataTable
    Public Property TableLogDetail As New DataTable

    Public Sub ShowAlert(ByVal form As Form, ByVal alert As DevExpress.XtraBars.Alerter.AlertControl, ByVal caption As String, ByVal text As String)
        alert.Show(form, caption, text)
    End Sub

    Public Sub ShowInsertLine(ByVal form As Form, ByVal alert As DevExpress.XtraBars.Alerter.AlertControl, ByVal caption As String, ByVal text As String)
    End Sub

    Public Sub OpenProjectSolutions()
    End Sub

    Public Sub ReloadSolution()
    End Sub

    Public Sub ExportProjectFile()
    End Sub

    Public Sub ExportScript(ByVal target As String)
    End Sub

    ''' <summary>
    ''' Appends a column node under the focused table of frmMain.tlScheme (under the parent table
    ''' when a column is focused). Its position is its index among the table's columns.
    ''' </summary>
    Public Sub NewColumn(ByVal primaryKey As Boolean, ByVal autoIncrease As String, ByVal name As String, ByVal dataType As String, ByVal dataLength As String, ByVal allowNulls As Boolean, ByVal description As String, ByVal relatedColumn As String)
        Dim tableNode As TreeListNode = My.Forms.frmMain.tlScheme.FocusedNode
        If tableNode.Level > 0 Then tableNode = tableNode.ParentNode
        tableNode.Nodes.Add(tableNode.Nodes.Count, primaryKey, autoIncrease, name, dataType, dataLength, allowNulls, description, relatedColumn)
    End Sub

End Class
