Public Class frmDataBaseScheme
    Inherits Form
End Class
