''' <summary>
''' Dialog that shows the helper module CodeBuilder builds from the open project's title and tables.
''' </summary>
Public Class frmModule
    Inherits frmScriptView

    Public Sub New()
        Text = "Helper module"
        txtScript.Text = CodeBuilder.HelperModule(AppContext.AppConfig.ProjectInfo.ProjectTitle, AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
