Public Class frmNewProject
    Inherits Form
End Class
