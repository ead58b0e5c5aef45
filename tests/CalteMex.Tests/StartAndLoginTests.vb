''' <summary>
''' Checks what the splash does at start-up and at login: it reads the settings and makes any due
''' automatic backup, lets the seeded administrator set a password, counts failed attempts and
''' blocks logins, handles expired passwords, resets forgotten passwords and lays out its buttons
''' after fading in. Tests put a user or the settings into a given state by writing rows through
''' Execute, then show the splash or log in. They check the messages in Shown, audit counts from
''' Events, stored values through Scalar and which menu buttons are enabled.
''' </summary>
Public Class StartAndLoginTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartReadsLastSettingsRowAndMakesADueAutoBackup()
        Run(Sub()
                ' On the first start with the database as created, no backup file may appear in
                ' the working folder, and the interval read is 7.
                Forms.PolariSplash.Show()
                Assert.Empty(Directory.GetFiles(".", "*.bak"))
                Assert.Equal(7, CommonData.iAutoBackupTime)
                ' The splash is dropped between stages, and each following Show is expected to act
                ' on the newest Settings row.
                Forms.PolariSplash = Nothing

                Directory.CreateDirectory("backups")
                ' The interval is 2 days and the last backup was 3 days ago; since 3 is past 2,
                ' the backup is due and exactly one "Data *.bak" file must appear in the new
                ' folder.
                Execute("INSERT INTO Settings (AutoBackTime, BackupPath, LastBackup) VALUES (2, @p0, @p1)", Path.GetFullPath("backups"), Now.AddDays(-3))
                Forms.PolariSplash.Show()
                Assert.Single(Directory.GetFiles("backups", "Data *.bak"))
                ' After the single insert here the table holds three rows, and the newest row by
                ' rowid must still carry the interval 2.
                Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM Settings"))
                Assert.Equal(2L, Scalar("SELECT AutoBackTime FROM Settings ORDER BY rowid DESC LIMIT 1"))
                Assert.Equal(1L, Events("Auto Backup created"))
                Forms.PolariSplash = Nothing

                Directory.CreateDirectory("nulldate")
                ' A NULL last-backup date also counts as due, which gives a second backup file and
                ' a second audit event.
                Execute("INSERT INTO Settings (AutoBackTime, BackupPath, LastBackup) VALUES (2, @p0, NULL)", Path.GetFullPath("nulldate"))
                Forms.PolariSplash.Show()
                Assert.Single(Directory.GetFiles("nulldate", "Data *.bak"))
                Assert.Equal(2L, Events("Auto Backup created"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SeededAdministratorSetsItsPasswordThenLogsInAsAdministrator()
        Run(Sub()
                ' The seeded admin/admin login is sent to update its data, and only UserBtn is
                ' enabled.
                Login("admin", "admin")
                Assert.Contains("Data needs to be updated for admin", Shown)
                Dim menu As CalteMex.PageSelection = Forms.PageSelection
                Assert.True(menu.Visible)
                Assert.True(menu.UserBtn.Enabled)
                Assert.False(menu.MeasurementBtn.Enabled Or menu.ReviewBtn.Enabled Or menu.AuditTrailBtn.Enabled Or menu.InstruBtn.Enabled Or menu.BackupBtn.Enabled)

                ' Three handlers are set up before the UserBtn click below, and the test relies on
                ' them running in this order: first a password with no special character, which is
                ' refused, then a valid one, which is saved, and finally Logout.
                InForm(Of CalteMex.UserFrm)(Sub(f)
                                                f.UserPasswordTBox.Text = "Password1"
                                                f.UserConfirmPasswordTBox.Text = "Password1"
                                                f.Button2.PerformClick()
                                            End Sub)
                InForm(Of CalteMex.UserFrm)(Sub(f)
                                                f.UserPasswordTBox.Text = "Passw0rd#1"
                                                f.UserConfirmPasswordTBox.Text = "Passw0rd#1"
                                                f.Button2.PerformClick()
                                            End Sub)
                InForm(Of CalteMex.UserFrm)(Sub(f) f.Logout.PerformClick())
                menu.UserBtn.PerformClick()
                Assert.Contains("Password must contain atleast one special character", Shown)
                Assert.Contains("User Data saved !", Shown)
                ' The saved password must not be stored as plain text, and the change-password
                ' flag must read 0.
                Assert.DoesNotContain("Passw0rd#1", CStr(Scalar("SELECT UsrPassword FROM UserInfo WHERE UsrName = 'admin'")))
                Assert.Equal(False, Scalar("SELECT UserChangePassword FROM UserInfo WHERE UsrName = 'admin'") <> 0)
                Assert.True(Forms.PolariSplash.Visible)
                ' After the logout the splash is shown again, and exactly one logout event exists.
                Assert.True(WaitFor(Function() Events("admin Logged out") = 1))

                Login("admin", "Passw0rd#1")
                Assert.Contains("Administrator admin Logged in", Shown)
                Assert.True(Forms.PageSelection.InstruBtn.Enabled And Forms.PageSelection.BackupBtn.Enabled And Forms.PageSelection.UserBtn.Enabled)
                ' Both admin logins, the earlier forced-update one and this one, wrote the
                ' Administrator event, hence 2.
                Assert.Equal(2L, Events("Logged as Administrator"))
            End Sub)
    End Sub

    <Fact>
    Public Sub FailedAttemptsAreCountedAndMoreThanFiveBlockTheRightPassword()
        Run(Sub()
                AddUser("oper", "Oper#2024", True, False, False)
                Login("oper", "wrong")
                ' The failed-attempt count is stored as text, so the check compares it with "1".
                Assert.Equal("1", Scalar("SELECT UsrFailedlAtempts FROM UserInfo WHERE UsrName = 'oper'"))
                Assert.Equal(1L, Events("Unsuccessful login attempt"))

                ' Six is more than five, so even the right password is refused, no operator role
                ' is set and the splash stays up.
                Execute("UPDATE UserInfo SET UsrFailedlAtempts = '6' WHERE UsrName = 'oper'")
                Login("oper", "Oper#2024")
                Assert.Contains("Your password is blocked. Kindly contact administrator", Shown)
                Assert.False(CommonData.UserOperator)
                Assert.True(Forms.PolariSplash.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExpiredPasswordTakesTheUpdatePath()
        Run(Sub()
                AddUser("revi", "Revi#2024", False, True, False)
                ' A password change date 100 days ago sends the login down the expired path:
                ' ForceUpdate is set, the reviewer role is not granted, and only UserBtn can be
                ' used.
                Execute("UPDATE UserInfo SET UsrPasswordChange = @p0 WHERE UsrName = 'revi'", Now.AddDays(-100))
                Login("revi", "Revi#2024")
                Assert.Contains("Your password is expired. Kindly update your password", Shown)
                Assert.True(CommonData.ForceUpdate)
                Assert.False(CommonData.UserReviewer)
                Assert.True(Forms.PageSelection.UserBtn.Enabled)
                Assert.False(Forms.PageSelection.ReviewBtn.Enabled)
                Assert.Equal(1L, Events("Expired password error"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ForgottenPasswordResetWithTheRightAnswerLogsIn()
        Run(Sub()
                AddUser("oper", "Oper#2024", True, False, False)
                Forms.PolariSplash.Show()
                ' The forgot option is checked and the typed password is not the user's. Answer
                ' supplies "cat" as the reply to the reset question.
                Forms.PolariSplash.ForgotPasswordBtn.Checked = True
                Answer("cat")
                Login("oper", "forgotten")
                Dim reset As String = Shown.Single(Function(s) s.StartsWith("Password for oper reset to "))
                ' The prefix "Password for oper reset to " is 27 characters long, so Substring(27,
                ' 8) takes the 8 characters after it; a shorter password would make Substring
                ' throw.
                Dim password As String = reset.Substring(27, 8)
                Assert.DoesNotContain(password, CStr(Scalar("SELECT UsrPassword FROM UserInfo WHERE UsrName = 'oper'")))
                Assert.Equal(1L, Events("Password reset"))

                ' Logging in with the reset password succeeds but sets ForceUpdate, so the user
                ' must still change it.
                Login("oper", password)
                Assert.Contains("Operator oper Logged in", Shown)
                Assert.True(CommonData.ForceUpdate)
                Assert.True(Forms.PageSelection.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub SplashShowsItsLoginAndCloseButtonsWholeAfterFadingIn()
        Run(Sub()
                Dim splash As CalteMex.PolariSplash = Forms.PolariSplash
                splash.Show()
                ' Waits up to 30 for the close button to become visible, which marks the end of
                ' the fade-in.
                Assert.True(WaitFor(Function() splash.SplashClose.Visible, 30))
                For Each button As Button In {splash.LoginBtn, splash.SplashClose}
                    ' Each button's rectangle is mapped to screen coordinates and back into the
                    ' splash's client coordinates; Rectangle.Contains with a rectangle argument
                    ' requires it to lie wholly inside.
                    Assert.True(splash.ClientRectangle.Contains(splash.RectangleToClient(button.RectangleToScreen(button.ClientRectangle))), button.Name)
                Next
            End Sub)
    End Sub
End Class
