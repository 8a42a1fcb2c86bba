' Handles the main form's schema-editing commands. It writes edits from the side text boxes back
' into the tlScheme tree, opens dialogs that create, insert or edit tables and columns, deletes
' tables, saves the project, and copies selected column rows into _columnList. The code treats
' level 0 nodes of tlScheme as tables and level 1 nodes as their columns, and reads or writes
' fixed cell indexes on them. Most handlers first check LocalizedText.FeatureFlags and then the
' current license status; when that status is one of five listed SQL Server values, an frmAlert
' message replaces the operation. The toolbar buttons btnDelete and btnInsert reuse the ribbon
' handlers by calling them directly with the matching bar item as sender.
Imports DevExpress.XtraEditors

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Define "

    ''' <summary>
    ''' DeleteSelectedItem passes these two bar items as sender when it hands off to the ribbon
    ''' delete handlers.
    ''' </summary>
    Friend WithEvents bbiDeleteTable As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDeleteColumn As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' InsertSelectedItem passes these two bar items as sender when it hands off to the ribbon
    ''' insert handlers.
    ''' </summary>
    Friend WithEvents bbiInsertTable As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiInsertColumnPup As DevExpress.XtraBars.BarButtonItem

#End Region

#Region "Custom"

    ''' <summary>
    ''' Copies the table name, description and identity-column text boxes into the focused table's
    ''' row. If a column row has focus, its parent table row is updated instead.
    ''' </summary>
    Private Sub ApplyTableEdits(ByVal sender As Object, ByVal e As EventArgs) Handles btnTableApply.Click
        ' Proceeds only when flag 52 is set; the column handler below uses the opposite sense for
        ' its flag.
        If LocalizedText.FeatureFlags.IsSet(52) = False Then Exit Sub
        If tlScheme.FocusedNode Is Nothing Then Exit Sub
        If tlScheme.FocusedNode.Level = 0 Then

            ' The emptiness test trims, but the stored value does not: "  Orders " is saved with
            ' its spaces, while "   " is rejected.
            If txtTableName.Text.Trim() <> "" Then
                tlScheme.FocusedNode.SetValue(0, txtTableName.Text)
                tlScheme.FocusedNode.SetValue(7, txtTableDescription.Text)
                tlScheme.FocusedNode.SetValue(2, txtIdentityColumn.Text)
                ' tlTables keeps the same three values in a different cell order: name in 0,
                ' identity in 1, description in 2. tlScheme uses 0, 2 and 7.
                tlTables.FocusedNode.SetValue(0, txtTableName.Text)
                tlTables.FocusedNode.SetValue(2, txtTableDescription.Text)
                tlTables.FocusedNode.SetValue(1, txtIdentityColumn.Text)
            Else
                XtraMessageBox.Show("نام جدول نمی‌تواند خالی باشد.", "عدم ثبت الگو", MessageBoxButtons.OK)
            End If

        Else

            ' Same validation as the table branch, but the writes go to ParentNode so that editing
            ' from a column row still changes its table.
            If txtTableName.Text.Trim() <> "" Then

                tlScheme.FocusedNode.ParentNode.SetValue(0, txtTableName.Text)
                tlScheme.FocusedNode.ParentNode.SetValue(7, txtTableDescription.Text)
                tlScheme.FocusedNode.ParentNode.SetValue(2, txtIdentityColumn.Text)
                tlTables.FocusedNode.SetValue(0, txtTableName.Text)
                tlTables.FocusedNode.SetValue(2, txtTableDescription.Text)
                tlTables.FocusedNode.SetValue(1, txtIdentityColumn.Text)

            Else

                XtraMessageBox.Show("نام جدول نمی‌تواند خالی باشد.", "عدم ثبت الگو", MessageBoxButtons.OK)

            End If

        End If
    End Sub
    ''' <summary>
    ''' Writes the column text boxes and the nullable check box into the focused column row. Unlike
    ''' the table handler, it accepts an empty column name.
    ''' </summary>
    Private Sub ApplyColumnEdits(ByVal sender As Object, ByVal e As EventArgs) Handles btnColumnApply.Click

        ' Returns when flag 56 is set, the reverse of the gating in ApplyTableEdits.
        If LocalizedText.FeatureFlags.IsSet(56) Then
            Exit Sub
        End If

        If tlScheme.FocusedNode Is Nothing = True Then
            Exit Sub
        End If

        ' Only level 1 rows are columns; at level 0 the user gets a warning and nothing is
        ' written.
        If tlScheme.FocusedNode.Level = 1 Then

            ' Column cells on a level 1 row: 3 name, 7 description, 4 data type, 5 length, 6
            ' nullable. Cell 7 holds the description on both tables and columns.
            tlScheme.FocusedNode.SetValue(3, txtColumnName.Text)
            tlScheme.FocusedNode.SetValue(7, txtColumnDescription.Text)

            If tlScheme.FocusedNode Is Nothing = False AndAlso tlScheme.FocusedNode.Level = 1 Then

                tlScheme.FocusedNode.SetValue(4, txtDataType.Text)
                tlScheme.FocusedNode.SetValue(5, txtDataLength.Text)

            End If

            ' Stores the Boolean itself rather than text; LoadColumnsFromTree reads it back with
            ' CBool.
            tlScheme.FocusedNode.SetValue(6, chkNullable.Checked)

        Else

            XtraMessageBox.Show("برای ثبت فیلد باید مکان نما درون یک جدول باشد.", "عدم ثبت فیلد", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub
    ''' <summary>
    ''' Opens frmNewTable with no feature-flag check and no need for a focused node, so it works on
    ''' an empty tree.
    ''' </summary>
    Private Sub OpenNewTableDialog(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNewTable.ItemClick
        ' Because Or does not short-circuit, GetCurrent().GetStatus() is called five times, once
        ' per compared status value.
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else
            With New frmNewTable
                .ShowDialog()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Same behaviour as OpenNewTableDialog, bound to the popup-menu item.
    ''' </summary>
    Private Sub OpenNewTableFromMenu(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNewTablePup.ItemClick
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else
            With New frmNewTable
                .ShowDialog()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Opens frmNewTable with InsertAt set to the focused node's index among its siblings. For
    ''' example, focusing the third table passes 2.
    ''' </summary>
    Private Sub InsertTable(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiInsertTable.ItemClick

        ' Needs flag 60 set, and a focused node is checked only after the license test.
        If LocalizedText.FeatureFlags.IsSet(60) = False Then
            Exit Sub
        End If

        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else

            If tlScheme.FocusedNode Is Nothing Then Exit Sub
            With New frmNewTable
                .InsertAt = tlScheme.GetNodeIndex(tlScheme.FocusedNode)
                .ShowDialog()
            End With

        End If

    End Sub
    ''' <summary>
    ''' Opens frmEditTable after the flag 64 and license checks, but only when some node has focus.
    ''' </summary>
    Private Sub EditTable(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiEditTable.ItemClick
        If LocalizedText.FeatureFlags.IsSet(64) = False Then Exit Sub
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else
            If tlScheme.FocusedNode Is Nothing Then Exit Sub
            With New frmEditTable
                .ShowDialog()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Deletes the table after a Yes confirmation, and only when a table row (level 0) has focus.
    ''' </summary>
    Private Sub DeleteTable(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiDeleteTable.ItemClick
        If LocalizedText.FeatureFlags.IsSet(68) = False Then Exit Sub
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else

            If tlScheme.FocusedNode Is Nothing Then Exit Sub

            If tlScheme.FocusedNode.Level = 0 Then

                If XtraMessageBox.Show("آیا ا طمینان دارید که متمایل به حذف جدول می‌باشید؟", "حدف جدول", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' DeleteSelectedNodes removes every selected node, not only the focused one,
                    ' so a multi-selection deletes several rows.
                    tlScheme.DeleteSelectedNodes()
                End If

            Else

                XtraMessageBox.Show("مکان نما باید در ستون نام جدول باشد.", "عدم اجرای دستور", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If

        End If
    End Sub
    ''' <summary>
    ''' Routes to the table or column delete handler by the focused row's level. With no focused
    ''' node the Level access throws, and the empty Catch turns the click into a no-op.
    ''' </summary>
    Private Sub DeleteSelectedItem(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Try
            If tlScheme.FocusedNode.Level = 0 Then
                DeleteTable(bbiDeleteTable, Nothing)
            Else
                DeleteColumn(bbiDeleteColumn, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Like DeleteSelectedItem: a table row goes to InsertTable and a column row goes to
    ''' InsertColumn, and any exception is discarded silently.
    ''' </summary>
    Private Sub InsertSelectedItem(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsert.Click
        Try
            If tlScheme.FocusedNode.Level = 0 Then
                InsertTable(bbiInsertTable, Nothing)
            Else
                InsertColumn(bbiInsertColumnPup, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens frmAddColumn once flag 72 is set and the license passes, as long as some node has
    ''' focus; the node's level is not checked here.
    ''' </summary>
    Private Sub AddColumnFromMenu(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNewColumnPup.ItemClick
        If LocalizedText.FeatureFlags.IsSet(72) = False Then Exit Sub
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else
            If tlScheme.FocusedNode Is Nothing = False Then
                With New frmAddColumn
                    .ShowDialog()
                End With
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens frmEditProject and afterwards reloads the solution when a solution path is set. It
    ''' returns early when flag 76 is set.
    ''' </summary>
    Private Sub EditProject(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiInfo.ItemClick

        If LocalizedText.FeatureFlags.IsSet(76) Then Exit Sub

        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else
            With New frmEditProject
                .ShowDialog()
                ' Runs after ShowDialog returns, so ReloadSolution sees whatever the dialog saved.
                ' When SolutionPath is still empty, no reload happens.
                If AppContext.AppConfig.ProjectInfo.SolutionPath <> "" Then
                    AppContext.AppConfig.ReloadSolution()
                End If
            End With
        End If

    End Sub
    ''' <summary>
    ''' Save-as and save have no feature-flag check; only the license status can block them.
    ''' </summary>
    Private Sub SaveProjectAs(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSaveAsPup.ItemClick

        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else
            AppContext.AppConfig.ProjectInfo.SaveProjectAs()
        End If

    End Sub
    Private Sub SaveProject(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSavePup.ItemClick

        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else
            AppContext.AppConfig.ProjectInfo.SaveProject()
        End If

    End Sub
    ''' <summary>
    ''' Opens frmAddColumn to insert a column, then rewrites cell 0 of every column in the affected
    ''' table with its current sibling index.
    ''' </summary>
    Private Sub InsertColumn(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiInsertColumnPup.ItemClick

        ' Returns when flag 80 is set.
        If LocalizedText.FeatureFlags.IsSet(80) Then Exit Sub

        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else
            If tlScheme.FocusedNode Is Nothing Then Exit Sub
            If tlScheme.FocusedNode.Level = 0 Then
                ' Captured before the dialog opens, so the renumbering loop uses this table no
                ' matter where focus is afterwards.
                Dim tableNode As DevExpress.XtraTreeList.Nodes.TreeListNode = tlScheme.FocusedNode

                With New frmAddColumn
                    ' With a table row focused, the new column goes to position 0, ahead of the
                    ' existing columns.
                    .InsertAt = 0L
                    .ShowDialog()
                End With

                ' After an insert at 0 into a table that had two columns, the three children get
                ' 0, 1 and 2 in cell 0, matching their tree order.
                For Each item As DevExpress.XtraTreeList.Nodes.TreeListNode In tableNode.Nodes
                    item.SetValue(0, tlScheme.GetNodeIndex(item))
                Next

            Else

                With New frmAddColumn
                    ' With a column row focused, the insert position is that column's index within
                    ' its table.
                    .InsertAt = tlScheme.GetNodeIndex(tlScheme.FocusedNode)
                    .ShowDialog()
                End With

                ' Renumbers the focused column's siblings by reaching them through ParentNode
                ' after the dialog closes.
                For Each item As DevExpress.XtraTreeList.Nodes.TreeListNode In tlScheme.FocusedNode.ParentNode.Nodes
                    item.SetValue(0, tlScheme.GetNodeIndex(item))
                Next

            End If

        End If

    End Sub
    ''' <summary>
    ''' Fills _columnList from the selected rows among the focused row's siblings; unselected rows
    ''' are skipped. The list is cleared first, so each click replaces the previous copy.
    ''' </summary>
    Private Sub LoadColumnsFromTree(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy.Click

        ' Returns when flag 84 is set.
        If LocalizedText.FeatureFlags.IsSet(84) Then Exit Sub

        ' If an exception is raised, for example because a level 0 row has no ParentNode, the
        ' empty Catch keeps whatever was added before the failure.
        Try
            Me._columnList.Clear()
            For Each item As DevExpress.XtraTreeList.Nodes.TreeListNode In tlScheme.FocusedNode.ParentNode.Nodes
                If item.Selected Then

                    ' Builds a fresh _Column for each selected row, so every list entry is its own
                    ' object. _currentColumn is left pointing at the last one added.
                    Me._currentColumn = New _Column
                    ' Copied columns always start with PrimeryKey False, whatever the source row
                    ' held.
                    Me._currentColumn.PrimeryKey = False
                    ' Reads cell 2 of the column row into AutoIncrease; on table rows that same
                    ' cell holds the identity-column text.
                    Me._currentColumn.AutoIncrease = CStr(item.GetValue(2))
                    Me._currentColumn.Name = CStr(item.GetValue(3))
                    Me._currentColumn.DataType = CStr(item.GetValue(4))
                    Me._currentColumn.DataLength = CStr(item.GetValue(5))
                    Me._currentColumn.AllowNullValues = CBool(item.GetValue(6))
                    Me._currentColumn.Description = CStr(item.GetValue(7))
                    Me._currentColumn.RelatedColumn = CStr(item.GetValue(8))

                    Me._columnList.Add(Me._currentColumn)

                End If
            Next
            ' Gives focus back to the tree after the copy.
            Me.tlScheme.Focus()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Opens frmEditColumn only when a column row (level 1) has focus; any other level gets a
    ''' warning.
    ''' </summary>
    Private Sub EditColumn(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiEditColumn.ItemClick

        ' Returns when flag 88 is set.
        If LocalizedText.FeatureFlags.IsSet(88) Then Exit Sub
        If Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2005 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2008_Express Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServer2012 Or Licensing.ActiveSession.GetCurrent().GetStatus() = LicenseModel.LicenseStatus.SqlServerCE40 Then
            frmAlert.ShowMessage("امکان می‌دهد فیلد جدیدی اضافه کنید وجود ندارد")
        Else
            If tlScheme.FocusedNode Is Nothing Then Exit Sub
            If tlScheme.FocusedNode.Level = 1 Then
                With New frmEditColumn
                    .ShowDialog()
                End With
            Else
                XtraMessageBox.Show("برای ویرایش فیلد عمل باید در یک جدول باشید!", "هشدار", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub

#End Region

End Class
