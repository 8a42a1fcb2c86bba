Public Class frmDropAndCreate

    Public Sub New()
        InitializeComponent()
        txtScript.Text = CodeBuilder.DropScript(AppContext.AppConfig.ProjectInfo.Tables) & CodeBuilder.CreateScript(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
