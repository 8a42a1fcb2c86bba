Public Class frmEditProject
    Inherits Form
End Class
