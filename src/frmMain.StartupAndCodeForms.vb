' Main ribbon form logic for project startup, skin persistence, the column-delete command and the
' buttons that open code and SQL generator dialogs. A timer tick keeps the ribbon's enabled state,
' the table and column counters and the window title in step with the project. On each tick it
' also rebuilds AppContext.AppConfig.ProjectInfo.Tables from the tlScheme tree, so the tree's
' content replaces whatever list was there. Every ribbon button handler here first tests the
' active license type against the same five statuses and stops with ALERT_ACCESS_DENIED on a
' match. The skin name travels through the Skin.settings file beside the executable: the gallery
' writes it and form load reads it.
Imports DevExpress.XtraTreeList.Nodes
Imports MZEasyDataBaseSchema.Defines

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Controls are declared WithEvents so the Handles clauses below can attach to them, and the
    ''' timer tick enables or disables most of them together.
    ''' </summary>
    Friend WithEvents dlfSkin As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bbiSaveProject As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSavePup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgDetails As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgTables As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgColumns As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgReport As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiExportToSQLite As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgVBNet As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgSQL As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiCodesVB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gbColumn As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gbTable As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlShortCuts As DevExpress.XtraEditors.PanelControl
    Friend WithEvents bbiDetails As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiColumnDetails As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiCreateSql As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiFilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tlColumns As DevExpress.XtraTreeList.TreeList

    ''' <summary>
    ''' Removes the focused child node of tlScheme after a Yes confirmation, then renumbers what is
    ''' left. Only level-1 nodes, the children of a root node, are accepted. A focused root gets the
    ''' information box, and no focus returns silently. The Catch block is empty, so an exception
    ''' ends the handler quietly with the tree in whatever state it had reached.
    ''' </summary>
    Private Sub DeleteColumn(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiDeleteColumn.ItemClick
        Try
            ' Or does not short-circuit, so GetLicense().GetLicType() is called once for each of
            ' the five comparisons before the result is known.
            If Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_6_Destruction_Totale_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_4_Module_Suppression_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_7_Module_Expire Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_5_Destruction_Totale_Impossible Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_1_NON_DEFINI Then
                frmAlert.ShowMessage(ALERT_ACCESS_DENIED)
                Exit Sub
            End If
            If tlScheme.FocusedNode Is Nothing Then Exit Sub
            If tlScheme.FocusedNode.Level = 1 Then
                If MsgBox("Are you sure you want to delete this table ?", MsgBoxStyle.Question + vbYesNo, "GARTALIN Easy DataBase Schema") = MsgBoxResult.Yes Then
                    ' The parent is captured before deletion because the focused node no longer
                    ' exists afterward, and its remaining siblings are reached through the parent.
                    Dim TableNode As TreeListNode = tlScheme.FocusedNode.ParentNode
                    tlScheme.DeleteSelectedNodes()

                    Dim Node As TreeListNode
                    ' Each remaining sibling gets its new position under the parent written into
                    ' cell 0. For example, deleting the second of four children leaves the three
                    ' others with 0, 1 and 2.
                    For Each Node In TableNode.Nodes
                        Node.SetValue(0, tlScheme.GetNodeIndex(Node))
                    Next

                    Dim Detail As TreeListNode
                    ' The root nodes of tlColumns get the same treatment, with the index looked up
                    ' through tlScheme.GetNodeIndex.
                    For Each Detail In tlColumns.Nodes
                        Detail.SetValue(0, tlScheme.GetNodeIndex(Detail))
                    Next

                End If
            Else
                MsgBox("Please select a table first.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on every timer tick. It sets the enabled state of the ribbon groups, buttons and
    ''' panels, then snapshots tlScheme into a new list of _Table objects and replaces
    ''' ProjectInfo.Tables with it. Last, it updates the two count captions and rebuilds the window
    ''' title.
    ''' </summary>
    Private Sub RefreshTablesAndCaptions(sender As System.Object, e As System.EventArgs) Handles tmrTimer.Tick

        ' An empty SaveTo means no project target is set, so every project command, the filter,
        ' both group boxes and the shortcut panel are disabled. Any other value enables the same
        ' set.
        If AppContext.AppConfig.ProjectInfo.SaveTo = "" Then
            rpgColumns.Enabled = False
            rpgDetails.Enabled = False
            rpgTables.Enabled = False
            bbiSaveProject.Enabled = False

            rpgReport.Enabled = False
            rpgVBNet.Enabled = False
            rpgSQL.Enabled = False

            bbiClose.Enabled = False
            bbiSavePup.Enabled = False
            bbiCodesVB.Enabled = False

            bbiReportAll.Enabled = False
            bbiCreateSql.Enabled = False
            bbiExportToSQLite.Enabled = False

            bbiFilter.Enabled = False

            gbColumn.Enabled = False
            gbTable.Enabled = False
            pnlShortCuts.Enabled = False
        Else
            rpgColumns.Enabled = True
            rpgDetails.Enabled = True
            rpgTables.Enabled = True
            bbiFilter.Enabled = True

            bbiExportToSQLite.Enabled = True

            bbiSaveProject.Enabled = True

            rpgReport.Enabled = True
            rpgVBNet.Enabled = True
            rpgSQL.Enabled = True


            bbiClose.Enabled = True
            bbiSavePup.Enabled = True
            bbiCodesVB.Enabled = True

            bbiReportAll.Enabled = True
            bbiCreateSql.Enabled = True
            gbColumn.Enabled = True
            gbTable.Enabled = True
            pnlShortCuts.Enabled = True
        End If


        ' Each root node is a table: cell 0 holds the name, cell 7 the description and cell 2 the
        ' identity column. Its children are columns, whose cells 0 to 8 go to AddColumn in that
        ' order. The list is built from scratch on each tick, so changes made directly to
        ' ProjectInfo.Tables last only until the next tick.
        Dim Tables As New List(Of _Table)
        Tables.Capacity = 0
        For Index As Integer = 0 To tlScheme.Nodes.Count - 1
            Dim Table As New _Table
            Table.Name = tlScheme.Nodes(Index).GetValue(0)
            Table.Description = tlScheme.Nodes(Index).GetValue(7)
            Table.IdentityColumn = tlScheme.Nodes(Index).GetValue(2)

            For Detail As Integer = 0 To tlScheme.Nodes(Index).Nodes.Count - 1
                Dim Col As TreeListNode = tlScheme.Nodes(Index).Nodes(Detail)
                Table.AddColumn(Col.GetValue(0), Col.GetValue(1), Col.GetValue(2), Col.GetValue(3), Col.GetValue(4), Col.GetValue(5), Col.GetValue(6), Col.GetValue(7), Col.GetValue(8))
            Next
            Tables.Add(Table)
        Next

        AppContext.AppConfig.ProjectInfo.Tables = Tables


        ' For example, two tables with 3 and 4 columns give the captions "2" and "7", and an empty
        ' tree gives "0" for both.
        bbiDetails.Caption = "" & AppContext.AppConfig.ProjectInfo.Tables.Count

        Dim CountColumn As Long = 0
        For Index As Integer = 0 To AppContext.AppConfig.ProjectInfo.Tables.Count - 1
            CountColumn += AppContext.AppConfig.ProjectInfo.Tables(Index).Columns.Count
        Next

        bbiColumnDetails.Caption = "" & CountColumn

        ' With a target set, the title is the project title followed by the expiration text, with
        ' "- " between them only when CheckProjectState returns False. Without a target, only the
        ' expiration text is shown.
        If AppContext.AppConfig.ProjectInfo.SaveTo <> "" Then
            If Not AppContext.AppConfig.ProjectInfo.CheckProjectState Then
                Me.Text = "" & AppContext.AppConfig.ProjectInfo.ProjectTitle & "- " & GetExpirationMessage()
            Else
                Me.Text = "" & AppContext.AppConfig.ProjectInfo.ProjectTitle & GetExpirationMessage()
            End If

        Else
            Me.Text = "" & GetExpirationMessage()
        End If

    End Sub

    ''' <summary>
    ''' A new frmVBNet is created on each click and shown modally, so no state from an earlier
    ''' dialog instance carries over.
    ''' </summary>
    Private Sub ShowVBNetCodesForm(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCodesVB.ItemClick
        If Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_6_Destruction_Totale_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_4_Module_Suppression_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_7_Module_Expire Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_5_Destruction_Totale_Impossible Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_1_NON_DEFINI Then
            frmAlert.ShowMessage(ALERT_ACCESS_DENIED)
            Exit Sub
        End If
        Dim frmVBCode As New frmVBNet
        frmVBCode.ShowDialog()
    End Sub

    ''' <summary>
    ''' Startup applies the stored skin and warns about demo days or a hardware ID mismatch. It then
    ''' loads a project given on the command line and rebuilds the columns of the two log tables.
    ''' </summary>
    Private Sub LoadApplicationState(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' ReadAllText raises an exception when Skin.settings is absent, and this handler has no
        ' Try. Trim drops surrounding whitespace so a trailing newline does not become part of the
        ' skin name.
        Dim Selected As String = FileIO.FileSystem.ReadAllText(Application.StartupPath & "\Skin.settings").Trim

        ' The stored name "GARTALIN Data" maps to "Office 2010 Blue". Any other text is used as the
        ' skin name unchanged.
        If Selected = "GARTALIN Data" Then
            dlfSkin.LookAndFeel.SkinName = "Office 2010 Blue"
        Else
            dlfSkin.LookAndFeel.SkinName = Selected
        End If

        ' Remaining days are ExpirationDays minus days since installation plus 1. With 30 and 10
        ' the message says 21 days, and with 30 and 0 it says 31.
        If Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_2_Demo_Nb_Jour_Limites Then
            frmAlert.ShowMessage("You have " & Licensing.ActiveSession.GetLicense().ExpirationDays - Licensing.ActiveSession.GetLicense().GetNbrDaysFromInstallation() + 1 & " days to test the module.")
        ElseIf Licensing.ActiveSession.GetLicense().HardwareID <> HardwareInfo.DesktopIdentity.GenDesktopID(True, False, False, True, False, False) Then
            frmAlert.ShowMessage("Your registration key does not seem to be suitable for your system.")
        End If

        ' Element 0 of GetCommandLineArgs is the program itself, so a length above 1 means an
        ' argument was passed. Only the first argument is used, as the path for a new clsProject
        ' that replaces ProjectInfo.
        If System.Environment.GetCommandLineArgs.Length > 1 Then
            AppContext.AppConfig.ProjectInfo = New clsProject(System.Environment.GetCommandLineArgs(1))
            bbiProjectPath.Caption = "Current target " & AppContext.AppConfig.ProjectInfo.SaveTo
        End If

        ' Columns are cleared before being added because DataColumnCollection.Add throws on a name
        ' already present. Clearing also makes the schema come out the same whatever columns were
        ' there before.
        AppContext.AppConfig.TableLog.Columns.Clear()
        AppContext.AppConfig.TableLog.Columns.Add("Name", Type.GetType("System.String"))
        AppContext.AppConfig.TableLog.Columns.Add("AddDate", Type.GetType("System.DateTime"))

        AppContext.AppConfig.TableLogDetail.Columns.Clear()
        AppContext.AppConfig.TableLogDetail.Columns.Add("Name", Type.GetType("System.String"))
        AppContext.AppConfig.TableLogDetail.Columns.Add("AddDate", Type.GetType("System.DateTime"))

        ' TableLogDetail gets two more DateTime columns, giving it four columns against TableLog's
        ' two.
        AppContext.AppConfig.TableLogDetail.Columns.Add("AuthorizeNull", Type.GetType("System.DateTime"))
        AppContext.AppConfig.TableLogDetail.Columns.Add("Generated", Type.GetType("System.DateTime"))

    End Sub


    ''' <summary>
    ''' Unlike the ribbon command handlers, this one has no license check, so the skin choice is
    ''' saved in any license state.
    ''' </summary>
    Private Sub SaveSkinSelection(sender As System.Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiSkins.GalleryItemClick
        Dim Selected As String = e.Item.Caption
        ' The file is overwritten, not appended. The gallery caption is stored as-is, and
        ' LoadApplicationState reads it back as the skin name, so captions must be valid skin
        ' names or "GARTALIN Data".
        FileIO.FileSystem.WriteAllText(Application.StartupPath & "\Skin.settings", Selected, False)
    End Sub

    ''' <summary>
    ''' Although it handles bbiReloadObjects, this handler writes the project. With a SolutionPath
    ''' set, it calls ExportProjectFile and then shows an AlertControl1 notice. With an empty
    ''' SolutionPath, the click does nothing after the license check.
    ''' </summary>
    Private Sub SaveSolution(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiReloadObjects.ItemClick
        If Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_6_Destruction_Totale_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_4_Module_Suppression_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_7_Module_Expire Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_5_Destruction_Totale_Impossible Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_1_NON_DEFINI Then
            frmAlert.ShowMessage(ALERT_ACCESS_DENIED)
            Exit Sub
        End If
        If AppContext.AppConfig.ProjectInfo.SolutionPath <> "" Then
            AppContext.AppConfig.ExportProjectFile()
            AppContext.AppConfig.ShowInsertLine(Me, AlertControl1, "Tables CodesVB", "The tables program, is registered on the ")
        End If
    End Sub

    ''' <summary>
    ''' Opens a new frmModule modally once the license check passes.
    ''' </summary>
    Private Sub ShowModuleForm(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiHelpModule.ItemClick
        If Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_6_Destruction_Totale_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_4_Module_Suppression_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_7_Module_Expire Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_5_Destruction_Totale_Impossible Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_1_NON_DEFINI Then
            frmAlert.ShowMessage(ALERT_ACCESS_DENIED)
            Exit Sub
        End If
        Dim frm As New frmModule
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a new frmDataBaseScheme modally once the license check passes.
    ''' </summary>
    Private Sub ShowDatabaseSchemeForm(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiScheme.ItemClick
        If Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_6_Destruction_Totale_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_4_Module_Suppression_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_7_Module_Expire Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_5_Destruction_Totale_Impossible Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_1_NON_DEFINI Then
            frmAlert.ShowMessage(ALERT_ACCESS_DENIED)
            Exit Sub
        End If
        Dim frm As New frmDataBaseScheme
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a new frmCreateSQLScript modally. The same bbiCreateSql button is disabled by the
    ''' timer whenever SaveTo is empty.
    ''' </summary>
    Private Sub ShowCreateSqlScriptForm(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCreateSql.ItemClick
        If Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_6_Destruction_Totale_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_4_Module_Suppression_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_7_Module_Expire Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_5_Destruction_Totale_Impossible Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_1_NON_DEFINI Then
            frmAlert.ShowMessage(ALERT_ACCESS_DENIED)
            Exit Sub
        End If
        Dim frm As New frmCreateSQLScript
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a new frmDropSQL modally once the license check passes.
    ''' </summary>
    Private Sub ShowDropSqlForm(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiDrop.ItemClick
        If Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_6_Destruction_Totale_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_4_Module_Suppression_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_7_Module_Expire Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_5_Destruction_Totale_Impossible Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_1_NON_DEFINI Then
            frmAlert.ShowMessage(ALERT_ACCESS_DENIED)
            Exit Sub
        End If
        Dim frm As New frmDropSQL
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a new frmDropAndCreate modally once the license check passes. Like the other dialog
    ''' handlers, it blocks until the dialog closes.
    ''' </summary>
    Private Sub ShowDropAndCreateForm(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiDropAndCreate.ItemClick
        If Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_6_Destruction_Totale_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_4_Module_Suppression_Du_Module Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_7_Module_Expire Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_5_Destruction_Totale_Impossible Or Licensing.ActiveSession.GetLicense().GetLicType() = LicenseModel.LicenseStatus.O_1_NON_DEFINI Then
            frmAlert.ShowMessage(ALERT_ACCESS_DENIED)
            Exit Sub
        End If
        Dim frm As New frmDropAndCreate
        frm.ShowDialog()
    End Sub


End Class
