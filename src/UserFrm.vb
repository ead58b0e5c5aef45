Option Compare Text

Public Class UserFrm
    ''' <summary>
    ''' The form uses its own adapter and table, separate from the designer-bound DataSet2 filled in
    ''' Load. Every lookup, edit, save and grid binding below works on UserTable1.
    ''' </summary>
    Dim UserInfoTableAdapter1 As New DataSet2TableAdapters.UserInfoTableAdapter

    ''' <summary>
    ''' Writes audit rows straight to the database. Each Insert here runs at once and is not held
    ''' back until the user table's Update call.
    ''' </summary>
    Dim EventsTrailTableAdapter1 As New DataSet2TableAdapters.EventsTrailTableAdapter
    ''' <summary>
    ''' In-memory copy of the user rows. Nearly every handler calls Fill on it again before using
    ''' it, so what it holds matches the database as of the last user action.
    ''' </summary>
    Dim UserTable1 As New DataSet2.UserInfoDataTable

    ''' <summary>
    ''' Frees the table and idle timer and unbinds the grid so the closed form holds no data
    ''' references.
    ''' </summary>
    Private Sub UserFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        UserTable1.Dispose()
        IdleTimer.Dispose()
        Me.UserDGV.DataSource = Nothing
    End Sub
    ''' <summary>
    ''' Decides how much of the form to show from the user named in OperatorName. If no row matches,
    ''' every editing control is hidden. If ForceUpdate is set, only that user's own record can be
    ''' edited. Otherwise the full editor opens, with the user list and the grid.
    ''' </summary>
    Private Sub UserFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iPointerL As Integer

        ' Fills the designer DataSet2 table, which is distinct from UserTable1; the code below
        ' reads and binds UserTable1.
        Me.UserInfoTableAdapter.Fill(Me.DataSet2.UserInfo)

        ' Because IdleTimer is used with Handles IdleTimer.Tick, assigning a new Timer to it
        ' connects IdleTimer_Tick to the new instance.
        Me.IdleTimer = New System.Windows.Forms.Timer()
        Me.IdleTimer.Enabled = False
        ' iLogOffTime is in minutes, so 5 gives 300000 ms. WinForms Timer rejects an Interval
        ' below 1, so iLogOffTime must be at least 1. Turning the timer off and on again restarts
        ' the countdown; each handler below does this to treat user activity as non-idle.
        Me.IdleTimer.Interval = iLogOffTime * 60000
        Me.IdleTimer.Enabled = True
        UserInfoTableAdapter1.Fill(UserTable1)
        ' Both exit flags start cleared. IdleTimer_Tick and Logout_Click later set them to say how
        ' the form was closed.
        AutoLogoutChild = False
        LogoutChild = False
        Dim i As Integer
        ' Finds the row for OperatorName. Option Compare Text makes = case-insensitive, so "admin"
        ' matches a stored "Admin". If the loop never exits early, i ends at Rows.Count; with 3
        ' rows and no match, i is 3.
        For i = 0 To UserTable1.Rows.Count - 1
            If OperatorName = UserTable1(i)(UserTable1.UsrNameColumn.Ordinal) Then
                Exit For
            End If
        Next

        ' i equal to Rows.Count means no match was found, so all editing controls are hidden.
        If UserTable1.Rows.Count = i Then
            DisableControlsAll()
        Else
            ' Setting the combo box text raises UserNameCBox_TextChanged, which fills the table
            ' again and fills in the fields itself.
            Me.UserNameCBox.Text = OperatorName
            Me.FullNameEntry.Text = FixNull(UserTable1(iPointerL)(UserTable1.UserFullNameColumn.Ordinal))
            Me.LocationEntry.Text = FixNull(UserTable1(iPointerL)(UserTable1.UserLocationColumn.Ordinal))
            Me.PasswordResetHintTBox.Text = FixNull(UserTable1(iPointerL)(UserTable1.UserHintColumn.Ordinal))
            Me.PassRenewalTimeTBox.Text = FixNull(UserTable1(iPointerL)(UserTable1.UserPasswordExpiryColumn.Ordinal))
            Me.MinPassLengthTBox.Text = FixNull(UserTable1(iPointerL)(UserTable1.UserMinimumCharColumn.Ordinal))
            Me.AutoLogoutTimeTBox.Text = FixNull(UserTable1(iPointerL)(UserTable1.UserLogoutTimeColumn.Ordinal))
            Me.OperatorCB.Checked = FixDBNullBoo(UserTable1(iPointerL)(UserTable1.UsrOperatorColumn.Ordinal))
            Me.ReviewerCB.Checked = FixDBNullBoo(UserTable1(iPointerL)(UserTable1.UsrReviewerColumn.Ordinal))
            Me.AdminCB.Checked = FixDBNullBoo(UserTable1(iPointerL)(UserTable1.UsrAdminColumn.Ordinal))
            Me.ForceUpdateCB.Checked = FixNull(UserTable1(iPointerL)(UserTable1.UserChangePasswordColumn.Ordinal))
            Me.ClearAtemptsCB.Checked = FixNull(UserTable1(iPointerL)(UserTable1.UsrFailedlAtemptsColumn.Ordinal))

            ' These assignments use the matched index i and give the fields their final values.
            ' Setting the three role boxes in order fires their CheckedChanged rules. A row with
            ' Operator and Reviewer both set, loaded while Admin is still unchecked, ends with
            ' Operator cleared.
            Me.UserNameCBox.Text = FixNull(UserTable1(i)(UserTable1.UsrNameColumn.Ordinal))
            Me.FullNameEntry.Text = FixNull(UserTable1(i)(UserTable1.UserFullNameColumn.Ordinal))
            Me.LocationEntry.Text = FixNull(UserTable1(i)(UserTable1.UserLocationColumn.Ordinal))
            Me.PasswordResetHintTBox.Text = FixNull(UserTable1(i)(UserTable1.UserHintColumn.Ordinal))
            Me.PassRenewalTimeTBox.Text = FixNull(UserTable1(i)(UserTable1.UserPasswordExpiryColumn.Ordinal))
            Me.MinPassLengthTBox.Text = FixNull(UserTable1(i)(UserTable1.UserMinimumCharColumn.Ordinal))
            Me.AutoLogoutTimeTBox.Text = FixNull(UserTable1(i)(UserTable1.UserLogoutTimeColumn.Ordinal))
            Me.OperatorCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UsrOperatorColumn.Ordinal))
            Me.ReviewerCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UsrReviewerColumn.Ordinal))
            Me.AdminCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UsrAdminColumn.Ordinal))
            Me.ForceUpdateCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UserChangePasswordColumn.Ordinal))
            Me.ClearAtemptsCB.Checked = FixNull(UserTable1(i)(UserTable1.UsrFailedlAtemptsColumn.Ordinal))
            ' ForceUpdate selects self-service mode. The name box is disabled and the grid hidden,
            ' so the user can only change their own password, names and reset question.
            If ForceUpdate = True Then
                DisableControlsNonAdmin()
                Me.UserDGV.Hide()
            Else
                ' Full mode: the combo list is rebuilt from the current rows so it can switch
                ' between users. The grid is then bound to the same table.
                Call EnableControlsAll()
                Me.UserNameCBox.Items.Clear()
                Dim j As Integer
                For j = 0 To UserTable1.Rows.Count - 1
                    Me.UserNameCBox.Items.Add(UserTable1(j)(UserTable1.UsrNameColumn.Ordinal))
                Next
                Me.UserDGV.Show()
                Me.UserDGV.DataSource = Me.UserTable1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates the form and writes it to the record named in the combo box. The password, roles
    ''' and checkboxes are applied first, then the changed profile fields, each logged to the trail.
    ''' A single Update then saves the row. Any exception is caught and logged as a generic error.
    ''' </summary>
    Private Sub UserSaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        Dim iPointer As Integer
        Dim iOtherAdmins As Integer
        Dim myRegExp As Object
        Try
            ' Restarts the idle countdown because saving counts as activity.
            Me.IdleTimer.Enabled = False
            Me.IdleTimer.Interval = iLogOffTime * 60000
            Me.IdleTimer.Enabled = True

            ' Reads the rows from the database again so the lookup and the "changed?" comparisons
            ' below run against stored values.
            UserInfoTableAdapter1.Fill(UserTable1)
            Me.UserDGV.DataSource = Me.UserTable1

            ' Case-insensitive lookup, as in Load. iPointer keeps the index because i is reused
            ' later by the admin count loop.
            For i = 0 To UserTable1.Rows.Count - 1
                If Me.UserNameCBox.Text = UserTable1(i)(UserTable1.UsrNameColumn.Ordinal) Then
                    iPointer = i
                    Exit For
                End If
            Next
            ' Save edits existing users only; new names go through AddUserBtn_Click.
            If i = UserTable1.Rows.Count Then
                MsgBox("The Electronic Signature does not exist !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
            ' Password rules run only when a new password was typed. A blank password box keeps
            ' the stored hash.
            If Not Me.UserPasswordTBox.Text = "" Then
                ' Val turns non-numeric text into 0, so "abc" is rejected as below 8. Accepted box
                ' values are 8 through 24; 25 or more is rejected.
                If Val(MinPassLengthTBox.Text) < 8 Then
                    Me.MinPassLengthTBox.Text = "8"
                    MsgBox("Minimum password length can not be less than 8 characters .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                    Exit Sub
                ElseIf Val(MinPassLengthTBox.Text) >= 25 Then
                    Me.MinPassLengthTBox.Text = "25"
                    MsgBox("Minimum password length can not be more than 25 characters .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                    Exit Sub
                End If
                ' Length is checked against the minimum stored on the row, not the box value,
                ' which is written later. With 10 stored and 12 in the box, an 11-character
                ' password passes.
                If Len(UserPasswordTBox.Text) < Val(FixNull(UserTable1(iPointer)(UserTable1.UserMinimumCharColumn.Ordinal))) Then
                    MsgBox("Password too small. Please change .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                    Exit Sub
                End If
                ' String.Equals compares ordinally, so the confirmation must match case exactly,
                ' unlike the = comparisons under Option Compare Text.
                If Not String.Equals(UserPasswordTBox.Text, UserConfirmPasswordTBox.Text) Then
                    MsgBox("Password confirmation failed. Please change .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                    Exit Sub
                End If
                ' Under Option Compare Text this is case-insensitive: password "Bob#1234" is
                ' refused for user "bob#1234".
                If UserPasswordTBox.Text = UserNameCBox.Text Then
                    MsgBox("Username and password can not be same. Please change .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                    Exit Sub
                End If
                ' Late-bound VBScript RegExp. The lookahead makes the pattern match only if at
                ' least one of !@#$%^&+= occurs somewhere. "abc#defgh" passes and "abcdefgh1"
                ' fails.
                myRegExp = CreateObject("vbscript.regexp")
                myRegExp.Pattern = "^.*(?=.*[!@#$%^&+=]).*$"
                If myRegExp.Test(UserPasswordTBox.Text) = False Then
                    MsgBox("Password must contain atleast one special character", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                    Exit Sub
                End If
                myRegExp = Nothing

                ' Only the PasswordHash result is stored. The change time is stamped with Now so
                ' password age can be measured from it.
                UserTable1(iPointer)(UserTable1.UsrPasswordColumn.Ordinal) = PasswordHash(Me.UserPasswordTBox.Text)
                UserTable1(iPointer)(UserTable1.UsrPasswordChangeColumn.Ordinal) = Now()
            End If

            ' A reset question is required on every save, even when no password was changed.
            If Me.PasswordResetHintTBox.Text = "" Then
                MsgBox("Please enter Password reset Question" & vbCrLf & "It helps in resetting forgotten password.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
            ' Roles are written only when all three role boxes are visible. They are hidden in
            ' self-service mode and when the operator has no row, so those saves leave roles
            ' unchanged.
            If Me.OperatorCB.Visible And Me.ReviewerCB.Visible And Me.AdminCB.Visible Then
                If Me.OperatorCB.Checked = True Then
                    UserTable1(iPointer)(UserTable1.UsrOperatorColumn.Ordinal) = True
                Else
                    UserTable1(iPointer)(UserTable1.UsrOperatorColumn.Ordinal) = False
                End If
                If Me.ReviewerCB.Checked = True Then
                    UserTable1(iPointer)(UserTable1.UsrReviewerColumn.Ordinal) = True
                Else
                    UserTable1(iPointer)(UserTable1.UsrReviewerColumn.Ordinal) = False
                End If
                If Me.AdminCB.Checked = True Then
                    UserTable1(iPointer)(UserTable1.UsrAdminColumn.Ordinal) = True
                Else
                    ' Counts admins other than the edited row. Example: admins A and B, and A
                    ' clears B's admin box; the count is 1 (A), so B loses admin.
                    iOtherAdmins = 0
                    For i = 0 To UserTable1.Rows.Count - 1
                        If i <> iPointer AndAlso FixDBNullBoo(UserTable1(i)(UserTable1.UsrAdminColumn.Ordinal)) = True Then
                            iOtherAdmins = iOtherAdmins + 1
                        End If
                    Next
                    ' The operator cannot clear their own admin flag. Otherwise at least one other
                    ' admin must remain; with zero, the change is refused and nothing is saved.
                    If OperatorName = UserTable1(iPointer)(UserTable1.UsrNameColumn.Ordinal) Then
                        MsgBox("You have to login as another administrator to change the identity", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Access denied")
                        Exit Sub
                    ElseIf iOtherAdmins >= 1 Then
                        UserTable1(iPointer)(UserTable1.UsrAdminColumn.Ordinal) = False
                    Else
                        MsgBox("One administrator is mendatory. Please create another administrator", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid operation")
                        Exit Sub
                    End If
                End If
            End If
            ' The password event is logged here, before Update. If Update later throws, this trail
            ' row still exists.
            If Not Me.UserPasswordTBox.Text = "" Then
                EventsTrailTableAdapter1.Insert(OperatorName, "Password changed", Now(), "For " & Me.UserNameCBox.Text)
            End If
            ' Clearing attempts sets the stored counter to 0. The box is unchecked after every
            ' user selection, so it must be ticked again before each save.
            If ClearAtemptsCB.Enabled = True Then
                If ClearAtemptsCB.Checked = True Then
                    UserTable1(iPointer)(UserTable1.UsrFailedlAtemptsColumn.Ordinal) = 0
                    EventsTrailTableAdapter1.Insert(OperatorName, "Cleared failed attempts", Now(), "For " & Me.UserNameCBox.Text)
                End If
            End If

            ' Force-update is set and logged only when it turns from False to True. Unchecking
            ' clears it with no trail entry.
            If Me.ForceUpdateCB.Enabled = True Then
                If Me.ForceUpdateCB.Checked = True Then
                    If UserTable1(iPointer)(UserTable1.UserChangePasswordColumn.Ordinal) = False Then
                        UserTable1(iPointer)(UserTable1.UserChangePasswordColumn.Ordinal) = True
                        EventsTrailTableAdapter1.Insert(OperatorName, "Forced to update his settings", Now(), "For " & Me.UserNameCBox.Text)
                    End If
                Else
                    UserTable1(iPointer)(UserTable1.UserChangePasswordColumn.Ordinal) = False
                End If
            End If

            ' A disabled name box means self-service mode. Saving your own data clears the
            ' forced-update flag here, and ForceUpdate is reset after Update.
            If Me.UserNameCBox.Enabled = False Then
                UserTable1(iPointer)(UserTable1.UserChangePasswordColumn.Ordinal) = False
            End If
            ' Each profile field is written and logged only if it differs from the stored value,
            ' so saving unchanged data adds just the final "saved" entry.
            If Not UserTable1(iPointer)(UserTable1.UserFullNameColumn.Ordinal) = Me.FullNameEntry.Text Then
                UserTable1(iPointer)(UserTable1.UserFullNameColumn.Ordinal) = FullNameEntry.Text
                EventsTrailTableAdapter1.Insert(OperatorName, "Full name changed", Now(), "For " & Me.UserNameCBox.Text)
            End If
            If Not FixNull(UserTable1(iPointer)(UserTable1.UserLocationColumn.Ordinal)) = Me.LocationEntry.Text Then
                UserTable1(iPointer)(UserTable1.UserLocationColumn.Ordinal) = LocationEntry.Text
                EventsTrailTableAdapter1.Insert(OperatorName, "Location detail changed", Now(), "For " & Me.UserNameCBox.Text)
            End If
            If Not UserTable1(iPointer)(UserTable1.UserHintColumn.Ordinal) = Me.PasswordResetHintTBox.Text Then
                UserTable1(iPointer)(UserTable1.UserHintColumn.Ordinal) = PasswordResetHintTBox.Text
                EventsTrailTableAdapter1.Insert(OperatorName, "Password reset question changed", Now(), "For " & Me.UserNameCBox.Text)
            End If
            ' A blank answer box keeps the stored answer. The box is cleared on every user
            ' selection, so the stored answer is never shown.
            If Not Me.PasswordResetAnsTBox.Text = "" Then
                If Not UserTable1(iPointer)(UserTable1.UserAnswerColumn.Ordinal) = Me.PasswordResetAnsTBox.Text Then
                    UserTable1(iPointer)(UserTable1.UserAnswerColumn.Ordinal) = PasswordResetAnsTBox.Text
                    EventsTrailTableAdapter1.Insert(OperatorName, "Password reset answer changed", Now(), "For " & Me.UserNameCBox.Text)
                End If
            End If
            ' Numeric fields compare through Val, so "30" and "030" count as equal and nothing is
            ' logged. Nonzero values stored here are the limits the Validating handlers enforced;
            ' 0 means expiry is off.
            If Not Val(FixNull(UserTable1(iPointer)(UserTable1.UserPasswordExpiryColumn.Ordinal))) = Val(PassRenewalTimeTBox.Text) Then
                UserTable1(iPointer)(UserTable1.UserPasswordExpiryColumn.Ordinal) = PassRenewalTimeTBox.Text
                EventsTrailTableAdapter1.Insert(OperatorName, "Password renewal time changed", Now(), "For " & Me.UserNameCBox.Text)
            End If
            If Not Val(FixNull(UserTable1(iPointer)(UserTable1.UserMinimumCharColumn.Ordinal))) = Val(MinPassLengthTBox.Text) Then
                UserTable1(iPointer)(UserTable1.UserMinimumCharColumn.Ordinal) = Me.MinPassLengthTBox.Text
                EventsTrailTableAdapter1.Insert(OperatorName, "Minimum password char changed", Now(), "For " & Me.UserNameCBox.Text)
            End If
            If Not Val(FixNull(UserTable1(iPointer)(UserTable1.UserLogoutTimeColumn.Ordinal))) = Val(AutoLogoutTimeTBox.Text) Then
                UserTable1(iPointer)(UserTable1.UserLogoutTimeColumn.Ordinal) = Me.AutoLogoutTimeTBox.Text
                EventsTrailTableAdapter1.Insert(OperatorName, "Auto logout time changed", Now(), "For " & Me.UserNameCBox.Text)
            End If
            ' One Update sends every column changed above for this row. Before this line nothing
            ' in the user table has reached the database.
            UserInfoTableAdapter1.Update(UserTable1)
            ForceUpdate = False
            MsgBox("User Data saved !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Data Saved")
            EventsTrailTableAdapter1.Insert(OperatorName, "User data saved", Now(), "For " & Me.UserNameCBox.Text)
            Me.UserDGV.DataSource = Me.UserTable1
        Catch
            ' Any failure in the block ends up here, including a failed Update or trail insert.
            ' Row changes not yet saved are dropped by the next Fill.
            MsgBox("Error while saving user data .. .", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critical error")
            EventsTrailTableAdapter1.Insert(OperatorName, "Error updating user data", Now(), "")
        End Try
    End Sub

    ''' <summary>
    ''' Creates a user from the form when the combo text matches no existing name. It checks the
    ''' name, password, and reset question and answer, then builds a typed row with defaults. It
    ''' logs the addition, inserts the row directly and adds it to the local table and combo list.
    ''' This handler has no Try, so database errors are not caught here.
    ''' </summary>
    Private Sub AddUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddUserBtn.Click
        Dim i As Integer
        Dim iPointer As Integer
        Dim UserARow As DataSet2.UserInfoRow
        Dim myRegExp As Object
        Dim iNewUser As Boolean

        Me.IdleTimer.Enabled = False
        Me.IdleTimer.Interval = iLogOffTime * 60000
        Me.IdleTimer.Enabled = True
        iNewUser = False
        ' Refills before the duplicate check so users added elsewhere since the last Fill are
        ' seen.
        UserInfoTableAdapter1.Fill(UserTable1)
        Me.UserDGV.DataSource = Me.UserTable1
        ' Duplicate check is case-insensitive: "Bob" is refused when "bob" exists.
        For i = 0 To UserTable1.Rows.Count - 1
            If Me.UserNameCBox.Text = UserTable1(i)(UserTable1.UsrNameColumn.Ordinal) Then
                iPointer = i
                Exit For
            End If
        Next
        If i = UserTable1.Rows.Count Then
            iNewUser = True
            iPointer = UserTable1.Rows.Count - 1
            ' Same 8 to 24 range as Save. Here the password length is checked against this box,
            ' since no stored row exists yet.
            If Val(MinPassLengthTBox.Text) < 8 Then
                MinPassLengthTBox.Text = "8"
                MsgBox("Minimum password length can not be less than 8 characters .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            ElseIf Val(MinPassLengthTBox.Text) >= 25 Then
                MinPassLengthTBox.Text = "25"
                MsgBox("Minimum password length can not be more than 25 characters .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
            ' Trim is applied before measuring, so "  ab  " counts as 2 characters and is
            ' rejected. The stored name is trimmed the same way.
            If Len(Trim(Me.UserNameCBox.Text)) < 4 Then
                MsgBox("User name too small. Please change .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
            ' Example: box 10 and password "Ab#12345" (8 characters) is rejected.
            If Len(UserPasswordTBox.Text) < Val(MinPassLengthTBox.Text) Then
                MsgBox("Password too small. Please change .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
            If Not String.Equals(UserPasswordTBox.Text, UserConfirmPasswordTBox.Text) Then
                MsgBox("Password confirmation failed. Please change .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
            If UserPasswordTBox.Text = UserNameCBox.Text Then
                MsgBox("Username and password can not be same. Please change .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If

            ' Same special-character rule as Save: at least one of !@#$%^&+= must appear.
            myRegExp = CreateObject("vbscript.regexp")
            myRegExp.Pattern = "^.*(?=.*[!@#$%^&+=]).*$"
            If myRegExp.Test(UserPasswordTBox.Text) = False Then
                MsgBox("Password must contain atleast one special character", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
            myRegExp = Nothing

            ' Unlike Save, a new user needs both a reset question and an answer.
            If PasswordResetHintTBox.Text = "" Then
                MsgBox("Please enter Password reset Question" & vbCrLf & "It helps in resetting forgotten password.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
            If PasswordResetAnsTBox.Text = "" Then
                MsgBox("Please enter Password reset Answer" & vbCrLf & "It helps in resetting forgotten password.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
            ' NewUserInfoRow gives a row with this table's schema that is not yet in the table.
            ' Every column read by the typed properties in the Insert below is set first, because
            ' typed accessors throw on DBNull.
            UserARow = UserTable1.NewUserInfoRow
            UserARow(UserTable1.UsrNameColumn.Ordinal) = Trim(Me.UserNameCBox.Text)
            UserARow(UserTable1.UsrPasswordColumn.Ordinal) = PasswordHash(Me.UserPasswordTBox.Text)
            If OperatorCB.Checked = True Then
                UserARow(UserTable1.UsrOperatorColumn.Ordinal) = True
            Else
                UserARow(UserTable1.UsrOperatorColumn.Ordinal) = False
            End If
            If ReviewerCB.Checked = True Then
                UserARow(UserTable1.UsrReviewerColumn.Ordinal) = True
            Else
                UserARow(UserTable1.UsrReviewerColumn.Ordinal) = False
            End If
            If AdminCB.Checked = True Then
                UserARow(UserTable1.UsrAdminColumn.Ordinal) = True
            Else
                UserARow(UserTable1.UsrAdminColumn.Ordinal) = False
            End If
            UserARow(UserTable1.UsrFailedlAtemptsColumn.Ordinal) = 0
            UserARow(UserTable1.UsrPasswordChangeColumn.Ordinal) = Now()
            UserARow(UserTable1.UserFullNameColumn.Ordinal) = Me.FullNameEntry.Text
            UserARow(UserTable1.UserLocationColumn.Ordinal) = Me.LocationEntry.Text
            UserARow(UserTable1.UserHintColumn.Ordinal) = Me.PasswordResetHintTBox.Text
            UserARow(UserTable1.UserAnswerColumn.Ordinal) = Me.PasswordResetAnsTBox.Text
            ' Renewal days, minimum length and logout minutes fall back to 2, 4 and 1 when the box
            ' value is not above zero. For renewal, "0" (expiry off) or empty text becomes 2.
            If Val(Me.PassRenewalTimeTBox.Text) > 0 Then
                UserARow(UserTable1.UserPasswordExpiryColumn.Ordinal) = Me.PassRenewalTimeTBox.Text
            Else
                UserARow(UserTable1.UserPasswordExpiryColumn.Ordinal) = 2
            End If
            If Val(Me.MinPassLengthTBox.Text) > 0 Then
                UserARow(UserTable1.UserMinimumCharColumn.Ordinal) = Me.MinPassLengthTBox.Text
            Else
                UserARow(UserTable1.UserMinimumCharColumn.Ordinal) = 4
            End If
            If Val(Me.AutoLogoutTimeTBox.Text) > 0 Then
                UserARow(UserTable1.UserLogoutTimeColumn.Ordinal) = Me.AutoLogoutTimeTBox.Text
            Else
                UserARow(UserTable1.UserLogoutTimeColumn.Ordinal) = 1
            End If
            ' New accounts start flagged to change their password, so their first session is
            ' forced into self-service mode.
            UserARow(UserTable1.UserChangePasswordColumn.Ordinal) = True

            ' The trail entry is written before the user insert. If that insert fails, the "New
            ' user addition" record remains.
            EventsTrailTableAdapter1.Insert(OperatorName, "New user addition", Now(), Me.UserNameCBox.Text)
            ' Adding the row locally lets the grid and later lookups see it without another Fill.
            UserTable1.Rows.Add(UserARow)
            ' Writes the row with the adapter's parameterised Insert rather than Update. The
            ' column order here must match that Insert command's parameters.
            UserInfoTableAdapter1.Insert(UserARow.UsrName, UserARow.UsrPassword, UserARow.UsrOperator, UserARow.UsrReviewer, UserARow.UsrAdmin, UserARow.UsrFailedlAtempts, UserARow.UsrPasswordChange, UserARow.UserFullName, UserARow.UserLocation, UserARow.UserHint, UserARow.UserAnswer, UserARow.UserChangePassword, UserARow.UserPasswordExpiry, UserARow.UserMinimumChar, UserARow.UserLogoutTime)
            ' Makes the new name selectable in the combo box without rebuilding the list.
            Me.UserNameCBox.Items.Add(UserARow(UserTable1.UsrNameColumn.Ordinal))
            Me.UserDGV.DataSource = Me.UserTable1
        Else
            MsgBox("The Electronic Signature already exists .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Duplicate entry")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke and on programmatic Text changes. It clears the form, refills the
    ''' table, and loads the row whose name matches the text case-insensitively. Unmatched text,
    ''' such as a name being typed for a new user, leaves the fields empty for AddUserBtn_Click. If
    ''' the table had more than 32767 rows, the Short counter would overflow and the catch would
    ''' report corrupt data.
    ''' </summary>
    Private Sub UserNameCBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserNameCBox.TextChanged
        Dim i As Short
        Try
            Me.IdleTimer.Enabled = False
            Me.IdleTimer.Interval = iLogOffTime * 60000
            Me.IdleTimer.Enabled = True
            Me.UserPasswordTBox.Text = ""
            Me.UserConfirmPasswordTBox.Text = ""
            Me.FullNameEntry.Text = ""
            Me.LocationEntry.Text = ""
            Me.PasswordResetAnsTBox.Text = ""
            Me.PasswordResetHintTBox.Text = ""
            Me.PassRenewalTimeTBox.Text = ""
            Me.MinPassLengthTBox.Text = ""
            Me.AutoLogoutTimeTBox.Text = ""
            ' ForceUpdateCB is cleared before the lookup so an unmatched name does not keep the
            ' previous user's flag. The role boxes are not reset and keep their last values.
            UserInfoTableAdapter1.Fill(UserTable1)
            Me.ForceUpdateCB.Checked = False
            Me.UserDGV.DataSource = Me.UserTable1
            For i = 0 To UserTable1.Rows.Count - 1
                If Me.UserNameCBox.Text = UserTable1(i)(UserTable1.UsrNameColumn.Ordinal) Then
                    Exit For
                End If
            Next

            ' On a match, Text is set to the stored spelling. Typing "bob" for "Bob" raises
            ' TextChanged once more; that second pass matches again and sets the same text, which
            ' adds no further event, so the recursion stops.
            If Not i = UserTable1.Rows.Count Then
                Me.UserNameCBox.Text = FixNull(UserTable1(i)(UserTable1.UsrNameColumn.Ordinal))
                Me.FullNameEntry.Text = FixNull(UserTable1(i)(UserTable1.UserFullNameColumn.Ordinal))
                Me.LocationEntry.Text = FixNull(UserTable1(i)(UserTable1.UserLocationColumn.Ordinal))
                Me.PasswordResetHintTBox.Text = FixNull(UserTable1(i)(UserTable1.UserHintColumn.Ordinal))
                Me.PassRenewalTimeTBox.Text = FixNull(UserTable1(i)(UserTable1.UserPasswordExpiryColumn.Ordinal))
                Me.MinPassLengthTBox.Text = FixNull(UserTable1(i)(UserTable1.UserMinimumCharColumn.Ordinal))
                Me.AutoLogoutTimeTBox.Text = FixNull(UserTable1(i)(UserTable1.UserLogoutTimeColumn.Ordinal))
                ' Setting the role boxes in this order runs the Operator/Reviewer exclusion rules
                ' as each one changes.
                Me.OperatorCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UsrOperatorColumn.Ordinal))
                Me.ReviewerCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UsrReviewerColumn.Ordinal))
                Me.AdminCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UsrAdminColumn.Ordinal))
                Me.ForceUpdateCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UserChangePasswordColumn.Ordinal))
                Me.ClearAtemptsCB.Checked = FixNull(UserTable1(i)(UserTable1.UsrFailedlAtemptsColumn.Ordinal))
            End If
            ' These run after the field loading, so the attempts box always ends unchecked and no
            ' password or answer is ever shown. An admin must re-enter them on purpose before
            ' saving.
            Me.ClearAtemptsCB.Checked = False
            Me.UserPasswordTBox.Text = ""
            Me.UserConfirmPasswordTBox.Text = ""
            Me.PasswordResetAnsTBox.Text = ""
        Catch
            MsgBox("User data corrupt .. .", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critical error")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the TextChanged handler, run when a name is picked from the list. Picking an
    ''' item also changes Text, so both handlers usually run for one selection.
    ''' </summary>
    Private Sub UserNameCBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserNameCBox.SelectedIndexChanged
        Dim i As Short
        Try
            Me.IdleTimer.Enabled = False
            Me.IdleTimer.Interval = iLogOffTime * 60000
            Me.IdleTimer.Enabled = True
            Me.UserPasswordTBox.Text = ""
            Me.UserConfirmPasswordTBox.Text = ""
            Me.FullNameEntry.Text = ""
            Me.LocationEntry.Text = ""
            Me.PasswordResetAnsTBox.Text = ""
            Me.PasswordResetHintTBox.Text = ""
            Me.PassRenewalTimeTBox.Text = ""
            Me.MinPassLengthTBox.Text = ""
            Me.AutoLogoutTimeTBox.Text = ""
            UserInfoTableAdapter1.Fill(UserTable1)
            Me.ForceUpdateCB.Checked = False
            Me.UserDGV.DataSource = Me.UserTable1
            For i = 0 To UserTable1.Rows.Count - 1
                If Me.UserNameCBox.Text = UserTable1(i)(UserTable1.UsrNameColumn.Ordinal) Then
                    Exit For
                End If
            Next

            If Not i = UserTable1.Rows.Count Then
                Me.UserNameCBox.Text = FixNull(UserTable1(i)(UserTable1.UsrNameColumn.Ordinal))
                Me.FullNameEntry.Text = FixNull(UserTable1(i)(UserTable1.UserFullNameColumn.Ordinal))
                Me.LocationEntry.Text = FixNull(UserTable1(i)(UserTable1.UserLocationColumn.Ordinal))
                Me.PasswordResetHintTBox.Text = FixNull(UserTable1(i)(UserTable1.UserHintColumn.Ordinal))
                Me.PassRenewalTimeTBox.Text = FixNull(UserTable1(i)(UserTable1.UserPasswordExpiryColumn.Ordinal))
                Me.MinPassLengthTBox.Text = FixNull(UserTable1(i)(UserTable1.UserMinimumCharColumn.Ordinal))
                Me.AutoLogoutTimeTBox.Text = FixNull(UserTable1(i)(UserTable1.UserLogoutTimeColumn.Ordinal))
                Me.OperatorCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UsrOperatorColumn.Ordinal))
                Me.ReviewerCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UsrReviewerColumn.Ordinal))
                Me.AdminCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UsrAdminColumn.Ordinal))
                Me.ForceUpdateCB.Checked = FixDBNullBoo(UserTable1(i)(UserTable1.UserChangePasswordColumn.Ordinal))
                Me.ClearAtemptsCB.Checked = FixNull(UserTable1(i)(UserTable1.UsrFailedlAtemptsColumn.Ordinal))
            End If
            Me.ClearAtemptsCB.Checked = False
            Me.UserPasswordTBox.Text = ""
            Me.UserConfirmPasswordTBox.Text = ""
            Me.PasswordResetAnsTBox.Text = ""
        Catch
            MsgBox("User data corrupt .. .", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critical error")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps renewal days at 0 (expiry off) or between 15 and 998. Out-of-range text is replaced
    ''' with the nearest limit and a message is shown. e.Cancel is never set, so focus still moves
    ''' on.
    ''' </summary>
    Private Sub PassRenewalTimeTBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PassRenewalTimeTBox.Validating
        Try
            ' Val gives 0 for empty or non-numeric text, so "abc" turns into "0" and expiry is
            ' turned off.
            If Val(Me.PassRenewalTimeTBox.Text) = 0 Then
                Me.PassRenewalTimeTBox.Text = "0"
                MsgBox("Password expiry disabled .. .", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Unexpected setting")
                Exit Sub
            ElseIf Val(Me.PassRenewalTimeTBox.Text) < 15 Then
                Me.PassRenewalTimeTBox.Text = "15"
                MsgBox("Password renewal time can not be less than 15 days .. .", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            ElseIf Val(Me.PassRenewalTimeTBox.Text) >= 999 Then
                Me.PassRenewalTimeTBox.Text = "999"
                MsgBox("Password renewal time can not be more than 999 days .. .", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
        Catch
            MsgBox("An error occured .. .", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critical error")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the minimum length box between 8 and 24 by replacing out-of-range text. The same range
    ''' is checked again at Save and Add, because Validating only runs when the box loses focus.
    ''' </summary>
    Private Sub MinPassLengthTBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MinPassLengthTBox.Validating
        Try
            If Val(MinPassLengthTBox.Text) < 8 Then
                Me.MinPassLengthTBox.Text = "8"
                MsgBox("Minimum password length can not be less than 8 characters .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            ElseIf Val(MinPassLengthTBox.Text) >= 25 Then
                Me.MinPassLengthTBox.Text = "25"
                MsgBox("Minimum password length can not be more than 25 characters .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
        Catch
            MsgBox("An error occured .. .", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critical error")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps logout minutes between 1 and 120 inclusive. Fractions below 1 such as "0.5" become
    ''' "1".
    ''' </summary>
    Private Sub AutoLogoutTimeTBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AutoLogoutTimeTBox.Validating
        Try
            If Val(Me.AutoLogoutTimeTBox.Text) < 1 Then
                Me.AutoLogoutTimeTBox.Text = "1"
                MsgBox("Auto logout time can not be less than 1 minutes .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            ElseIf Val(Me.AutoLogoutTimeTBox.Text) > 120 Then
                Me.AutoLogoutTimeTBox.Text = "120"
                MsgBox("Auto logout time can not be more than 120 minutes .. .", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Invalid data")
                Exit Sub
            End If
        Catch
            MsgBox("An error occured .. .", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critical error")
        End Try
    End Sub

    ''' <summary>
    ''' Fires when no handler has restarted the timer within the interval. It marks the close as an
    ''' automatic logout and closes the form, which then disposes the timer in FormClosed.
    ''' </summary>
    Private Sub IdleTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdleTimer.Tick
        LogoutChild = False
        AutoLogoutChild = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the menu's check states to the grid columns: each TSMItem1 to TSMItem13 shows or
    ''' hides one column. It also runs on VisibleChanged when the menu opens; Opening has already
    ''' synced the checks by then, so nothing changes at that point.
    ''' </summary>
    Private Sub UserCM_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserCM.Closed, UserCM.VisibleChanged
        If Me.TSMItem1.Checked = True Then
            Me.UsrOperatorDataGridViewCheckBoxColumn.Visible = True
        Else
            Me.UsrOperatorDataGridViewCheckBoxColumn.Visible = False
        End If
        If Me.TSMItem2.Checked = True Then
            Me.UsrReviewerDataGridViewCheckBoxColumn.Visible = True
        Else
            Me.UsrReviewerDataGridViewCheckBoxColumn.Visible = False
        End If
        If Me.TSMItem3.Checked = True Then
            Me.UsrAdminDataGridViewCheckBoxColumn.Visible = True
        Else
            Me.UsrAdminDataGridViewCheckBoxColumn.Visible = False
        End If
        If Me.TSMItem4.Checked = True Then
            Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.Visible = True
        Else
            Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.Visible = False
        End If
        If Me.TSMItem5.Checked = True Then
            Me.UsrPasswordChangeDataGridViewTextBoxColumn.Visible = True
        Else
            Me.UsrPasswordChangeDataGridViewTextBoxColumn.Visible = False
        End If
        If Me.TSMItem6.Checked = True Then
            Me.UserFullNameDataGridViewTextBoxColumn.Visible = True
        Else
            Me.UserFullNameDataGridViewTextBoxColumn.Visible = False
        End If
        If Me.TSMItem7.Checked = True Then
            Me.UserLocationDataGridViewTextBoxColumn.Visible = True
        Else
            Me.UserLocationDataGridViewTextBoxColumn.Visible = False
        End If
        If Me.TSMItem8.Checked = True Then
            Me.UserHintDataGridViewTextBoxColumn.Visible = True
        Else
            Me.UserHintDataGridViewTextBoxColumn.Visible = False
        End If
        If Me.TSMItem9.Checked = True Then
            Me.UserAnswerDataGridViewTextBoxColumn.Visible = True
        Else
            Me.UserAnswerDataGridViewTextBoxColumn.Visible = False
        End If
        If Me.TSMItem10.Checked = True Then
            Me.UserChangePasswordDataGridViewCheckBoxColumn.Visible = True
        Else
            Me.UserChangePasswordDataGridViewCheckBoxColumn.Visible = False
        End If
        If Me.TSMItem11.Checked = True Then
            Me.UserPasswordExpiryDataGridViewTextBoxColumn.Visible = True
        Else
            Me.UserPasswordExpiryDataGridViewTextBoxColumn.Visible = False
        End If
        If Me.TSMItem12.Checked = True Then
            Me.UserMinimumCharDataGridViewTextBoxColumn.Visible = True
        Else
            Me.UserMinimumCharDataGridViewTextBoxColumn.Visible = False
        End If
        If Me.TSMItem13.Checked = True Then
            Me.UserLogoutTimeDataGridViewTextBoxColumn.Visible = True
        Else
            Me.UserLogoutTimeDataGridViewTextBoxColumn.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the current column visibility into the menu checks so the menu opens showing the
    ''' grid's real state.
    ''' </summary>
    Private Sub UserCM_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UserCM.Opening
        If Me.UsrOperatorDataGridViewCheckBoxColumn.Visible = True Then
            Me.TSMItem1.Checked = True
        Else
            Me.TSMItem1.Checked = False
        End If
        If Me.UsrReviewerDataGridViewCheckBoxColumn.Visible = True Then
            Me.TSMItem2.Checked = True
        Else
            Me.TSMItem2.Checked = False
        End If
        If Me.UsrAdminDataGridViewCheckBoxColumn.Visible = True Then
            Me.TSMItem3.Checked = True
        Else
            Me.TSMItem3.Checked = False
        End If
        If Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.Visible = True Then
            Me.TSMItem4.Checked = True
        Else
            Me.TSMItem4.Checked = False
        End If
        If Me.UsrPasswordChangeDataGridViewTextBoxColumn.Visible = True Then
            Me.TSMItem5.Checked = True
        Else
            Me.TSMItem5.Checked = False
        End If
        If Me.UserFullNameDataGridViewTextBoxColumn.Visible = True Then
            Me.TSMItem6.Checked = True
        Else
            Me.TSMItem6.Checked = False
        End If
        If Me.UserLocationDataGridViewTextBoxColumn.Visible = True Then
            Me.TSMItem7.Checked = True
        Else
            Me.TSMItem7.Checked = False
        End If
        If Me.UserHintDataGridViewTextBoxColumn.Visible = True Then
            Me.TSMItem8.Checked = True
        Else
            Me.TSMItem8.Checked = False
        End If
        If Me.UserAnswerDataGridViewTextBoxColumn.Visible = True Then
            Me.TSMItem9.Checked = True
        Else
            Me.TSMItem9.Checked = False
        End If
        If Me.UserChangePasswordDataGridViewCheckBoxColumn.Visible = True Then
            Me.TSMItem10.Checked = True
        Else
            Me.TSMItem10.Checked = False
        End If
        If Me.UserPasswordExpiryDataGridViewTextBoxColumn.Visible = True Then
            Me.TSMItem11.Checked = True
        Else
            Me.TSMItem11.Checked = False
        End If
        If Me.UserMinimumCharDataGridViewTextBoxColumn.Visible = True Then
            Me.TSMItem12.Checked = True
        Else
            Me.TSMItem12.Checked = False
        End If
        If Me.UserLogoutTimeDataGridViewTextBoxColumn.Visible = True Then
            Me.TSMItem13.Checked = True
        Else
            Me.TSMItem13.Checked = False
        End If
        ' With AutoClose off, clicking items toggles checks without closing the menu. Apply or a
        ' click on the grid closes it, and closing applies the choices.
        Me.UserCM.AutoClose = False
    End Sub

    ''' <summary>
    ''' Closing the menu raises UserCM.Closed, which applies the checked columns.
    ''' </summary>
    Private Sub ApplyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyToolStripMenuItem.Click
        Me.UserCM.Close()
    End Sub

    ''' <summary>
    ''' Closing the menu this way also applies its check states through the Closed handler.
    ''' </summary>
    Private Sub UserDGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UserDGV.MouseClick
        If UserCM.Visible = True Then
            UserCM.Close()
        End If
    End Sub

    ''' <summary>
    ''' Without Admin, Operator and Reviewer are exclusive. With Admin unchecked and Reviewer
    ''' checked, checking Operator unchecks Reviewer. Reviewer's own handler then sees itself
    ''' unchecked and does nothing, so the two handlers do not loop.
    ''' </summary>
    Private Sub OperatorCB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OperatorCB.CheckedChanged
        If (Me.OperatorCB.CheckState = CheckState.Checked) AndAlso (Me.AdminCB.CheckState = CheckState.Unchecked) AndAlso (Me.ReviewerCB.CheckState = CheckState.Checked) Then
            Me.ReviewerCB.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the Operator rule: checking Reviewer without Admin unchecks Operator.
    ''' </summary>
    Private Sub ReviewerCB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReviewerCB.CheckedChanged
        If (Me.ReviewerCB.CheckState = CheckState.Checked) AndAlso (Me.AdminCB.CheckState = CheckState.Unchecked) AndAlso (Me.OperatorCB.CheckState = CheckState.Checked) Then
            Me.OperatorCB.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' When Admin is removed and Reviewer is checked, Operator is dropped so the two roles are not
    ''' left combined without Admin.
    ''' </summary>
    Private Sub AdminCB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdminCB.CheckedChanged
        If Me.AdminCB.CheckState = CheckState.Unchecked Then
            If Me.ReviewerCB.CheckState = CheckState.Checked Then
                Me.OperatorCB.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks a deliberate logout, as opposed to the idle timeout, then closes the form.
    ''' </summary>
    Private Sub Logout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logout.Click
        LogoutChild = True
        AutoLogoutChild = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Used when OperatorName has no row: the editing inputs, checkboxes, add button and three
    ''' labels are hidden, so nothing can be edited.
    ''' </summary>
    Private Sub DisableControlsAll()
        With Me
            .UserNameCBox.Hide()
            .UserPasswordTBox.Hide()
            .UserConfirmPasswordTBox.Hide()
            .FullNameEntry.Hide()
            .LocationEntry.Hide()
            .PasswordResetHintTBox.Hide()
            .PasswordResetAnsTBox.Hide()
            .PassRenewalTimeTBox.Hide()
            .MinPassLengthTBox.Hide()
            .AutoLogoutTimeTBox.Hide()
            .PassRenewalTimeTBox.Hide()
            .MinPassLengthTBox.Hide()
            .AddUserBtn.Hide()
            .AddUserBtn.Hide()
            .Label11.Hide()
            .Label18.Hide()
            .Label19.Hide()
            .OperatorCB.Hide()
            .ReviewerCB.Hide()
            .AdminCB.Hide()
            .ForceUpdateCB.Hide()
            .ClearAtemptsCB.Hide()
        End With
    End Sub

    ''' <summary>
    ''' Self-service layout: the name is locked to the current user. Password, profile and reset
    ''' fields stay available; limits, roles and admin checkboxes are hidden. Because the role boxes
    ''' are hidden, Save skips role writes.
    ''' </summary>
    Private Sub DisableControlsNonAdmin()
        'Non admin user updating own data
        With Me
            .UserNameCBox.Enabled = False
            .UserPasswordTBox.Enabled = True
            .UserPasswordTBox.Visible = True
            .UserConfirmPasswordTBox.Enabled = True
            .UserConfirmPasswordTBox.Visible = True
            .FullNameEntry.Visible = True
            .LocationEntry.Visible = True
            .PasswordResetHintTBox.Visible = True
            .PasswordResetAnsTBox.Visible = True
            .PassRenewalTimeTBox.Hide()
            .MinPassLengthTBox.Hide()
            .AutoLogoutTimeTBox.Hide()
            .PassRenewalTimeTBox.Hide()
            .MinPassLengthTBox.Hide()
            .AddUserBtn.Hide()
            .AddUserBtn.Hide()
            .Label11.Hide()
            .Label18.Hide()
            .Label19.Hide()
            .OperatorCB.Hide()
            .ReviewerCB.Hide()
            .AdminCB.Hide()
            .ForceUpdateCB.Hide()
            .ClearAtemptsCB.Hide()
        End With
    End Sub
    ''' <summary>
    ''' Full admin layout used when ForceUpdate is off. It shows every control that the two disable
    ''' routines hide and unlocks the name box so other users can be selected.
    ''' </summary>
    Private Sub EnableControlsAll()
        With Me
            .UserNameCBox.Enabled = True
            .UserNameCBox.Visible = True
            .UserPasswordTBox.Visible = True
            .UserConfirmPasswordTBox.Visible = True
            .FullNameEntry.Visible = True
            .LocationEntry.Visible = True
            .PasswordResetHintTBox.Visible = True
            .PasswordResetAnsTBox.Visible = True
            .PassRenewalTimeTBox.Visible = True
            .MinPassLengthTBox.Visible = True
            .AutoLogoutTimeTBox.Visible = True
            .PassRenewalTimeTBox.Visible = True
            .MinPassLengthTBox.Visible = True
            .AddUserBtn.Visible = True
            .AddUserBtn.Visible = True
            .Label11.Visible = True
            .Label18.Visible = True
            .Label19.Visible = True
            .OperatorCB.Visible = True
            .ReviewerCB.Visible = True
            .AdminCB.Visible = True
            .ForceUpdateCB.Visible = True
            .ClearAtemptsCB.Visible = True
        End With
    End Sub
End Class
