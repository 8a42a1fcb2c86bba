Public Class frmImportSQL
    Inherits Form
End Class
