Public Class frmDataBaseScheme

    Public Sub New()
        InitializeComponent()
        txtScript.Text = CodeBuilder.SchemeClasses(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
