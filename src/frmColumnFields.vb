''' <summary>
''' The fields of one column, shared by the add and edit column dialogs.
''' </summary>
Public Class frmColumnFields

End Class
