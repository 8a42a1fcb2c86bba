Public Class frmDropSQL

    Public Sub New()
        InitializeComponent()
        txtScript.Text = CodeBuilder.DropScript(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
