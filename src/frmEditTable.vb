Public Class frmEditTable
    Inherits Form
End Class
