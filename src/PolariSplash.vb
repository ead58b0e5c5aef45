Imports System
Imports System.Security.Cryptography

''' <summary>
''' Splash and login form: it fades itself in, reads the latest backup settings and runs an
''' automatic backup when one is due. It checks typed credentials against the UserInfo table and
''' records every outcome in EventsTrail. On success it fills the shared operator globals
''' (OperatorName, role flags, ForceUpdate), hides itself and shows PageSelection.
''' </summary>
Public NotInheritable Class PolariSplash

    ''' <summary>
    ''' Counts Timer1 ticks from 0 up to 400; the tick handler reads it to drive the fade-in and
    ''' widening animation.
    ''' </summary>
    Dim TimerCounter As Integer
    ''' <summary>
    ''' Counts clicks in which no row accepted the typed credentials, unknown usernames included. It
    ''' lives only as long as this form and returns to 0 on success or lockout.
    ''' </summary>
    Dim LoginRetry As Byte
    ''' <summary>
    ''' The adapters and the settings table are shared by every handler. EventsTrailTableAdapter1
    ''' acts as the audit log for logins, lockouts and backups.
    ''' </summary>
    Dim UserInfoTableAdapter1 As New CalteMex.DataSet2TableAdapters.UserInfoTableAdapter
    Dim SettingsTableAdapter1 As New CalteMex.DataSet2TableAdapters.SettingsTableAdapter
    Dim EventsTrailTableAdapter1 As New CalteMex.DataSet2TableAdapters.EventsTrailTableAdapter
    Dim TableSettings1 As New DataSet2.SettingsDataTable

    Private Sub PolariSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label's design-time text serves as the format pattern, so its placeholders receive
        ' the major and minor version numbers.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        ' Starting size. The tick handler then widens the form over 20 ticks.
        Me.Width = 420
        Me.Height = 380

        ' The form starts fully transparent, and Timer1 raises Opacity step by step.
        Me.Opacity = 0

        ' Because these handlers use Handles clauses, assigning new Timer instances here
        ' re-attaches Timer1Elapsed and LoginDisableTimer_Tick to the new objects.
        Timer1 = New Timer
        LoginDisableTimer = New Timer
        ' At 20 ms per tick, the 400-tick run lasts roughly 8 seconds before the close button
        ' appears.
        Timer1.Interval = 20
        Timer1.Enabled = True
        Timer1.Start()
        TimerCounter = 0

        ' The last row is taken as the current settings because AutoBackup appends a new row
        ' instead of updating one. The table must hold at least one row, or the index becomes -1
        ' and Load throws.
        Me.SettingsTableAdapter1.Fill(Me.TableSettings1)
        iAutoBackupTime = FixNull(TableSettings1(TableSettings1.Rows.Count - 1).Item(TableSettings1.AutoBackTimeColumn.Ordinal))
        dtBackupDate = FixNullDate(TableSettings1(TableSettings1.Rows.Count - 1).Item(TableSettings1.LastBackupColumn.Ordinal))
        strBackupPath = FixNull(TableSettings1(TableSettings1.Rows.Count - 1).Item(TableSettings1.BackupPathColumn.Ordinal))
        ' DateDiff counts day boundaries crossed. If the last backup was 3 days ago and
        ' iAutoBackupTime is 3, 3 >= 3 and a backup runs; an interval of 0 backs up on every
        ' start.
        If DateDiff(DateInterval.Day, dtBackupDate, Now) >= iAutoBackupTime Then
            AutoBackup()
        End If

    End Sub

    ''' <summary>
    ''' Animation trace: ticks 1–30 add 0.02 opacity each, reaching 0.6. Ticks 31–40 pause. Ticks
    ''' 41–50 widen the form and add 0.05 per tick, which Form caps at 1. Ticks 51–60 only widen.
    ''' After that nothing changes until tick 400.
    ''' </summary>
    Private Sub Timer1Elapsed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The counter is incremented before the checks below, so the first tick already sees 1. At
        ' 400 the timer stops for good and the close button appears.
        If TimerCounter < 400 Then
            TimerCounter += 1
        Else
            SplashClose.Visible = True
            Timer1.Enabled = False
        End If

        If TimerCounter <= 30 Then
            Me.Opacity = Me.Opacity + 0.02
        ElseIf TimerCounter > 40 Then
            If TimerCounter <= 50 Then
                ' Width is an Integer, so the .5 is rounded to even: 420 + 14.5 = 434.5 becomes
                ' 434. Each step therefore adds 14 pixels.
                Me.Width = Me.Width + 14.5
                Me.Opacity = Me.Opacity + 0.05
            ElseIf TimerCounter <= 60 Then
                Me.Width = Me.Width + 14.5
                Me.Opacity = 1
            End If
        End If


    End Sub

    Private Sub SplashClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplashClose.Click
        ' Ends the whole application, not just this form.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' The whole UserInfo table is reloaded on each click, so passwords and failure counters
    ''' reflect the database at that moment. Every path either opens PageSelection, updates a
    ''' counter, or logs the outcome to EventsTrail.
    ''' </summary>
    Private Sub LoginBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginBtn.Click

        Dim LoginSearchIndex As Integer

        Dim TableUserInfo As New DataSet2.UserInfoDataTable
        '***** Fill data to the table
        UserInfoTableAdapter1.Fill(TableUserInfo)
        '**************************************
        Try
            ' Linear scan over every row. A row whose name matches but whose password is wrong
            ' gets its counter raised, and the scan then continues, so a later row with the same
            ' name can still succeed.
            For LoginSearchIndex = 0 To (TableUserInfo.Rows.Count - 1)
                If TableUserInfo.Rows(LoginSearchIndex).Item(TableUserInfo.UsrNameColumn.Ordinal) = UsernameEntry.Text Then
                    If PasswordMatches(TableUserInfo.Rows(LoginSearchIndex).Item(TableUserInfo.UsrPasswordColumn.Ordinal), PasswordEntry.Text) Then
                        ' These globals are set before the expiry and block checks. They therefore
                        ' hold this user's values even when login stops at one of those checks.
                        OperatorName = TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UsrNameColumn.Ordinal)
                        OperatorFullName = TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserFullNameColumn.Ordinal)
                        OperatorLocation = TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserLocationColumn.Ordinal)
                        ' Val yields 0 for text that is not numeric.
                        iLogOffTime = Val(TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserLogoutTimeColumn.Ordinal))
                        '********** Check if password expired
                        If IsDBNull(TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserChangePasswordColumn.Ordinal)) = False Then
                            If TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserChangePasswordColumn.Ordinal) = False Then
                                ' With expiry 90, a password changed 91 days ago fails (91 > 90),
                                ' while one changed exactly 90 days ago still passes.
                                If DateDiff(DateInterval.Day, CType(TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UsrPasswordChangeColumn.Ordinal), Date), Now) > Val(TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserPasswordExpiryColumn.Ordinal)) Then
                                    EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Expired password error", Now, "")
                                    MsgBox("Your password is expired. Kindly update your password", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Password Expired")
                                    UsernameEntry.Text = ""
                                    PasswordEntry.Text = ""
                                    MsgBox("Data needs to be updated for " & OperatorName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Change Password")
                                    ' The expired path still opens PageSelection, but with
                                    ' ForceUpdate set and every role flag cleared. It neither
                                    ' resets the failure counter nor saves the table.
                                    ForceUpdate = True
                                    UserOperator = False
                                    UserReviewer = False
                                    UserAdmin = False
                                    UsernameEntry.Text = ""
                                    PasswordEntry.Text = ""
                                    ForgotPasswordBtn.Checked = False
                                    LoginRetry = 0
                                    Me.Hide()
                                    PageSelection.Show()
                                    Exit Sub
                                End If
                            End If
                        Else
                            EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Expired password error", Now, "")
                            MsgBox("Your password is expired. Kindly update your password", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Password Expired")
                            UsernameEntry.Text = ""
                            PasswordEntry.Text = ""
                            MsgBox("Data needs to be updated for " & OperatorName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Change Password")
                            ForceUpdate = True
                            UserOperator = False
                            UserReviewer = False
                            UserAdmin = False
                            UsernameEntry.Text = ""
                            PasswordEntry.Text = ""
                            ForgotPasswordBtn.Checked = False
                            LoginRetry = 0
                            Me.Hide()
                            PageSelection.Show()
                            Exit Sub
                        End If
                        '***********************************
                        If TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UsrFailedlAtemptsColumn.Ordinal) > 5 Then
                            EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Expired password error", Now, "")
                            MsgBox("Your password is blocked. Kindly contact administrator", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Password Blocked")
                            UsernameEntry.Text = ""
                            PasswordEntry.Text = ""
                            UserOperator = False
                            UserReviewer = False
                            UserAdmin = False
                            ForgotPasswordBtn.Checked = False
                            Exit Sub
                        End If
                        ' The reset happens in memory only; the Update call further down writes it
                        ' back.
                        TableUserInfo.Rows(LoginSearchIndex).Item(TableUserInfo.UsrFailedlAtemptsColumn.Ordinal) = 0
                        ' This chain only picks the announcement and audit text, preferring
                        ' administrator, then reviewer, then operator. The actual role flags are
                        ' set separately below.
                        If TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UsrAdminColumn.Ordinal) = True Then
                            MsgBox("Administrator " & OperatorName & " Logged in", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Login successful")
                            EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Logged as Administrator", Now, "")
                        ElseIf TableUserInfo.Rows(LoginSearchIndex).Item(TableUserInfo.UsrReviewerColumn.Ordinal) = True Then
                            MsgBox("Reviewer " & OperatorName & " Logged in", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Login successful")
                            EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Logged as Reviewer", Now, "")
                        ElseIf TableUserInfo.Rows(LoginSearchIndex).Item(TableUserInfo.UsrOperatorColumn.Ordinal) = True Then
                            MsgBox("Operator " & OperatorName & " Logged in", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Login successful")
                            EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Logged as Operator", Now, "")
                        Else
                            MsgBox(OperatorName & " Logged with no rights", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Login successful")
                            EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Logged with no rights", Now, "")
                        End If
                        ' Flags are cleared first, so a previous session's roles never carry over.
                        UserOperator = False
                        UserReviewer = False
                        UserAdmin = False
                        ForceUpdate = False
                        '********************Chec if the data is updated with new password info***********

                        If FixDBNullBoo(TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserChangePasswordColumn.Ordinal)) = False Then
                            If FixDBNullBoo(TableUserInfo.Rows(LoginSearchIndex).Item(TableUserInfo.UsrOperatorColumn.Ordinal)) Then
                                UserOperator = True
                            End If
                            If FixDBNullBoo(TableUserInfo.Rows(LoginSearchIndex).Item(TableUserInfo.UsrReviewerColumn.Ordinal)) Then
                                UserReviewer = True
                            End If
                            If FixDBNullBoo(TableUserInfo.Rows(LoginSearchIndex).Item(TableUserInfo.UsrAdminColumn.Ordinal)) Then
                                UserAdmin = True
                            End If
                            ForceUpdate = False
                        Else
                            ForceUpdate = True
                            MsgBox("Data needs to be updated for " & OperatorName, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Change Password")
                        End If
                        UsernameEntry.Text = ""
                        PasswordEntry.Text = ""

                        Me.UserInfoTableAdapter1.Update(TableUserInfo)

                        ForgotPasswordBtn.Checked = False
                        LoginRetry = 0

                        Me.Hide()
                        PageSelection.Show()
                        Exit Sub
                    Else
                        ' The reset offer applies only once the username matched and the password
                        ' did not.
                        If ForgotPasswordBtn.Checked = True Then
                            ' The stored hint is shown as the prompt. Cancelling InputBox returns
                            ' an empty string, which is compared like any other answer.
                            If InputBox("Answer the following -" & vbNewLine & TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserHintColumn.Ordinal), "Reset forgotten password") = TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserAnswerColumn.Ordinal) Then
                                ' The new password is stored only as a hash, and ChangePassword is
                                ' set True so the next login goes through the ForceUpdate branch.
                                ' Only this row is saved, and the failure counter is left
                                ' untouched.
                                Dim ResetPassword As String = NewResetPassword()
                                TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UsrPasswordColumn.Ordinal) = PasswordHash(ResetPassword)
                                MsgBox("Password for " & UsernameEntry.Text & " reset to " & ResetPassword & ". Change it immediately", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Password reset")
                                EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Password reset", Now, "")
                                TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UserChangePasswordColumn.Ordinal) = True
                                UserInfoTableAdapter1.Update(TableUserInfo.Rows(LoginSearchIndex))
                                ForgotPasswordBtn.Checked = False
                                Exit Sub
                            Else
                                ' Clearing the box here means a wrong answer also counts as a
                                ' failed attempt below.
                                ForgotPasswordBtn.Checked = False
                            End If
                        End If
                        ' The increment is saved at once, so the count survives restarts. The
                        ' failure that takes it from 5 to 6 triggers the lockout.
                        TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UsrFailedlAtemptsColumn.Ordinal) += 1
                        Me.UserInfoTableAdapter1.Update(TableUserInfo.Rows(LoginSearchIndex))
                        If TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UsrFailedlAtemptsColumn.Ordinal) > 5 Then
                            UsernameEntry.Text = ""
                            UsernameEntry.Enabled = False
                            PasswordEntry.Text = ""
                            PasswordEntry.Enabled = False
                            LoginBtn.Enabled = False
                            ' The controls are re-enabled after 60 seconds by
                            ' LoginDisableTimer_Tick. The row's count stays above 5, so the check
                            ' earlier in this method keeps refusing that user.
                            LoginDisableTimer.Interval = 60000
                            LoginDisableTimer.Start()
                            MsgBox("Maximum number of unsuccessful attempts exceeded..  Login disabled !! Contact Administrator", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Password reset")
                            UsernameEntry.Text = ""
                            PasswordEntry.Text = ""
                            EventsTrailTableAdapter1.Insert(TableUserInfo.Item(LoginSearchIndex).Item(TableUserInfo.UsrNameColumn.Ordinal), "Too many unsuccessful attempts", Now, "")
                            LoginRetry = 0
                            Exit Sub
                        End If
                    End If
                End If
            Next
            ' Reached when the scan finished without exiting. LoginRetry goes 0→6 over six failed
            ' clicks, and the seventh failure (6 > 5) triggers the lockout.
            If LoginRetry > 5 Then
                UsernameEntry.Text = ""
                UsernameEntry.Enabled = False
                PasswordEntry.Text = ""
                PasswordEntry.Enabled = False
                LoginBtn.Enabled = False
                LoginDisableTimer.Interval = 60000
                LoginDisableTimer.Start()
                MsgBox("Maximum number of unsuccessful attempts exceeded..  Login disabled !! Contact Administrator", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Password reset")
                ' The typed username is still present here; it is cleared only afterwards.
                EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Too many unsuccessful attempts", Now, "")
                UsernameEntry.Text = ""
                PasswordEntry.Text = ""
                LoginRetry = 0
                Exit Sub
            Else
                LoginRetry += 1
                MsgBox("Please confirm username and password", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid Electronic Login")
                EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Unsuccessful login attempt", Now, "")
                UsernameEntry.Text = ""
                PasswordEntry.Text = ""
            End If

        Catch
            ' Any exception in the login path, such as a failed cast or a database error, ends
            ' here with a generic message and an audit entry.
            MsgBox("Login error .. .  .", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
            EventsTrailTableAdapter1.Insert(UsernameEntry.Text, "Unknown error while login", Now, "")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Builds an 8-character password from a 57-character alphabet that omits I, O, l, 0 and 1.
    ''' </summary>
    Private Function NewResetPassword() As String
        Const PasswordChars As String = "ABCDEFGHJKLMNPQRSTUVWXYZabcdefghijkmnopqrstuvwxyz23456789"
        Dim Result As New System.Text.StringBuilder
        Dim Buffer(0) As Byte
        Using Rng As New RNGCryptoServiceProvider
            Do While Result.Length < 8
                Rng.GetBytes(Buffer)
                ' Rejection sampling: 256 Mod 57 = 28, so only bytes 0–227 (4 × 57) are kept,
                ' giving every character equal odds. For example, byte 60 gives 60 Mod 57 = 3,
                ' which is 'D'.
                If Buffer(0) < 256 - (256 Mod PasswordChars.Length) Then
                    Result.Append(PasswordChars(Buffer(0) Mod PasswordChars.Length))
                End If
            Loop
        End Using
        Return Result.ToString()
    End Function
    ''' <summary>
    ''' Fires once, 60 seconds after a lockout, and stops itself so the controls are re-enabled only
    ''' once.
    ''' </summary>
    Private Sub LoginDisableTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoginDisableTimer.Tick
        UsernameEntry.Enabled = True
        PasswordEntry.Enabled = True
        LoginDisableTimer.Stop()
        LoginBtn.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies Data.mdb, resolved against the working directory, to a .bak file whose name carries a
    ''' six-digit date and a four-digit time. The copy goes to the working directory when no backup
    ''' path is set.
    ''' </summary>
    Private Sub AutoBackup()
        ''**************** Perform auto backup
        Try
            If Trim(strBackupPath) = "" Then
                ' CopyFile without overwrite throws if the name already exists, for example on two
                ' starts within the same minute. The Catch then logs a failure.
                My.Computer.FileSystem.CopyFile("Data.mdb", "Data" & Format(Now, " yyMMdd HHmm") & ".bak")
            Else
                My.Computer.FileSystem.CopyFile("Data.mdb", strBackupPath & "\" & "Data" & Format(Now, " yyMMdd HHmm") & ".bak")
            End If
            dtBackupDate = Now
            ' A new settings row is appended rather than updated, which is why Load reads the last
            ' row. CShort throws for intervals above 32767; the failure is logged even though the
            ' copy succeeded.
            SettingsTableAdapter1.Insert(CShort(iAutoBackupTime), strBackupPath, dtBackupDate)
            EventsTrailTableAdapter1.Insert("(Autobackup)", "Auto Backup created", Now, "")
        Catch
            EventsTrailTableAdapter1.Insert("(Autobackup)", "Auto Backup creation failed", Now, "")
        End Try
        ''************************
    End Sub

End Class
