' Handles the main form's ribbon, backstage and button commands over a schema tree, tlScheme,
' whose level-0 nodes are tables and whose child nodes are columns. The commands cover exporting a
' table to a PDF report, closing or exiting with an optional save, reordering and pasting columns,
' copying a class skeleton to the clipboard, and opening the import, export and SELECT dialogs.
' Several handlers first test a numbered flag through LocalizedText.FeatureFlags.IsSet, and the
' paid features also reject five license statuses. Project state lives in
' AppContext.AppConfig.ProjectInfo, which the close and exit commands save or replace. The move
' commands copy each reorder into tlTables or tlColumns, so those trees must hold the same order
' and focus as tlScheme.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports DevExpress.XtraEditors.Repository
Imports System.ServiceModel
Imports System.Text
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to these items; btnEdit_ItemClick passes
    ''' bbiEditTable and bbiEditColumn on as the sender, and MenuMine is the right-click menu for
    ''' tlScheme.
    ''' </summary>
    Friend WithEvents bbiNewProject As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiEditTable As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAddColumn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiEditColumn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuMine As DevExpress.XtraBars.PopupMenu

#Region "Specific to product"

    ''' <summary>
    ''' Builds a PDF from a report layout file under the startup folder, filled with one row per
    ''' child node of the focused tlScheme node; when flag 120 is set the command does nothing.
    ''' </summary>
    Private Sub ExportTableToPdf(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If LocalizedText.FeatureFlags.IsSet(120) Then Exit Sub
        ' Any of these five statuses stops the export and shows a message; CopySchemeToClipboard,
        ' ImportFromSql, ExportScriptToFile and ShowSelectCommand use the same five-status test.
        If Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Blocked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Expired Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Tampered Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Invalid Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Unregistered Then
            frmAlert.ShowMessage(LocalizedText.FeatureFlags.GetText(13692))
            Exit Sub
        End If
        If tlScheme.FocusedNode Is Nothing Then Exit Sub

        Dim sfd As New SaveFileDialog
        With sfd
            .Filter = LocalizedText.FeatureFlags.GetText(18646)
            ' The focused node's cell 0 serves as the suggested file name here and as the report
            ' name below.
            .FileName = tlScheme.FocusedNode.GetValue(0) & LocalizedText.FeatureFlags.GetText(18820)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim xreMainReport As New XtraReport
                xreMainReport.LoadLayout(Application.StartupPath & LocalizedText.FeatureFlags.GetText(18604))
                ' The layout must declare at least two parameters, filled from cells 0 and 7 of
                ' the focused node.
                xreMainReport.Parameters(0).Value = tlScheme.FocusedNode.GetValue(0)
                xreMainReport.Parameters(1).Value = tlScheme.FocusedNode.GetValue(7)

                ' Turning off parameter requests keeps the export from prompting the user for the
                ' values set above.
                xreMainReport.RequestParameters = False
                Dim dtMainTable As New DataTable
                ' These eight columns are added in a fixed order, and the Rows.Add call below
                ' supplies its values in that same order, so the two lists must change together.
                dtMainTable.Columns.Add(LocalizedText.FeatureFlags.GetText(18280), Type.GetType(LocalizedText.FeatureFlags.GetText(18288)))
                dtMainTable.Columns.Add(LocalizedText.FeatureFlags.GetText(10496), Type.GetType(LocalizedText.FeatureFlags.GetText(18328)))
                dtMainTable.Columns.Add(LocalizedText.FeatureFlags.GetText(18434), Type.GetType(LocalizedText.FeatureFlags.GetText(18452)))
                dtMainTable.Columns.Add(LocalizedText.FeatureFlags.GetText(10544), Type.GetType(LocalizedText.FeatureFlags.GetText(18328)))
                dtMainTable.Columns.Add(LocalizedText.FeatureFlags.GetText(10600), Type.GetType(LocalizedText.FeatureFlags.GetText(18328)))
                dtMainTable.Columns.Add(LocalizedText.FeatureFlags.GetText(18484), Type.GetType(LocalizedText.FeatureFlags.GetText(18452)))
                dtMainTable.Columns.Add(LocalizedText.FeatureFlags.GetText(10760), Type.GetType(LocalizedText.FeatureFlags.GetText(18328)))
                dtMainTable.Columns.Add(LocalizedText.FeatureFlags.GetText(10822), Type.GetType(LocalizedText.FeatureFlags.GetText(18328)))

                ' Only the direct children of the focused node become rows; if a column node is
                ' focused, its own children are used instead.
                For i As Integer = 0 To tlScheme.FocusedNode.Nodes.Count - 1
                    Dim nCurrentNode As DevExpress.XtraTreeList.Nodes.TreeListNode = tlScheme.FocusedNode.Nodes(i)
                    ' Node cells are read in the order 0, 3, 1, 4, 5, 6, 7, 8, so report column 2
                    ' takes cell 3 and column 3 takes cell 1.
                    dtMainTable.Rows.Add(nCurrentNode.GetValue(0), nCurrentNode.GetValue(3), nCurrentNode.GetValue(1), nCurrentNode.GetValue(4), nCurrentNode.GetValue(5), nCurrentNode.GetValue(6), nCurrentNode.GetValue(7), nCurrentNode.GetValue(8))
                Next

                xreMainReport.DataSource = dtMainTable

                Dim printTool = New ReportPrintTool(xreMainReport)

                xreMainReport.Name = tlScheme.FocusedNode.GetValue(0)

                xreMainReport.ExportToPdf(.FileName)
                printTool.Dispose()
                xreMainReport.Dispose()
            End If

        End With
    End Sub

    ''' <summary>
    ''' Asks to confirm the close, then asks about saving only when CheckProjectState reports
    ''' changes; Yes saves before a new clsProject replaces the current one, No discards, and Cancel
    ''' keeps everything as it was.
    ''' </summary>
    Private Sub ConfirmCloseProject(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClose.ItemClick
        If LocalizedText.FeatureFlags.IsSet(124) Then Exit Sub
        Dim bResult As Boolean = DevExpress.XtraEditors.XtraMessageBox.Show(LocalizedText.FeatureFlags.GetText(18854), LocalizedText.FeatureFlags.GetText(18940), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
        If bResult Then
            ' Starting at No sends an unmodified project straight to the discard branch below.
            Dim bDialogResult As System.Windows.Forms.DialogResult = DialogResult.No
            If AppContext.AppConfig.ProjectInfo.CheckProjectState() Then
                'Project Is Not Modified
            Else
                bDialogResult = XtraMessageBox.Show(LocalizedText.FeatureFlags.GetText(13970), LocalizedText.FeatureFlags.GetText(14370), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            End If

            If bDialogResult = DialogResult.Yes Then
                'Save Project & Create Next one
                AppContext.AppConfig.ProjectInfo.SaveProject()
                ' The project object is replaced before the three trees are cleared, so nothing
                ' left in the trees refers to the new project.
                AppContext.AppConfig.ProjectInfo = New clsProject
                'Handle Visual Stuff
                tlScheme.Nodes.Clear()
                tlTables.Nodes.Clear()
                tlColumns.Nodes.Clear()
            ElseIf bDialogResult = DialogResult.No Then
                'Create New Project
                AppContext.AppConfig.ProjectInfo = New clsProject
                'Handle Visual Stuff
                tlScheme.Nodes.Clear()
                tlTables.Nodes.Clear()
                tlColumns.Nodes.Clear()
            Else 'cancel
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the focused node one place up among its siblings and gives the focused node of
    ''' tlTables (for a table) or tlColumns (for a column) the same new index. Example: with
    ''' siblings A, B, C and C focused, index 2 becomes 1, the order becomes A, C, B, and the
    ''' renumbering then writes 0, 1, 2 into their cell 0.
    ''' </summary>
    Private Sub MoveNodeUp(sender As Object, e As EventArgs) Handles btnMoveUp.Click
        If LocalizedText.FeatureFlags.IsSet(128) Then Exit Sub
        Try
            Dim nodeIndex As Integer = tlScheme.GetNodeIndex(tlScheme.FocusedNode)
            ' Index 0 is already the first place, so nothing moves and only the renumbering below
            ' runs.
            If Not nodeIndex = 0 Then
                tlScheme.SetNodeIndex(tlScheme.FocusedNode, nodeIndex - 1)
                If tlScheme.FocusedNode.Level = 0 Then
                    tlTables.SetNodeIndex(tlTables.FocusedNode, nodeIndex - 1)
                Else
                    tlColumns.SetNodeIndex(tlColumns.FocusedNode, nodeIndex - 1)
                End If

            End If


            ' After a move, cell 0 of every sibling and of every root node of tlColumns is
            ' rewritten to its current position, so stored order values follow the visible order.
            For Each ntn As DevExpress.XtraTreeList.Nodes.TreeListNode In tlScheme.FocusedNode.ParentNode.Nodes
                ntn.SetValue(0, tlScheme.GetNodeIndex(ntn))
            Next
            For Each ntn As DevExpress.XtraTreeList.Nodes.TreeListNode In tlColumns.Nodes
                ntn.SetValue(0, tlColumns.GetNodeIndex(ntn))
            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mirror of MoveNodeUp: the focused node and its partner in tlTables or tlColumns both go to
    ''' index + 1, and the same renumbering of cell 0 follows.
    ''' </summary>
    Private Sub MoveNodeDown(sender As Object, e As EventArgs) Handles btnMoveDown.Click
        If LocalizedText.FeatureFlags.IsSet(132) Then Exit Sub
        Try
            Dim nodeIndex As Integer = tlScheme.GetNodeIndex(tlScheme.FocusedNode)
            ' Only a negative index, meaning the node was not found, skips the move.
            If Not nodeIndex < 0 Then
                tlScheme.SetNodeIndex(tlScheme.FocusedNode, nodeIndex + 1)
                If tlScheme.FocusedNode.Level = 0 Then
                    tlTables.SetNodeIndex(tlTables.FocusedNode, nodeIndex + 1)
                Else
                    tlColumns.SetNodeIndex(tlColumns.FocusedNode, nodeIndex + 1)
                End If

            End If

            For Each ntn As DevExpress.XtraTreeList.Nodes.TreeListNode In tlScheme.FocusedNode.ParentNode.Nodes
                ntn.SetValue(0, tlScheme.GetNodeIndex(ntn))
            Next
            For Each ntn As DevExpress.XtraTreeList.Nodes.TreeListNode In tlColumns.Nodes
                ntn.SetValue(0, tlColumns.GetNodeIndex(ntn))
            Next

        Catch ex As Exception

        End Try
    End Sub


#End Region


#Region "Actions"

    ''' <summary>
    ''' Unlike most handlers here, this one runs only when flag 136 is set; it adds each column held
    ''' in _columnList to the focused table through NewColumn.
    ''' </summary>
    Private Sub PasteColumns(sender As Object, e As EventArgs) Handles btnPaste.Click
        If LocalizedText.FeatureFlags.IsSet(136) Then
            Try
                If _columnList.Count > 0 Then

                    For Each column As _Column In _columnList
                        'Check if column name exists in table
                        Dim bColExists As Boolean = False

                        ' A pasted column counts as a duplicate when its Name matches the display
                        ' text of cell 3 of any existing child, and duplicates are skipped rather
                        ' than renamed.
                        For i As Integer = 0 To tlScheme.FocusedNode.Nodes.Count - 1
                            If column.Name = tlScheme.FocusedNode.Nodes(i).GetDisplayText(3) Then
                                bColExists = True
                                Exit For
                            End If
                        Next

                        If bColExists = False Then
                            AppContext.AppConfig.NewColumn(column.PrimeryKey, column.AutoIncrease, column.Name, column.DataType, column.DataLength, column.AllowNullValues, column.Description, column.RelatedColumn)
                        End If
                    Next
                End If

                ' Focus returns to tlScheme so further keyboard commands act on the tree.
                tlScheme.Focus()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' A single Edit button covers both levels: it calls EditTable for a table node and EditColumn
    ''' for a column node, and does nothing when no node is focused.
    ''' </summary>
    Private Sub btnEdit_ItemClick(sender As Object, e As EventArgs) Handles btnEdit.Click
        If tlScheme.FocusedNode Is Nothing Then
            Exit Sub
        End If
        If tlScheme.FocusedNode.Level = 0 Then
            'Edit Table
            EditTable(bbiEditTable, Nothing)
        Else
            'Edit Column
            EditColumn(bbiEditColumn, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' bbiProjectPath's caption holds a fixed text prefix followed by the project file path; the
    ''' folder containing that file is opened in the shell.
    ''' </summary>
    Private Sub OpenProjectFolder(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiProjectPath.ItemClick
        ' A caption that is only the prefix means no project path is known, so a warning appears
        ' instead.
        If bbiProjectPath.Caption.Trim() = LocalizedText.FeatureFlags.GetText(6326) Then
            XtraMessageBox.Show(LocalizedText.FeatureFlags.GetText(18970), LocalizedText.FeatureFlags.GetText(19030), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim sDirPath As String = bbiProjectPath.Caption.Replace(LocalizedText.FeatureFlags.GetText(6326), "")
        ' Example: with a caption of the prefix followed by Work\db.proj, the prefix is removed
        ' and DirectoryName gives Work.
        sDirPath = FileIO.FileSystem.GetFileInfo(sDirPath).DirectoryName
        Process.Start(sDirPath)
    End Sub

#End Region


#Region "Menu Items"
    ''' <summary>
    ''' The backstage New and Open items reuse the ribbon handlers, passing the ribbon button as the
    ''' sender and Nothing as the event args, so those handlers must not read e.
    ''' </summary>
    Private Sub BackstageNewProject(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles btnNew.ItemClick
        NewProjectItemClick(bbiNewProject, Nothing)
    End Sub
    Private Sub BackstageOpenProject(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles btnOpen.ItemClick
        OpenProjectItemClick(bbiOpen, Nothing)
    End Sub
    Private Sub ShowAboutDialog(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles bbiAbout.ItemClick
        Dim frm As New frmAbout
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same confirmation flow as ConfirmCloseProject, except that Yes and No end by closing the
    ''' form instead of starting a new project; when flag 140 is set the command does nothing.
    ''' </summary>
    Private Sub ConfirmExit(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles btnExit.ItemClick
        If LocalizedText.FeatureFlags.IsSet(140) Then Exit Sub

        Dim bResult As Boolean = XtraMessageBox.Show(LocalizedText.FeatureFlags.GetText(18854), LocalizedText.FeatureFlags.GetText(18940), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes

        If bResult Then
            ' As in ConfirmCloseProject, an unmodified project closes without a save prompt.
            Dim bDialogResult As System.Windows.Forms.DialogResult = DialogResult.No

            If AppContext.AppConfig.ProjectInfo.CheckProjectState() Then
                'Project Is Not Modified
            Else
                bDialogResult = XtraMessageBox.Show(LocalizedText.FeatureFlags.GetText(13970), LocalizedText.FeatureFlags.GetText(14370), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            End If

            If bDialogResult = DialogResult.Yes Then
                'Save Project & close
                AppContext.AppConfig.ProjectInfo.SaveProject()
                Me.Close()
            ElseIf bDialogResult = DialogResult.No Then
                Me.Close()
            Else 'cancel
            End If
        End If
    End Sub
    ''' <summary>
    ''' The shell opens the target given by text 19054 with its default handler.
    ''' </summary>
    Private Sub OpenWebsite(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        System.Diagnostics.Process.Start(LocalizedText.FeatureFlags.GetText(19054))
    End Sub
    Private Sub ShowRegistration(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        'Show Registration Dialog
        Dim frm As New frmRegistration
        frm.ShowDialog()
    End Sub

#End Region

    ''' <summary>
    ''' Forwards to AddColumnFromMenu with Nothing as the event args.
    ''' </summary>
    Private Sub AddColumn(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiAddColumn.ItemClick
        AddColumnFromMenu(bbiAddColumn, Nothing)
    End Sub

    ''' <summary>
    ''' Shows MenuMine only for a right-button release inside the tree's client area, which uses
    ''' client coordinates; the menu itself is placed at Control.MousePosition, which is in screen
    ''' coordinates.
    ''' </summary>
    Private Sub ShowTreeContextMenu(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tlScheme.MouseUp
        If ((e.Button And Windows.Forms.MouseButtons.Right) <> 0) AndAlso (tlScheme.ClientRectangle.Contains(e.X, e.Y)) Then
            MenuMine.ShowPopup(Control.MousePosition)
        End If
    End Sub


    ''' <summary>
    ''' Writes a class skeleton for the table around the focused node to the clipboard: one
    ''' read-only property per column, built from the template, the column index and the column name
    ''' in cell 3. The class is named from the table's cell 0.
    ''' </summary>
    Private Sub CopySchemeToClipboard(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSelectedSchema.ItemClick
        If LocalizedText.FeatureFlags.IsSet(144) Then Exit Sub
        If Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Blocked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Expired Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Tampered Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Invalid Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Unregistered Then
            frmAlert.ShowMessage(LocalizedText.FeatureFlags.GetText(13692))
            Exit Sub
        End If
        If tlScheme.FocusedNode Is Nothing Then Exit Sub
        Dim columnNode As DevExpress.XtraTreeList.Nodes.TreeListNode
        Dim tableNode As DevExpress.XtraTreeList.Nodes.TreeListNode
        ' A focused column node is resolved to its parent table, so the copy works from either
        ' level.
        If tlScheme.FocusedNode.Level = 0 Then
            tableNode = tlScheme.FocusedNode
        Else
            tableNode = tlScheme.FocusedNode.ParentNode
        End If
        Dim sColumnsText As New System.Text.StringBuilder
        Dim sClassText As New System.Text.StringBuilder
        For i As Integer = 0 To tableNode.Nodes.Count - 1
            columnNode = tableNode.Nodes(i)
            ' The index i is formatted with a format string from text 19104 before it fills the
            ' template's first slot.
            sColumnsText.AppendLine(String.Format(TemplateStrings.Formats.ReadOnlyProperty, Format(i, LocalizedText.FeatureFlags.GetText(19104)), columnNode.GetValue(3)))
            sColumnsText.AppendLine()
        Next
        ' Trim removes the trailing blank line left by the last AppendLine, so a table with no
        ' columns gives an empty body.
        Dim selText As String = sColumnsText.ToString.Trim
        ' The property block sits between two copies of text 19112 and fills the second slot of
        ' the PublicClass template.
        sClassText.AppendLine(String.Format(TemplateStrings.Formats.PublicClass, tableNode.GetValue(0), LocalizedText.FeatureFlags.GetText(19112) & selText & LocalizedText.FeatureFlags.GetText(19112)))
        sClassText.AppendLine()
        Clipboard.SetText(sClassText.ToString())
        AppContext.AppConfig.ShowAlert(Me, AlertControl1, LocalizedText.FeatureFlags.GetText(19120), LocalizedText.FeatureFlags.GetText(19148))
    End Sub

    ''' <summary>
    ''' Opens the import dialog modally; this command checks the license status only and tests no
    ''' feature flag.
    ''' </summary>
    Private Sub ImportFromSql(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiImportSQL.ItemClick
        If Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Blocked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Expired Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Tampered Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Invalid Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Unregistered Then
            frmAlert.ShowMessage(LocalizedText.FeatureFlags.GetText(13692))
        Else
            Dim frmISQL As New frmImportSQL
            frmISQL.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Runs only when flag 148 is set and the license passes; the chosen file name is placed into
    ''' the format from text 19340, and the resulting target string goes to ExportScript.
    ''' </summary>
    Private Sub ExportScriptToFile(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportToSQLite.ItemClick
        If LocalizedText.FeatureFlags.IsSet(148) Then
            If Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Blocked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Expired Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Tampered Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Invalid Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Unregistered Then
                frmAlert.ShowMessage(LocalizedText.FeatureFlags.GetText(13692))
            Else
                Dim sfd As New SaveFileDialog
                With sfd
                    .Filter = LocalizedText.FeatureFlags.GetText(19272)
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim sTarget As String = String.Format(LocalizedText.FeatureFlags.GetText(19340), .FileName)
                        AppContext.AppConfig.ExportScript(sTarget)
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the SELECT command dialog modally once the license passes the five-status test.
    ''' </summary>
    Private Sub ShowSelectCommand(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSelect.ItemClick
        If Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Blocked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Expired Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Tampered Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Invalid Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Unregistered Then
            frmAlert.ShowMessage(LocalizedText.FeatureFlags.GetText(13692))
        Else
            Dim frm As New frmSelectCommand
            frm.ShowDialog()
        End If
    End Sub

End Class
