Public Class frmRegistration
    Inherits Form
End Class
