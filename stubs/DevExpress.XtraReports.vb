' Stand-in for the DevExpress reports, an outside component that cannot be had here. Only the
' members that the program calls exist.
Namespace DevExpress.XtraReports.Parameters

    Public Class Parameter
        Public Property Name As String
        Public Property Value As Object
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Class XtraReport
        Public Property Name As String
        Public Property DataSource As Object
        Public Property RequestParameters As Boolean = True
        Public ReadOnly Property Parameters As New List(Of Parameters.Parameter)

        Public Sub LoadLayout(ByVal fileName As String)
        End Sub

        Public Sub ExportToPdf(ByVal fileName As String)
        End Sub
    End Class

    Public Class ReportPrintTool
        Private ReadOnly _report As XtraReport

        Public Sub New(ByVal report As XtraReport)
            _report = report
        End Sub

        Public Property AutoShowParametersPanel As Boolean

        Public Sub ShowPreview()
        End Sub
    End Class

End Namespace
