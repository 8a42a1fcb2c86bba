Public Class frmAlert

    ''' <summary>
    ''' Shows the text in a small top-most window and returns at once.
    ''' </summary>
    Public Shared Sub ShowMessage(ByVal text As String)
        Dim alert As New frmAlert
        alert.lblMessage.Text = text
        alert.Show()
    End Sub

End Class
