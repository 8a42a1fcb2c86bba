''' <summary>
''' Shows SchemeClasses' column-position classes for the project's Tables, built at construction.
''' </summary>
Public Class frmDataBaseScheme
    Inherits frmScriptView

    Public Sub New()
        Text = "Database scheme"
        txtScript.Text = CodeBuilder.SchemeClasses(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
