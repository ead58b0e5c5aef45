''' <summary>
''' Exercises the user administration screen: adding users, refusing invalid additions, saving
''' changes to an existing user, and enforcing the limits on numeric fields. Each test opens the
''' screen through OpenAsAdministrator with the menu's UserBtn and an action to run on the open
''' form. NewUser fills every field an addition needs and clicks AddUserBtn. Results are checked
''' from UserInfo columns through Scalar, from messages in Shown and from audit counts in Events.
''' </summary>
Public Class UserTests
    Inherits ProgramTest

    ''' <summary>
    ''' Fills in the name, password, confirmation, reset hint and answer as given, fixes the minimum
    ''' length at 8 and the roles at operator only, then clicks Add. Each call in the tests varies
    ''' one argument to trigger one check.
    ''' </summary>
    Private Shared Sub NewUser(ByVal f As CalteMex.UserFrm, ByVal name As String, ByVal password As String, ByVal confirmation As String, ByVal hint As String, ByVal answer As String)
        f.UserNameCBox.Text = name
        f.UserPasswordTBox.Text = password
        f.UserConfirmPasswordTBox.Text = confirmation
        f.PasswordResetHintTBox.Text = hint
        f.PasswordResetAnsTBox.Text = answer
        f.MinPassLengthTBox.Text = "8"
        f.OperatorCB.Checked = True
        f.AdminCB.Checked = False
        f.AddUserBtn.PerformClick()
    End Sub

    <Fact>
    Public Sub AddedUserMustUpdateItsDetailsAtFirstLogin()
        Run(Sub()
                ' The new row must read operator 1, reviewer 0, admin 0 and must-change-password
                ' 1, joined with spaces in the SQL.
                OpenAsAdministrator(Of CalteMex.UserFrm)(Function(m) m.UserBtn, Sub(f) NewUser(f, "newop", "Newop#2024", "Newop#2024", "Pet?", "dog"))
                Assert.Equal("1 0 0 1", Scalar("SELECT UsrOperator||' '||UsrReviewer||' '||UsrAdmin||' '||UserChangePassword FROM UserInfo WHERE UsrName = 'newop'"))
                Assert.Equal(1L, Events("New user addition"))
                ' The password must not be stored as plain text, and the addition writes exactly
                ' one audit event.
                Assert.DoesNotContain("Newop#2024", CStr(Scalar("SELECT UsrPassword FROM UserInfo WHERE UsrName = 'newop'")))

                ' At first login the new operator is sent to update its data, so of Measurement
                ' and User only User is enabled.
                Login("newop", "Newop#2024")
                Assert.Contains("Data needs to be updated for newop", Shown)
                Assert.Equal("UserBtn", String.Join(",", {Forms.PageSelection.MeasurementBtn, Forms.PageSelection.UserBtn}.Where(Function(b) b.Enabled).Select(Function(b) b.Name)))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddRefusesBadNamesPasswordsAndMissingHints()
        Run(Sub()
                OpenAsAdministrator(Of CalteMex.UserFrm)(Function(m) m.UserBtn, Sub(f)
                                        ' Each addition has exactly one flaw, in this order: a
                                        ' 3-character name, a 4-character password below the
                                        ' minimum of 8, a confirmation that does not match, no
                                        ' special character, an empty hint and an empty answer.
                                        NewUser(f, "abc", "Abcd#2024", "Abcd#2024", "Pet?", "dog")
                                        NewUser(f, "abcd", "Ab#1", "Ab#1", "Pet?", "dog")
                                        NewUser(f, "abcd", "Abcd#2024", "Abcd#2025", "Pet?", "dog")
                                        NewUser(f, "abcd", "Abcd12024", "Abcd12024", "Pet?", "dog")
                                        NewUser(f, "abcd", "Abcd#2024", "Abcd#2024", "", "dog")
                                        NewUser(f, "abcd", "Abcd#2024", "Abcd#2024", "Pet?", "")
                                    End Sub)
                ' The first message shown is skipped; the next six must be the six refusals, in
                ' the same order as the calls.
                Assert.Equal({"User name too small. Please change .. .", "Password too small. Please change .. .", "Password confirmation failed. Please change .. .",
                              "Password must contain atleast one special character", "Please enter Password reset Question" & vbCrLf & "It helps in resetting forgotten password.",
                              "Please enter Password reset Answer" & vbCrLf & "It helps in resetting forgotten password."}, Shown.Skip(1).Take(6))
                ' None of the attempts with the valid name abcd may create a row.
                Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM UserInfo WHERE UsrName = 'abcd'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveChangesAUsersDetailsEachAuditedAndClearsFailedAttempts()
        Run(Sub()
                AddUser("oper", "Oper#2024", True, False, False)
                AddUser("chief", "Chief#2024", False, False, True)
                ' Six failed attempts would block oper; the login at the end shows the count was
                ' cleared.
                Execute("UPDATE UserInfo SET UsrFailedlAtempts = '6' WHERE UsrName = 'oper'")
                OpenAsAdministrator(Of CalteMex.UserFrm)(Function(m) m.UserBtn, Sub(f)
                                        ' Removing boss's administrator role while also changing
                                        ' its password is refused: boss stays an administrator and
                                        ' no password-change event is written.
                                        f.UserNameCBox.Text = "boss"
                                        f.AdminCB.Checked = False
                                        f.UserPasswordTBox.Text = "Boss#2025x"
                                        f.UserConfirmPasswordTBox.Text = "Boss#2025x"
                                        f.Button2.PerformClick()
                                        Assert.Equal(True, Scalar("SELECT UsrAdmin FROM UserInfo WHERE UsrName = 'boss'") <> 0)
                                        ' This leaves chief as the only administrator, so removing
                                        ' chief's role must be refused as well.
                                        Execute("UPDATE UserInfo SET UsrAdmin = 0 WHERE UsrName <> 'chief'")
                                        f.UserNameCBox.Text = "chief"
                                        f.AdminCB.Checked = False
                                        f.Button2.PerformClick()
                                        ' For oper, checking ReviewerCB gives reviewer 1 and
                                        ' operator 0 in the saved row, and each changed field
                                        ' writes its own audit event.
                                        f.UserNameCBox.Text = "oper"
                                        f.ReviewerCB.Checked = True
                                        f.FullNameEntry.Text = "Ana Oper"
                                        f.LocationEntry.Text = "Lab 9"
                                        f.PasswordResetHintTBox.Text = "Town?"
                                        f.PasswordResetAnsTBox.Text = "Leon"
                                        f.PassRenewalTimeTBox.Text = "30"
                                        f.MinPassLengthTBox.Text = "10"
                                        f.AutoLogoutTimeTBox.Text = "5"
                                        f.ClearAtemptsCB.Checked = True
                                        f.Button2.PerformClick()
                                    End Sub)
                Assert.Contains("You have to login as another administrator to change the identity", Shown)
                Assert.Equal(0L, Events("Password changed"))
                Assert.Contains("One administrator is mendatory. Please create another administrator", Shown)
                Assert.Equal(True, Scalar("SELECT UsrAdmin FROM UserInfo WHERE UsrName = 'chief'") <> 0)
                ' The expected columns, in order, are operator, reviewer, admin, failed attempts,
                ' full name, location, hint, answer, renewal time, minimum length and logout time.
                Assert.Equal("0 1 0 0 Ana Oper Lab 9 Town? Leon 30 10 5", Scalar("SELECT UsrOperator||' '||UsrReviewer||' '||UsrAdmin||' '||UsrFailedlAtempts||' '||UserFullName||' '||UserLocation||' '||UserHint||' '||UserAnswer||' '||UserPasswordExpiry||' '||UserMinimumChar||' '||UserLogoutTime FROM UserInfo WHERE UsrName = 'oper'"))
                For Each name As String In {"Cleared failed attempts", "Full name changed", "Location detail changed", "Password reset question changed", "Password reset answer changed", "Password renewal time changed", "Minimum password char changed", "Auto logout time changed", "User data saved"}
                    Assert.Equal(1L, Events(name))
                Next

                ' The old password still works because no new one was typed, and the cleared
                ' attempt count no longer blocks it; the login reports the reviewer role.
                Login("oper", "Oper#2024")
                Assert.Contains("Reviewer oper Logged in", Shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub FieldLimitsHoldWhenLeavingTheBoxes()
        Dim values As New List(Of String)
        Run(Sub()
                OpenAsAdministrator(Of CalteMex.UserFrm)(Function(m) m.UserBtn, Sub(f)
                                        ' Each pair sets one box, then moves focus to
                                        ' FullNameEntry, so the box loses focus and its limit is
                                        ' applied before its text is read.
                                        For Each entry As KeyValuePair(Of TextBox, String) In {New KeyValuePair(Of TextBox, String)(f.PassRenewalTimeTBox, "5"), New KeyValuePair(Of TextBox, String)(f.PassRenewalTimeTBox, "0"),
                                                                                                New KeyValuePair(Of TextBox, String)(f.PassRenewalTimeTBox, "5000"), New KeyValuePair(Of TextBox, String)(f.MinPassLengthTBox, "3"),
                                                                                                New KeyValuePair(Of TextBox, String)(f.MinPassLengthTBox, "30"), New KeyValuePair(Of TextBox, String)(f.AutoLogoutTimeTBox, "0"),
                                                                                                New KeyValuePair(Of TextBox, String)(f.AutoLogoutTimeTBox, "500")}
                                            entry.Key.Focus()
                                            entry.Key.Text = entry.Value
                                            f.FullNameEntry.Focus()
                                            values.Add(entry.Key.Text)
                                        Next
                                    End Sub)
            End Sub)
        ' Renewal time: 5 rises to 15, 0 is kept and 5000 falls to 999. Minimum length: 3 rises to
        ' 8 and 30 falls to 25. Auto logout: 0 rises to 1 and 500 falls to 120.
        Assert.Equal({"15", "0", "999", "8", "25", "1", "120"}, values)
    End Sub
End Class
