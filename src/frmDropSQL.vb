''' <summary>
''' Shows DropScript's DROP TABLE statements for the project's Tables, built at construction.
''' </summary>
Public Class frmDropSQL
    Inherits frmScriptView

    Public Sub New()
        Text = "Drop script"
        txtScript.Text = CodeBuilder.DropScript(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
