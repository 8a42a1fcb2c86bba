' Manages the main form's table, column and scheme tree lists and its copy/paste ribbon commands.
' Focusing a node in tlTables or tlColumns moves the focus in tlScheme by position, so the
' top-level nodes of tlScheme, the nodes of tlTables and the entries of ProjectInfo.Tables must
' stay in the same order. A timer polls the tlScheme selection and _columnList to enable or
' disable the Copy and Paste ribbon items. Several ribbon buttons only show a "not supported"
' alert for a fixed set of license statuses.
Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Varaiables"
#End Region

    Friend WithEvents btnCopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Drives UpdateClipboardState on each tick and is stopped in OnFormClosing.
    ''' </summary>
    Friend WithEvents tmrTimer As System.Windows.Forms.Timer
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Works only while flag 152 is on, swapping between two layouts: if item 1 is showing, items 1
    ''' and 4 are hidden, items 9 and 10 are shown and tlColumns takes focus; otherwise the reverse
    ''' happens and tlScheme takes focus.
    ''' </summary>
    Private Sub ToggleLayoutPanels(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbiFilter.ItemClick
        If LocalizedText.FeatureFlags.IsEnabled(152) Then
            If LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                tlColumns.Focus()
            Else
                LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                tlScheme.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the column list for the focused table by position. For example, focusing the third
    ''' node of tlTables (index 2) focuses tlScheme.Nodes(2) and lists
    ''' ProjectInfo.Tables(2).Columns. The handler does nothing while flag 156 is on.
    ''' </summary>
    Private Sub RefreshColumnList(ByVal sender As System.Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlTables.FocusedNodeChanged
        If LocalizedText.FeatureFlags.IsEnabled(156) Then Exit Sub
        tlColumns.Nodes.Clear()
        Dim tColumn As _Column
        ' Any exception, such as a missing focused node or an index beyond Tables or
        ' tlScheme.Nodes, is caught and ignored. The list then stays empty, or partly filled if
        ' the loop had started.
        Try
            tlScheme.FocusedNode = tlScheme.Nodes(tlTables.GetNodeIndex(tlTables.FocusedNode))
            For i As Integer = 0 To AppContext.AppConfig.ProjectInfo.Tables(tlTables.GetNodeIndex(tlTables.FocusedNode)).Columns.Count - 1
                tColumn = AppContext.AppConfig.ProjectInfo.Tables(tlTables.GetNodeIndex(tlTables.FocusedNode)).Columns(i)

                With tColumn
                    ' The argument order sets the order of the tree's columns: ID, primary key,
                    ' auto-increase, name, type, length, nullability, description, related column.
                    tlColumns.Nodes.Add(.ID, .PrimeryKey, .AutoIncrease, .Name, .DataType, .DataLength, .AllowNullValues, .Description, .RelatedColumn)
                    ' Uses the same image for the selected and unselected states.
                    tlColumns.Nodes.LastNode.SelectImageIndex = 1
                    tlColumns.Nodes.LastNode.ImageIndex = 1
                End With
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Focuses the matching column node in tlScheme as a child under the current table's node. For
    ''' example, table index 2 and column index 4 give tlScheme.Nodes(2).Nodes(4). A failed lookup
    ''' is ignored.
    ''' </summary>
    Private Sub SyncSchemeSelection(ByVal sender As System.Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlColumns.FocusedNodeChanged
        Try
            tlScheme.FocusedNode = tlScheme.Nodes(tlTables.GetNodeIndex(tlTables.FocusedNode)).Nodes(tlColumns.GetNodeIndex(tlColumns.FocusedNode))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Calls the copy button's handler with the button as sender, so the ribbon item and the button
    ''' run the same code.
    ''' </summary>
    Private Sub OnCopyItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCopy.ItemClick
        LoadColumnsFromTree(btnCopy, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs the paste button's handler in the same way as the copy command above.
    ''' </summary>
    Private Sub OnPasteItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPaste.ItemClick
        PasteColumns(btnPaste, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs only while flag 160 is on. Copy is disabled if any selected tlScheme node is at level
    ''' 0, so it stays enabled only when the selection has no top-level nodes, including an empty
    ''' selection. Paste is enabled only while _columnList has at least one entry.
    ''' </summary>
    Private Sub UpdateClipboardState(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        If LocalizedText.FeatureFlags.IsEnabled(160) Then
            bbiCopy.Enabled = True
            For I As Integer = 0 To tlScheme.Selection.Count - 1
                If tlScheme.Selection.Item(I).Level = 0 Then
                    bbiCopy.Enabled = False
                    Exit For
                End If
            Next
            If _columnList.Count > 0 Then
                bbiPaste.Enabled = True
            Else
                bbiPaste.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer first so no Tick runs during shutdown. The End statement then ends the
    ''' application at once, without the usual form-closing sequence continuing.
    ''' </summary>
    Private Sub OnFormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrTimer.Stop()
        End
    End Sub

    Private Sub ShowBlockedStateAlert(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        ' Shows the alert only when the current status is SQLite, OleDb, Text, Firebird or Custom.
        ' For any other status the click does nothing here. Because Or does not short-circuit,
        ' GetStatus is called for every comparison.
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SQLite Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.OleDb Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Text Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Firebird Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Custom Then
            frmAlert.ShowMessage("Operation not supported")
        End If
    End Sub

    Private Sub ShowBlockedStateNotice(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        ' Same status check and message as ShowBlockedStateAlert, but for a different ribbon
        ' button.
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SQLite Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.OleDb Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Text Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Firebird Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Custom Then
            frmAlert.ShowMessage("Operation not supported")
        End If
    End Sub

    Private Sub ShowBlockedStateWarning(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem31.ItemClick
        ' Same status check and message, applied to BarButtonItem31.
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SQLite Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.OleDb Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Text Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Firebird Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Custom Then
            frmAlert.ShowMessage("Operation not supported")
        End If
    End Sub

    Private Sub ShowBlockedStateBanner(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem32.ItemClick
        ' Same status check and message, applied to BarButtonItem32.
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SQLite Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.OleDb Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Text Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Firebird Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.Custom Then
            frmAlert.ShowMessage("Operation not supported")
        End If
    End Sub

    Private Sub OpenExternalLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewButtonItem1.ItemClick
        ' Hands the text from GetText to the shell through Process.Start, which opens it with
        ' whatever handler the system assigns.
        Process.Start(LocalizedText.FeatureFlags.GetText(19396))
    End Sub

End Class
