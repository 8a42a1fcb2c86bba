''' <summary>
''' The wait form type that the splash screen manager of frmMain holds.
''' </summary>
Public Class frmWaiting
    Inherits System.Windows.Forms.Form
End Class
