Public Class frmSelectCommand
    Inherits Form
End Class
