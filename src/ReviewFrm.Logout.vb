Partial Public Class ReviewFrm
    Inherits Form

#Region "メニュー"

    '終了する
    Private Sub Logout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logout.Click
        '変数を初期化する
        LogoutChild = True
        ' Set before Close so close handlers see a user-chosen logout, not a timeout.
        AutoLogoutChild = False
        '印刷プレビュー画面を閉じる
        Me.Close()
    End Sub

#End Region

End Class
