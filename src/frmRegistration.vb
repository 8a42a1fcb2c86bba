Public Class frmRegistration

    ''' <summary>
    ''' Shows the identity that LoadApplicationState compares with the licence's hardware ID.
    ''' </summary>
    Private Sub ShowDesktopID(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtDesktopID.Text = HardwareInfo.DesktopIdentity.GenDesktopID(True, False, False, True, False, False)
    End Sub

End Class
