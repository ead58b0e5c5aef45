Partial Public Class ReviewFrm
    Inherits Form

#Region "Menu"

    'Log out
    Private Sub Logout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logout.Click
        'Set the logout flags
        LogoutChild = True
        ' Set before Close so close handlers see a user-chosen logout, not a timeout.
        AutoLogoutChild = False
        'Close the review screen
        Me.Close()
    End Sub

#End Region

End Class
