' Stand-in for the DevExpress reports, an outside component that cannot be had here. Only the
' members that the program calls exist. A layout (.repx) is a small XML file:
'   <Report Title="...">
'     <Parameter Name="..." Description="..." />          one per parameter, in order
'     <Column Field="..." Caption="..." Width="..." />     one per column; Field names a column of
'   </Report>                                              the DataSource table, Width is in characters
' The report is plain text: the title, a line per parameter, a header line and a line per row.
' PdfPig writes it as a PDF; the preview shows the same lines in a window.
Imports UglyToad.PdfPig.Content
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Fonts.Standard14Fonts
Imports UglyToad.PdfPig.Writer

Namespace DevExpress.XtraReports.Parameters

    Public Class Parameter
        Public Property Name As String
        Public Property Description As String
        Public Property Value As Object
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Class XtraReport
        Inherits System.ComponentModel.Component

        Public Property Name As String
        Public Property DataSource As Object
        Public Property RequestParameters As Boolean = True
        Public ReadOnly Property Parameters As New List(Of Parameters.Parameter)

        Private _title As String = ""
        Private _columns As New List(Of System.Xml.Linq.XElement)

        ''' <summary>
        ''' Reads the layout; a missing or malformed file throws.
        ''' </summary>
        Public Sub LoadLayout(ByVal fileName As String)
            Dim layout As System.Xml.Linq.XElement = System.Xml.Linq.XElement.Load(fileName)
            _title = layout.@Title
            Parameters.Clear()
            For Each item As System.Xml.Linq.XElement In layout.<Parameter>
                Parameters.Add(New Parameters.Parameter With {.Name = item.@Name, .Description = item.@Description})
            Next
            _columns = layout.<Column>.ToList()
        End Sub

        ''' <summary>
        ''' The report's text, a line each, every cell padded to its column's width; a longer value
        ''' is shown whole and pushes the rest of its line to the right.
        ''' </summary>
        Friend Function Lines() As List(Of String)
            Dim result As New List(Of String) From {_title}
            For Each item As Parameters.Parameter In Parameters
                result.Add(item.Description & ": " & Convert.ToString(item.Value))
            Next
            result.Add("")
            result.Add(String.Join(" ", _columns.Select(Function(c) Cell(c.@Caption, c))))
            For Each row As DataRow In CType(DataSource, DataTable).Rows
                result.Add(String.Join(" ", _columns.Select(Function(c) Cell(Convert.ToString(row(c.@Field)), c))))
            Next
            Return result
        End Function

        Private Shared Function Cell(ByVal text As String, ByVal column As System.Xml.Linq.XElement) As String
            Dim width As Integer = CInt(column.@Width)
            Return text.PadRight(width)
        End Function

        ''' <summary>
        ''' Writes the report's lines to a PDF in Courier on landscape A4 pages. The font has only
        ''' the printable ASCII characters: others are written as "?".
        ''' </summary>
        Public Sub ExportToPdf(ByVal fileName As String)
            Dim builder As New PdfDocumentBuilder
            Dim font As PdfDocumentBuilder.AddedFont = builder.AddStandard14Font(Standard14Font.Courier)
            Dim page As PdfPageBuilder = Nothing
            Dim y As Double = 0
            For Each line As String In Lines()
                If y < 36 Then
                    page = builder.AddPage(PageSize.A4, False)
                    y = page.PageSize.Height - 36
                End If
                page.AddText(New String(line.Select(Function(c) If(c >= " "c AndAlso c <= "~"c, c, "?"c)).ToArray()), 8, New PdfPoint(36, y), font)
                y -= 11
            Next
            IO.File.WriteAllBytes(fileName, builder.Build())
        End Sub
    End Class

    Public Class ReportPrintTool
        Inherits System.ComponentModel.Component

        Private ReadOnly _report As XtraReport

        Public Sub New(ByVal report As XtraReport)
            _report = report
        End Sub

        Public Property AutoShowParametersPanel As Boolean

        ''' <summary>
        ''' Shows the report's lines in a window captioned with its name, without waiting for it
        ''' to close (as DevExpress's ShowPreview does).
        ''' </summary>
        Public Sub ShowPreview()
            Dim preview As New Form With {.Text = _report.Name, .Size = New Size(1150, 600), .StartPosition = FormStartPosition.CenterScreen}
            Dim page As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9), .Text = String.Join(vbCrLf, _report.Lines())}
            preview.Controls.Add(page)
            preview.Show()
            page.Select(0, 0)
        End Sub
    End Class

End Namespace
