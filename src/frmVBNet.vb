Public Class frmVBNet

    Public Sub New()
        InitializeComponent()
        txtScript.Text = CodeBuilder.VbClasses(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
