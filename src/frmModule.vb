Public Class frmModule
    Inherits Form
End Class
