''' <summary>
''' A menu form that opens one modal child form per button, gated by the role flags in CommonData.
''' Load enables buttons from those flags, and each click handler checks the flag again before
''' showing its dialog. After a dialog returns, a child that set AutoLogoutChild or LogoutChild
''' triggers LogoutSequence, which clears roles, disables every button and closes the form. Closing
''' writes a logout row through EventsTrailTableAdapter1. The user is asked to confirm unless
''' everything is already disabled, and PolariSplash is shown again once the form has closed.
''' </summary>
Public Class PageSelection

    Private Sub MeasurementBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasurementBtn.Click
        If CommonData.UserOperator Then
            Me.ShowInTaskbar = False
            ' ShowDialog blocks until the child closes, so the flag checks below see whatever the
            ' child set; every button handler follows this same pattern.
            Measurements.ShowDialog()
            Me.ShowInTaskbar = True

            If CommonData.AutoLogoutChild Or CommonData.LogoutChild Then
                LogoutSequence()
            End If
        End If
    End Sub

    Private Sub ReviewBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReviewBtn.Click
        If CommonData.UserReviewer Then
            Me.ShowInTaskbar = False
            ReviewFrm.ShowDialog()
            Me.ShowInTaskbar = True

            If CommonData.AutoLogoutChild Or CommonData.LogoutChild Then
                LogoutSequence()
            End If
        End If
    End Sub

    Private Sub AuditTrailBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AuditTrailBtn.Click
        If CommonData.UserReviewer Then
            Me.ShowInTaskbar = False
            AuditFrm.ShowDialog()
            Me.ShowInTaskbar = True

            If CommonData.AutoLogoutChild Or CommonData.LogoutChild Then
                LogoutSequence()
            End If
        End If
    End Sub

    Private Sub InstruBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstruBtn.Click
        If CommonData.UserAdmin Then
            Me.ShowInTaskbar = False
            InstrumentFrm.ShowDialog()
            Me.ShowInTaskbar = True

            If CommonData.AutoLogoutChild Or CommonData.LogoutChild Then
                LogoutSequence()
            End If
        End If
    End Sub

    Private Sub UserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserBtn.Click
        ' Besides admins, anyone with ForceUpdate set can open UserFrm; Load sets that flag for
        ' non-admin operators and reviewers.
        If CommonData.UserAdmin Or CommonData.ForceUpdate Then
            Me.ShowInTaskbar = False
            UserFrm.ShowDialog()
            Me.ShowInTaskbar = True

            If CommonData.AutoLogoutChild Or CommonData.LogoutChild Then
                LogoutSequence()
            End If
        End If
    End Sub

    Private Sub BackupBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupBtn.Click
        If CommonData.UserAdmin Then
            Me.ShowInTaskbar = False
            BackupFrm.ShowDialog()
            Me.ShowInTaskbar = True

            If CommonData.AutoLogoutChild Or CommonData.LogoutChild Then
                LogoutSequence()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Roles and buttons are cleared before Close so that FormClosing finds the all-disabled state
    ''' and closes without the confirmation prompt.
    ''' </summary>
    Private Sub LogoutSequence()
        'Disassociate the all the user account
        CommonData.UserOperator = False
        CommonData.UserReviewer = False
        CommonData.UserAdmin = False

        'Disable all functionality
        MeasurementBtn.Enabled = False
        ReviewBtn.Enabled = False
        AuditTrailBtn.Enabled = False
        UserBtn.Enabled = False
        InstruBtn.Enabled = False
        BackupBtn.Enabled = False

        Me.Close()
    End Sub

    Private Sub PageSelection_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' FormClosed runs only when closing was not cancelled, so a user who answers No stays on
        ' this form and the splash stays as it was.
        PolariSplash.Visible = True
    End Sub

    Private Sub PageSelection_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim AutoLogoutChecker As Boolean = False

        ' AutoLogoutChild wins if both flags are set; the flag is reset after logging, and
        ' AutoLogoutChecker stops a second "Logged out" row from being written below.
        If CommonData.AutoLogoutChild = True Then
            EventsTrailTableAdapter1.Insert(CommonData.OperatorName, CommonData.OperatorName & " Autologged out", Now(), "")
            CommonData.AutoLogoutChild = False
            AutoLogoutChecker = True
        ElseIf CommonData.LogoutChild = True Then
            EventsTrailTableAdapter1.Insert(CommonData.OperatorName, CommonData.OperatorName & " Logged out", Now(), "")
            CommonData.LogoutChild = False
            AutoLogoutChecker = True
        End If

        'Check if all pages are disabled. If yes, ignore.
        If CommonData.UserOperator = False And CommonData.UserReviewer = False And CommonData.UserAdmin = False _
        And MeasurementBtn.Enabled = False And ReviewBtn.Enabled = False _
        And AuditTrailBtn.Enabled = False And UserBtn.Enabled = False _
        And InstruBtn.Enabled = False And BackupBtn.Enabled = False Then
            ' When every role and button is off, as after LogoutSequence, the form closes with no
            ' prompt; a plain logout row is written only if the child-flag branch above wrote
            ' nothing.
            If AutoLogoutChecker = False Then
                EventsTrailTableAdapter1.Insert(CommonData.OperatorName, CommonData.OperatorName & " Logged out", Now(), "")
            End If
        Else
            ' Reaching here means roles are still active, e.g. the user closed the window
            ' directly; answering No cancels the close and keeps the session.
            If MsgBox("Do you really want to logout?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Logout?") = MsgBoxResult.No Then
                e.Cancel = True
            Else
                If AutoLogoutChecker = False Then
                    EventsTrailTableAdapter1.Insert(CommonData.OperatorName, CommonData.OperatorName & " Logged out", Now(), "")
                    CommonData.AutoLogoutChild = False
                    CommonData.LogoutChild = False
                End If
            End If
        End If

    End Sub

    Private Sub PageSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'User Access rights. Enable modules here
        If CommonData.UserOperator = True Then
            ' Load only ever enables buttons and never disables them.
            MeasurementBtn.Enabled = True
        End If

        If CommonData.UserReviewer = True Then
            ReviewBtn.Enabled = True
            AuditTrailBtn.Enabled = True
        End If

        If CommonData.UserAdmin = True Then
            UserBtn.Enabled = True
            InstruBtn.Enabled = True
            BackupBtn.Enabled = True
        ElseIf CommonData.UserOperator = True Or CommonData.UserReviewer = True Then
            'Autoset Force password change to true for user
            CommonData.ForceUpdate = True
            UserBtn.Enabled = True
        End If

        If CommonData.ForceUpdate = True Then
            ' This also covers a user with no role whose ForceUpdate was already set elsewhere,
            ' leaving UserBtn as that user's only enabled button.
            UserBtn.Enabled = True
        End If

    End Sub

End Class
