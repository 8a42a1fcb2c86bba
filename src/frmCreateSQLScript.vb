''' <summary>
''' Shows CreateScript's output for the project's Tables, built once at construction.
''' </summary>
Public Class frmCreateSQLScript
    Inherits frmScriptView

    Public Sub New()
        Text = "Create script"
        txtScript.Text = CodeBuilder.CreateScript(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
