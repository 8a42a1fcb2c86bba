Public Class frmDropAndCreate
    Inherits Form
End Class
