Public Class frmDropSQL
    Inherits Form
End Class
