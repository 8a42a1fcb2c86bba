''' <summary>
''' Dialog that shows CodeBuilder's Visual Basic classes for the open project's tables.
''' </summary>
Public Class frmVBNet
    Inherits frmScriptView

    Public Sub New()
        Text = "Visual Basic classes"
        txtScript.Text = CodeBuilder.VbClasses(AppContext.AppConfig.ProjectInfo.Tables)
    End Sub

End Class
