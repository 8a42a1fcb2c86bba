Public Class frmModule

    Public Sub New()
        InitializeComponent()
        txtScript.Text = CodeBuilder.HelperModule(AppContext.AppConfig.ProjectInfo.ProjectTitle, AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
