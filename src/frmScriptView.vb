''' <summary>
''' Shows a generated text in a read-only box that the user can copy from. Each script and code
''' dialog is one of these, filled with its own text.
''' </summary>
Public Class frmScriptView

End Class
