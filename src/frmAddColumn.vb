Public Class frmAddColumn
    Inherits Form

    Public Property InsertAt As Long = -1
End Class
