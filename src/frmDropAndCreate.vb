''' <summary>
''' Shows DropScript then CreateScript for the project's Tables, so each table is dropped before
''' being recreated.
''' </summary>
Public Class frmDropAndCreate
    Inherits frmScriptView

    Public Sub New()
        Text = "Drop and create script"
        txtScript.Text = CodeBuilder.DropScript(AppContext.AppConfig.ProjectInfo.Tables) & CodeBuilder.CreateScript(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
