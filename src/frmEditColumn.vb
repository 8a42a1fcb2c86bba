Public Class frmEditColumn
    Inherits Form
End Class
