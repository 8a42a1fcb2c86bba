Public Class frmCreateSQLScript

    Public Sub New()
        InitializeComponent()
        txtScript.Text = CodeBuilder.CreateScript(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
