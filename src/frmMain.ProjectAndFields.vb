' Handles the main form's project commands and its schema editor panel. The save, new and open
' commands each read the license state first and stop with an alert when it is one of five blocked
' states. Otherwise they act on the shared AppContext.AppConfig.ProjectInfo, and open replaces it
' with a project loaded from an XML file. Focusing a node in tlScheme copies table and column
' values from that node, or from its parent, into the editor fields and rebuilds the
' identity-column choices. Changing the data-type selection rebuilds the data-length choices,
' chosen only by the type's position in the list.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports System.Xml
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraSplashScreen
Imports System.Runtime.InteropServices
Imports System.IO.Compression

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents TreeListColumn19 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents TreeListColumn20 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn21 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents bbiCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPaste As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BackstageViewButtonItem1 As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents bbiProjectPath As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Tree read by OnFocusedNodeChanged. A level-0 node holds a table, with its name in cell 0,
    ''' identity column in cell 2 and description in cell 7. Its level-1 children hold columns, with
    ''' name, type, length, nullable flag and description in cells 3 to 7.
    ''' </summary>
    Friend WithEvents tlScheme As DevExpress.XtraTreeList.TreeList
    ''' <summary>
    ''' Its item list is rebuilt on every focus change from the focused table's columns whose type
    ''' text contains "int".
    ''' </summary>
    Friend WithEvents txtIdentityColumn As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtTableDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTableName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtColumnName As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Its item list is rebuilt by UpdateDataLengthItems each time txtDataType's selected index
    ''' changes.
    ''' </summary>
    Friend WithEvents txtDataLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtDataType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtColumnDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkNullable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents tlTables As DevExpress.XtraTreeList.TreeList

    Private Function GetExpirationMessage() As String
        If Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.DemoMode Then
            Return ("GARTALIN Easy DataBase Schema " & My.Resources.System_Version & "Demo Mode(" & CStr(Licensing.ActiveSession.GetLicence().ExpirationDays - Licensing.ActiveSession.GetLicence().GetDemoModeUsedDays() + 1) & " " & My.Resources.Days & My.Resources.Remained & ")")
        Else
            Return My.Resources.Copyright
        End If
    End Function

    Private Sub SaveProjectItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSaveProject.ItemClick
        ' Saving is blocked when the license is in any of the five listed states, while other
        ' states, DemoMode included, fall through. Because Or does not short-circuit, GetState is
        ' called once for each comparison. The same five-state test guards New and Open below, so
        ' a change to the blocked set must be made in all three handlers.
        If Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.OrderBegun Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.OrderLate Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.OrderEnded Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.DemoDelay Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.LicenceNotFound Then
            frmAlert.ShowMessage(My.Resources.NoPermissions_SoftwareLicenceExpired)
            Exit Sub
        End If

        ' The project is written before the alert is shown, and the alert text uses ProjectTitle
        ' as it stands after the save.
        AppContext.AppConfig.ProjectInfo.SaveProject()
        AppContext.AppConfig.ShowAlert(Me, AlertControl1, My.Resources.System_SaveProjectDone, (AppContext.AppConfig.ProjectInfo.ProjectTitle & My.Resources.SaveProjectDone))
    End Sub

    Private Sub NewProjectItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNewProject.ItemClick
        If Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.OrderBegun Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.OrderLate Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.OrderEnded Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.DemoDelay Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.LicenceNotFound Then
            frmAlert.ShowMessage(My.Resources.NoPermissions_SoftwareLicenceExpired)
            Exit Sub
        End If

        Dim newProjectForm As frmNewProject = New frmNewProject()
        newProjectForm.ShowDialog()
        ' The dialog is disposed here because a form shown with ShowDialog is only hidden, not
        ' disposed, when it closes.
        newProjectForm.Dispose()
    End Sub

    Private Sub OpenProjectItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiOpen.ItemClick
        If Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.OrderBegun Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.OrderLate Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.OrderEnded Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.DemoDelay Or Licensing.ActiveSession.GetLicence().GetState() = LicenseModel.LicenseStatus.LicenceNotFound Then
            frmAlert.ShowMessage(My.Resources.NoPermissions_SoftwareLicenceExpired)
            Exit Sub
        End If

        'Opening a project
        Dim openFile As OpenFileDialog = New OpenFileDialog()
        ' result starts as No, so when CheckProjectState returns True no prompt appears and the
        ' flow goes straight to the file dialog, as if the user had declined to save. Only a False
        ' result asks Yes, No or Cancel.
        Dim result As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.No

        'Checking project state has been changed or not
        If AppContext.AppConfig.ProjectInfo.CheckProjectState() Then

        Else
            'Asking about saving project if its state has been changed
            result = XtraMessageBox.Show(My.Resources.SaveProjectBeforeOpeningAnotherProject, My.Resources.Save, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        End If

        ' Yes saves the current project before the file dialog opens. Unlike the No branch, it
        ' shows no "Project Opened" alert after loading.
        If result = Windows.Forms.DialogResult.Yes Then
            'Choosing yes will save the project
            AppContext.AppConfig.ProjectInfo.SaveProject()

            With openFile
                .Filter = "XML files (*.xml)|*.xml"
                .Multiselect = False
                ' If the file dialog is cancelled, ProjectInfo keeps the current project, and the
                ' steps after this If block still run against it.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    'Opening the new project
                    AppContext.AppConfig.ProjectInfo = New clsProject(openFile.FileName)
                    bbiProjectPath.Caption = My.Resources.ProjectPath & AppContext.AppConfig.ProjectInfo.SaveTo
                End If
            End With

        ElseIf result = Windows.Forms.DialogResult.No Then
            'Choosing no will ignore saving project
            With openFile
                .Filter = "XML files (*.xml)|*.xml"
                .Multiselect = False
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    'Opening the new project
                    AppContext.AppConfig.ProjectInfo = New clsProject(openFile.FileName)
                    ' The caption takes SaveTo from the newly built project, so it shows whatever
                    ' path clsProject sets for the opened file.
                    bbiProjectPath.Caption = My.Resources.ProjectPath & AppContext.AppConfig.ProjectInfo.SaveTo
                    AppContext.AppConfig.ShowAlert(Me, AlertControl1, My.Resources.OpenProject, (AppContext.AppConfig.ProjectInfo.ProjectTitle & " Project Opened."))
                End If
            End With
        Else
            'Choosing cancel will do nothing
        End If

        ' This runs whatever the user chose, Cancel included, so the solutions of whichever
        ' project is now current are opened. In VB, comparing Nothing with "" gives True, so a
        ' Nothing path also skips this step.
        If Not (AppContext.AppConfig.ProjectInfo.SolutionPath = "") Then
            'Opening project solutions
            AppContext.AppConfig.OpenProjectSolutions()
            AppContext.AppConfig.ShowAlert(Me, AlertControl1, My.Resources.Solutions, My.Resources.SolutionLODDone)
        End If

        'Refreshing controls
        Me.tlScheme.Columns.Item(0).SortOrder = Windows.Forms.SortOrder.None
        ' The refresh runs on every path. It passes tlTables as the sender and no event arguments,
        ' right after the sort on tlScheme's first column is cleared.
        RefreshColumnList(tlTables, Nothing)
    End Sub

    Private Sub OnFocusedNodeChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlScheme.FocusedNodeChanged
        ' Any exception, such as CBool failing on a nullable cell that cannot convert, is
        ' discarded. The editor then keeps only the fields filled before the failing line.
        Try
            If Me.tlScheme.FocusedNode Is Nothing Then
                Exit Sub
            End If
            ' A table node fills the table fields from its own cells and clears every column
            ' field, because no column is focused.
            If Me.tlScheme.FocusedNode.Level = 0 Then
                txtTableName.Text = Me.tlScheme.FocusedNode.GetValue(0)
                txtIdentityColumn.Text = Me.tlScheme.FocusedNode.GetValue(2)
                txtTableDescription.Text = Me.tlScheme.FocusedNode.GetValue(7)
                txtIdentityColumn.Properties.Items.Clear()
                For Each r As TreeListNode In tlScheme.FocusedNode.Nodes
                    ' An empty type cell reads as "" and is not offered.
                    If r.GetDisplayText(4).Contains("int") Then
                        txtIdentityColumn.Properties.Items.Add(r.GetValue(3).ToString)
                    End If
                Next
                txtColumnName.Text = String.Empty
                txtColumnDescription.Text = String.Empty
                txtDataType.Text = String.Empty
                txtDataLength.Text = String.Empty
                chkNullable.Checked = False
            ElseIf Me.tlScheme.FocusedNode.Level = 1 Then
                ' For a column node, the table fields come from the parent node, so the editor
                ' shows the owning table alongside the column's own cells.
                txtTableName.Text = Me.tlScheme.FocusedNode.ParentNode.GetValue(0)
                txtIdentityColumn.Text = Me.tlScheme.FocusedNode.ParentNode.GetValue(2)
                txtTableDescription.Text = Me.tlScheme.FocusedNode.ParentNode.GetValue(7)
                txtIdentityColumn.Properties.Items.Clear()
                For Each r As TreeListNode In tlScheme.FocusedNode.ParentNode.Nodes
                    If r.GetDisplayText(4).Contains("int") Then
                        txtIdentityColumn.Properties.Items.Add(r.GetValue(3).ToString)
                    End If
                Next
                txtColumnName.Text = Me.tlScheme.FocusedNode.GetValue(3)
                txtColumnDescription.Text = Me.tlScheme.FocusedNode.GetValue(7)
                txtDataType.Text = Me.tlScheme.FocusedNode.GetValue(4)
                txtDataLength.Text = Me.tlScheme.FocusedNode.GetValue(5)
                ' CBool returns False for Nothing but throws on a value it cannot convert, such as
                ' an empty string, which lands in the Catch above.
                chkNullable.Checked = CBool(Me.tlScheme.FocusedNode.GetValue(6))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every list starts with an empty item, and SelectedIndex 0 selects that blank entry, so the
    ''' type-specific lengths are offered but never filled in automatically. Cases match on position
    ''' in txtDataType's list, so reordering that list's items changes which lengths each type gets.
    ''' An index with no case, for example -1 when nothing is selected, leaves only the blank item.
    ''' </summary>
    Private Sub UpdateDataLengthItems(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDataType.SelectedIndexChanged
        txtDataLength.Properties.Items.Clear()
        txtDataLength.Properties.Items.Add("")
        Select Case txtDataType.SelectedIndex
            Case 0
                txtDataLength.Properties.Items.Add("4")
                txtDataLength.SelectedIndex = 0
            Case 1
                txtDataLength.Properties.Items.Add("2")
                txtDataLength.SelectedIndex = 0
            Case 2
                txtDataLength.Properties.Items.Add("10")
                txtDataLength.SelectedIndex = 0
            Case 3
                txtDataLength.Properties.Items.Add("19")
                txtDataLength.SelectedIndex = 0
            Case 4
                txtDataLength.Properties.Items.Add("255")
                txtDataLength.SelectedIndex = 0
            Case 5
                txtDataLength.Properties.Items.Add("255")
                txtDataLength.SelectedIndex = 0
            Case 6
                txtDataLength.Properties.Items.Add("2000000")
                txtDataLength.SelectedIndex = 0
            Case 7
                txtDataLength.Properties.Items.Add("2000000000")
                txtDataLength.SelectedIndex = 0
            Case 8
                ' From here through Case 10, the entries are text with a unit suffix rather than
                ' bare numbers, so anything reading the length must accept that form.
                txtDataLength.Properties.Items.Add("8 Byte")
                txtDataLength.SelectedIndex = 0
            Case 9
                txtDataLength.Properties.Items.Add("16 Byte")
                txtDataLength.SelectedIndex = 0
            Case 10
                txtDataLength.Properties.Items.Add("24 Byte")
                txtDataLength.SelectedIndex = 0
            Case 11
                txtDataLength.Properties.Items.Add("255")
                txtDataLength.SelectedIndex = 0
            Case 12
                txtDataLength.Properties.Items.Add("4000000")
                txtDataLength.SelectedIndex = 0
            Case 13
                txtDataLength.Properties.Items.Add("255")
                txtDataLength.SelectedIndex = 0
            Case 14
                ' Some entries hold several comma-separated values as a single item, such as
                ' "15,5" here and "1,255,2000000000" below.
                txtDataLength.Properties.Items.Add("15,5")
                txtDataLength.SelectedIndex = 0
            Case 15
                txtDataLength.Properties.Items.Add("1,255,2000000000")
                txtDataLength.SelectedIndex = 0
            Case 16
                txtDataLength.Properties.Items.Add("15,3")
                txtDataLength.SelectedIndex = 0
            Case 17
                ' Cases 17, 18, 20 and 21 offer several lengths to pick from. The first item is
                ' still the blank one, so index 0 selects none of them.
                txtDataLength.Properties.Items.Add("7")
                txtDataLength.Properties.Items.Add("15")
                txtDataLength.Properties.Items.Add("31")
                txtDataLength.Properties.Items.Add("63")
                txtDataLength.SelectedIndex = 0
            Case 18
                txtDataLength.Properties.Items.Add("7")
                txtDataLength.Properties.Items.Add("15")
                txtDataLength.Properties.Items.Add("31")
                txtDataLength.Properties.Items.Add("63")
                ' "myMAX" is added as a literal item next to the numeric lengths, and it is stored
                ' as that text when picked.
                txtDataLength.Properties.Items.Add("myMAX")
                txtDataLength.SelectedIndex = 0
            Case 19
                ' Cases 19, 22 and 26 add a second empty item, so the list holds two blank entries
                ' and nothing else.
                txtDataLength.Properties.Items.Add("")
                txtDataLength.SelectedIndex = 0
            Case 20
                txtDataLength.Properties.Items.Add("7")
                txtDataLength.Properties.Items.Add("15")
                txtDataLength.Properties.Items.Add("31")
                txtDataLength.Properties.Items.Add("63")
                txtDataLength.SelectedIndex = 0
            Case 21
                txtDataLength.Properties.Items.Add("7")
                txtDataLength.Properties.Items.Add("15")
                txtDataLength.Properties.Items.Add("31")
                txtDataLength.Properties.Items.Add("63")
                txtDataLength.Properties.Items.Add("myMAX")
                txtDataLength.SelectedIndex = 0
            Case 22
                txtDataLength.Properties.Items.Add("")
                txtDataLength.SelectedIndex = 0
            Case 23
                txtDataLength.Properties.Items.Add("7")
                txtDataLength.SelectedIndex = 0
            Case 24
                txtDataLength.Properties.Items.Add("8")
                txtDataLength.SelectedIndex = 0
            Case 25
                ' The two items in this case are one numeric length and the literal "myMAX", with
                ' the blank entry still selected.
                txtDataLength.Properties.Items.Add("7000000000")
                txtDataLength.Properties.Items.Add("myMAX")
                txtDataLength.SelectedIndex = 0
            Case 26
                txtDataLength.Properties.Items.Add("")
                txtDataLength.SelectedIndex = 0
        End Select
    End Sub
End Class
