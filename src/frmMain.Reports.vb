' Builds schema documentation reports from the tlScheme tree, where each top-level node stands for
' a table and its child nodes for that table's columns. Three ribbon handlers share the same
' licence gate, load a report layout from the report folder beside the executable, copy node
' values into a DataTable and bind it as the report's data source. The two whole-scheme handlers
' focus every table node in turn and drive beiProgressAction as a percentage bar.
' PreviewSchemeReport and PreviewTableReport open a preview, while ExportAllTablesToPdf writes a
' PDF to a path the user chooses.
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.IO
Imports System.Resources

Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.ViewInfo

Imports Microsoft.SqlServer.Management.Common
Imports Microsoft.SqlServer.Management.Smo

Imports MZEasyDataBaseSchema.Common


Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Declare"

    ''' <summary>
    ''' Bar item used as a progress bar while whole-scheme reports are built: EditValue holds a
    ''' percentage from 0 to 100, and Visibility shows it during the table loop and hides it
    ''' afterwards.
    ''' </summary>
    Friend WithEvents beiProgressAction As DevExpress.XtraBars.BarEditItem

#End Region

    ''' <summary>
    ''' Flattens every table into one row per column, repeating the table's name and description on
    ''' each row, then previews the result with rptDataBaseSchema.
    ''' </summary>
    Private Sub PreviewSchemeReport(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiReportAll.ItemClick
        ' Blocked, expired, revoked, invalid and not-activated licences only show a message.
        ' Because Or is used rather than OrElse, all five comparisons run and the status is
        ' fetched once per comparison.
        If (Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Blocked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Expired Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Revoked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Invalid Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.NotActivated) Then
            frmAlert.ShowMessage(strInValidLicense)
        Else

            Dim rpt As DevExpress.XtraReports.UI.XtraReport

            ' Column names come from shared constants, and column types are resolved by type name
            ' through Type.GetType.
            Dim dtbPrint As New DataTable

            dtbPrint.Columns.Add(strPosition, System.Type.GetType(strSystemString))

            dtbPrint.Columns.Add(strTableName, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strTableDescription, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strColumnName, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strPrimaryKey, System.Type.GetType(strSystemBoolean))
            dtbPrint.Columns.Add(strDataType, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strDataLength, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strAllowNulls, System.Type.GetType(strSystemBoolean))
            dtbPrint.Columns.Add(strDescription, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strRelatedColumn, System.Type.GetType(strSystemString))

            beiProgressAction.EditValue = 0

            Me.beiProgressAction.Caption = "Creating ..."


            rpt = New DevExpress.XtraReports.UI.XtraReport

            ' The layout file decides how the rows look, so this path must exist under the startup
            ' folder at run time.
            rpt.LoadLayout(Application.StartupPath & "\report\rptDataBaseSchema.repx")

            beiProgressAction.Visibility = BarItemVisibility.Always
            For i As Integer = 0 To tlScheme.Nodes.Count - 1
                ' Division with / is floating-point here. With 5 tables, i = 0, 2 and 4 give 0, 50
                ' and 100 percent. A single table would divide by zero, so it is shown as 100
                ' directly.
                beiProgressAction.EditValue = If(tlScheme.Nodes.Count > 1, i / (tlScheme.Nodes.Count - 1) * 100, 100)
                ' Lets the form repaint the progress bar between tables, because this loop runs on
                ' the UI thread.
                Application.DoEvents()
                ' Moving focus through every table leaves the last table focused afterwards, which
                ' is the node PreviewTableReport would then report on.
                tlScheme.FocusedNode = tlScheme.Nodes(i)
                ' Parameters are filled in code, so the preview must not prompt the user for them.
                rpt.RequestParameters = False
                For j As Integer = 0 To tlScheme.FocusedNode.Nodes.Count - 1
                    Dim node As TreeListNode = tlScheme.FocusedNode.Nodes(j)

                    ' Rows.Add fills columns by position, so this order must match the columns
                    ' added above. The table's values 0 and 7 go under strTableName and
                    ' strTableDescription. The column's values 1 and 6 land in the Boolean columns
                    ' strPrimaryKey and strAllowNulls.
                    dtbPrint.Rows.Add(node.GetValue(0), tlScheme.Nodes(i).GetValue(0), tlScheme.Nodes(i).GetValue(7), node.GetValue(3), node.GetValue(1), node.GetValue(4), node.GetValue(5), node.GetValue(6), node.GetValue(7), node.GetValue(8))

                Next

            Next

            ' The layout's first parameter receives the project title.
            rpt.Parameters(0).Value = AppContext.AppConfig.ProjectInfo.ProjectTitle

            rpt.DataSource = dtbPrint


            Dim printTool As New ReportPrintTool(rpt)

            rpt.Name = AppContext.AppConfig.ProjectInfo.ProjectTitle & "__StructureAllTable"

            ' Keeps the parameters panel closed because the values were already supplied above.
            printTool.AutoShowParametersPanel = False

            printTool.ShowPreview()
            beiProgressAction.Visibility = BarItemVisibility.Never

        End If
    End Sub

    ''' <summary>
    ''' Reports only the focused node: its values 0 and 7 go into the layout's two parameters, and
    ''' its child nodes become the rows. A focused node without children produces an empty table.
    ''' </summary>
    Private Sub PreviewTableReport(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiReportSelected.ItemClick
        If (Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Blocked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Expired Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Revoked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Invalid Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.NotActivated) Then
            frmAlert.ShowMessage(strInValidLicense)
        Else
            ' With nothing focused there is no table to report, so the handler does nothing.
            If tlScheme.FocusedNode Is Nothing Then Exit Sub

            Dim rpt As New DevExpress.XtraReports.UI.XtraReport

            rpt.LoadLayout(Application.StartupPath & "\report\rptTableStructure.repx")


            rpt.Parameters(0).Value = tlScheme.FocusedNode.GetValue(0)
            rpt.Parameters(1).Value = tlScheme.FocusedNode.GetValue(7)


            rpt.RequestParameters = False


            ' Same columns as the whole-scheme table but without the table name and description,
            ' because those travel in the report parameters instead.
            Dim dtbPrint As New DataTable



            dtbPrint.Columns.Add(strPosition, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strColumnName, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strPrimaryKey, System.Type.GetType(strSystemBoolean))
            dtbPrint.Columns.Add(strDataType, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strDataLength, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strAllowNulls, System.Type.GetType(strSystemBoolean))
            dtbPrint.Columns.Add(strDescription, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strRelatedColumn, System.Type.GetType(strSystemString))

            For j As Integer = 0 To tlScheme.FocusedNode.Nodes.Count - 1
                Dim node As TreeListNode = tlScheme.FocusedNode.Nodes(j)

                ' Positional order must match the eight columns above: position, name, primary
                ' key, data type, length, allow nulls, description, related column.
                dtbPrint.Rows.Add(node.GetValue(0), node.GetValue(3), node.GetValue(1), node.GetValue(4), node.GetValue(5), node.GetValue(6), node.GetValue(7), node.GetValue(8))
            Next


            rpt.DataSource = dtbPrint


            Dim printTool As New ReportPrintTool(rpt)

            ' Names the report after the focused table's value 0.
            rpt.Name = CStr(tlScheme.FocusedNode.GetValue(0))


            printTool.AutoShowParametersPanel = False


            printTool.ShowPreview()
        End If
    End Sub

    ''' <summary>
    ''' Builds the same flattened table as PreviewSchemeReport, but writes it straight to a PDF file
    ''' and then offers to open it.
    ''' </summary>
    Private Sub ExportAllTablesToPdf(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If (Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Blocked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Expired Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Revoked Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.Invalid Or Licensing.ActiveSession.GetLicense().GetStatus() = LicenseModel.LicenseStatus.NotActivated) Then
            frmAlert.ShowMessage(strInValidLicense)
        Else

            Dim SaveDialog As New SaveFileDialog

            Dim dtbPrint As New DataTable

            dtbPrint.Columns.Add(strPosition, System.Type.GetType(strSystemString))

            dtbPrint.Columns.Add(strTableName, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strTableDescription, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strColumnName, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strPrimaryKey, System.Type.GetType(strSystemBoolean))
            dtbPrint.Columns.Add(strDataType, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strDataLength, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strAllowNulls, System.Type.GetType(strSystemBoolean))
            dtbPrint.Columns.Add(strDescription, System.Type.GetType(strSystemString))
            dtbPrint.Columns.Add(strRelatedColumn, System.Type.GetType(strSystemString))

            beiProgressAction.EditValue = 0

            Me.beiProgressAction.Caption = "Creating ..."


            Dim rpt As New DevExpress.XtraReports.UI.XtraReport

            rpt.LoadLayout(Application.StartupPath & "\report\rptDataBaseSchema.repx")

            ' The bar is shown before the save dialog opens, and the final lines hide it again
            ' whether or not the user cancels.
            beiProgressAction.Visibility = BarItemVisibility.Always

            SaveDialog.Filter = "PDF (*.pdf)|*.pdf"
            ' The suggested file name matches the report name used by the whole-scheme preview.
            SaveDialog.FileName = AppContext.AppConfig.ProjectInfo.ProjectTitle & "__StructureAllTable"


            ' Only a confirmed save path leads to data being collected and exported. Cancelling
            ' skips straight to disposal.
            If (SaveDialog.ShowDialog = System.Windows.Forms.DialogResult.OK) Then

                Dim i As Integer
                For i = 0 To tlScheme.Nodes.Count - 1
                    beiProgressAction.EditValue = If(tlScheme.Nodes.Count > 1, i / (tlScheme.Nodes.Count - 1) * 100, 100)
                    Application.DoEvents()
                    tlScheme.FocusedNode = tlScheme.Nodes(i)
                    rpt.RequestParameters = False
                    For j As Integer = 0 To tlScheme.FocusedNode.Nodes.Count - 1
                        Dim node As TreeListNode = tlScheme.FocusedNode.Nodes(j)

                        dtbPrint.Rows.Add(node.GetValue(0), tlScheme.Nodes(i).GetValue(0), tlScheme.Nodes(i).GetValue(7), node.GetValue(3), node.GetValue(1), node.GetValue(4), node.GetValue(5), node.GetValue(6), node.GetValue(7), node.GetValue(8))

                    Next

                Next

                rpt.Parameters(0).Value = AppContext.AppConfig.ProjectInfo.ProjectTitle

                rpt.DataSource = dtbPrint


                Dim printTool As New ReportPrintTool(rpt)

                rpt.Name = AppContext.AppConfig.ProjectInfo.ProjectTitle & "__StructureAllTable"

                printTool.AutoShowParametersPanel = False

                ' The PDF is written from the report itself; the print tool is never shown and is
                ' only disposed.
                rpt.ExportToPdf(SaveDialog.FileName)
                printTool.Dispose()

                If (DevExpress.XtraEditors.XtraMessageBox.Show("Export completed. Do you want to open the file?", "Export", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes) Then
                    ' Hands the saved path to the shell, which opens it with the program
                    ' registered for PDF files.
                    Process.Start(SaveDialog.FileName)
                End If

            End If

            ' Runs on both the export and cancel paths, so the report is released either way.
            rpt.Dispose()
            beiProgressAction.Visibility = BarItemVisibility.Never

        End If
    End Sub

End Class
