Public Class frmVBNet
    Inherits Form
End Class
