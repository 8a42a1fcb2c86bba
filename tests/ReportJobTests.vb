Imports DevExpress.XtraReports.UI
Imports MZEasyDataBaseSchema
Imports MZEasyDataBaseSchema.Common

''' <summary>
''' The report jobs, each from the first line behind its licence check: the shipped layout is
''' loaded from beside the executable and given what the handler gives it.
''' </summary>
Public Class ReportJobTests

    ' One table, so the handlers' progress is 0 / 0; its column name is longer than the layouts' widths.
    Private Const LoansProject As String =
        "<Project Title=""Loans"" SolutionPath=""""><Table Name=""Borrowers"" Description=""Who borrows"" IdentityColumn=""BorrowerID"">" &
        "<Column ID=""0"" PrimaryKey=""true"" Name=""BorrowerID"" DataType=""int"" DataLength=""4"" AllowNulls=""false"" />" &
        "<Column ID=""1"" PrimaryKey=""false"" Name=""BorrowerPostalAddressLine"" DataType=""nvarchar"" DataLength=""200"" AllowNulls=""true"" />" &
        "</Table></Project>"

    ''' <summary>
    ''' The table that PreviewSchemeReport and ExportAllTablesToPdf build, moving the progress bar as
    ''' they do: a row per column of every table in tlScheme.
    ''' </summary>
    Private Shared Function SchemaTable() As DataTable
        ' The columns follow the layout's field order. Only PrimaryKey and AllowNulls are Boolean;
        ' every other column is a String.
        Dim dtbPrint As DataTable = NewTable(strPosition, strTableName, strTableDescription, strColumnName, strPrimaryKey, strDataType, strDataLength, strAllowNulls, strDescription, strRelatedColumn)
        For i As Integer = 0 To Main.tlScheme.Nodes.Count - 1
            ' The percent is i / (n - 1) * 100, so with three tables it runs 0, 50, 100. A single
            ' table goes straight to 100, so the division by n - 1 = 0 is never done.
            Main.beiProgressAction.EditValue = If(Main.tlScheme.Nodes.Count > 1, i / (Main.tlScheme.Nodes.Count - 1) * 100, 100)
            ' Each table is focused before its column nodes are read through FocusedNode.
            Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(i)
            For Each node As DevExpress.XtraTreeList.Nodes.TreeListNode In Main.tlScheme.FocusedNode.Nodes
                ' From a column node: 0 position, 3 name, 1 key, 4 type, 5 length, 6 nulls, 7
                ' description, 8 related column. From the table node: 0 name and 7 description.
                dtbPrint.Rows.Add(node.GetValue(0), Main.tlScheme.Nodes(i).GetValue(0), Main.tlScheme.Nodes(i).GetValue(7), node.GetValue(3), node.GetValue(1), node.GetValue(4), node.GetValue(5), node.GetValue(6), node.GetValue(7), node.GetValue(8))
            Next
        Next
        Return dtbPrint
    End Function

    Private Shared Function NewTable(ByVal ParamArray names As String()) As DataTable
        Dim dtbPrint As New DataTable
        For Each name As String In names
            dtbPrint.Columns.Add(name, System.Type.GetType(If(name = strPrimaryKey OrElse name = strAllowNulls, strSystemBoolean, strSystemString)))
        Next
        Return dtbPrint
    End Function

    ''' <summary>
    ''' Shows the report as the handlers do and returns the text of its window, closing it.
    ''' </summary>
    Private Shared Function PreviewText(ByVal rpt As XtraReport) As String
        Dim printTool As New ReportPrintTool(rpt)
        printTool.AutoShowParametersPanel = False
        printTool.ShowPreview()
        ' The preview is found by a window text equal to the report name, so rpt.Name must be set
        ' before the call.
        Dim preview As Form = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Text = rpt.Name)
        ' The preview is not modal, as with ShowPreview, so the test can go on while it is open.
        Assert.False(preview.Modal)
        Dim text As String = preview.Controls(0).Text
        preview.Close()
        Return text
    End Function

    ''' <summary>
    ''' Writes the report to a PDF, checks that poppler renders it, and returns its text.
    ''' </summary>
    Private Shared Function PdfText(ByVal rpt As XtraReport) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
        rpt.ExportToPdf(file)
        ' An exit code of 0 from pdftoppm shows the PDF renders; its PNG is written beside the
        ' PDF.
        Assert.Equal(0, Run("pdftoppm", "-r 20 -png -singlefile " & file & " " & file))
        Dim text As String = Nothing
        ' The "-" target makes pdftotext write the text to standard output.
        Run("pdftotext", file & " -", text)
        Return text
    End Function

    Private Shared Function Run(ByVal program As String, ByVal arguments As String, Optional ByRef output As String = Nothing) As Integer
        Using p As Process = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' All of the output is read before waiting, so a full pipe cannot leave the child
            ' blocked and the wait hanging.
            output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    <Fact>
    Public Sub SchemaReportPreviewShowsEveryTablesColumns()
        OpenProject()
        Dim rpt As New XtraReport
        rpt.LoadLayout(Application.StartupPath & "\report\rptDataBaseSchema.repx")
        rpt.RequestParameters = False
        ' Parameter 0 takes the project title, shown as "Project: Shop".
        rpt.Parameters(0).Value = AppContext.AppConfig.ProjectInfo.ProjectTitle
        rpt.DataSource = SchemaTable()
        rpt.Name = AppContext.AppConfig.ProjectInfo.ProjectTitle & "__StructureAllTable"
        Dim text As String = PreviewText(rpt)
        For Each expected As String In {"Project: Shop", "Related column", "Customers", "FullName", "Orders", "Placed", "Customers.CustomerID"}
            Assert.Contains(expected, text)
        Next
        ' The same report object gets new data, and the long column name must appear whole, not
        ' cut at the layout width.
        OpenProject(LoansProject)
        rpt.DataSource = SchemaTable()
        Assert.Contains("BorrowerPostalAddressLine", PreviewText(rpt))
    End Sub

    <Fact>
    Public Sub TableReportShowsAndPrintsTheFocusedTable()
        OpenProject()
        ' Nodes(1) is Orders, so only its columns are expected.
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(1)
        Dim rpt As New XtraReport
        rpt.LoadLayout(Application.StartupPath & "\report\rptTableStructure.repx")
        ' Parameter 0 is the table name and parameter 1 its description, shown as "Table:" and
        ' "Description:".
        rpt.Parameters(0).Value = Main.tlScheme.FocusedNode.GetValue(0)
        rpt.Parameters(1).Value = Main.tlScheme.FocusedNode.GetValue(7)
        rpt.RequestParameters = False
        Dim dtbPrint As DataTable = NewTable(strPosition, strColumnName, strPrimaryKey, strDataType, strDataLength, strAllowNulls, strDescription, strRelatedColumn)
        For Each node As DevExpress.XtraTreeList.Nodes.TreeListNode In Main.tlScheme.FocusedNode.Nodes
            dtbPrint.Rows.Add(node.GetValue(0), node.GetValue(3), node.GetValue(1), node.GetValue(4), node.GetValue(5), node.GetValue(6), node.GetValue(7), node.GetValue(8))
        Next
        rpt.DataSource = dtbPrint
        rpt.Name = CStr(Main.tlScheme.FocusedNode.GetValue(0))
        ' The preview and the PDF must hold the same texts. FullName belongs only to Customers, so
        ' it must appear in neither.
        For Each text As String In {PreviewText(rpt), PdfText(rpt)}
            For Each expected As String In {"Table: Orders", "Description: What they buy", "Related column", "OrderID", "Placed", "datetime"}
                Assert.Contains(expected, text)
            Next
            Assert.DoesNotContain("FullName", text)
        Next
    End Sub

    <Fact>
    Public Sub SchemaPdfHoldsEveryTablesColumns()
        OpenProject()
        Dim rpt As New XtraReport
        rpt.LoadLayout(Application.StartupPath & "\report\rptDataBaseSchema.repx")
        rpt.RequestParameters = False
        rpt.Parameters(0).Value = AppContext.AppConfig.ProjectInfo.ProjectTitle
        rpt.DataSource = SchemaTable()
        rpt.Name = AppContext.AppConfig.ProjectInfo.ProjectTitle & "__StructureAllTable"
        Dim text As String = PdfText(rpt)
        For Each expected As String In {"Database schema", "Project: Shop", "Related column", "CustomerID", "FullName", "OrderID", "Placed", "Customers.CustomerID"}
            Assert.Contains(expected, text)
        Next
        OpenProject(LoansProject)
        rpt.DataSource = SchemaTable()
        text = PdfText(rpt)
        ' The Loans project has one table, so its progress goes straight to 100, and the long
        ' column name must come through whole in the PDF.
        Assert.Contains("BorrowerID", text)
        Assert.Contains("BorrowerPostalAddressLine", text)

    End Sub

End Class
