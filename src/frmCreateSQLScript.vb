Public Class frmCreateSQLScript
    Inherits Form
End Class
