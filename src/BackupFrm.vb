' Backs up and restores the database file Data.mdb in the working directory, edits the auto-backup
' settings, and logs each outcome to the events trail. Backup copies Data.mdb to a time-stamped
' .bak file; restore finds the newest matching .bak in a chosen folder, renames the live file to
' .old and copies the backup into its place. An idle timer, restarted by each button or edit,
' closes the form after iLogOffTime minutes. The form tells the parent how it closed through
' LogoutChild and AutoLogoutChild, which Logout also sets. Option Compare Text makes the = test on
' the file extension case-insensitive, so ".BAK" also matches.
Option Compare Text
Public Class BackupFrm
    ''' <summary>
    ''' Created in Load rather than by the designer; WithEvents lets the Handles clause attach Tick
    ''' once the field is assigned.
    ''' </summary>
    Private WithEvents IdleTimer As System.Windows.Forms.Timer
    Private EventsTrailTableAdapter1 As New CalteMex.DataSet2TableAdapters.EventsTrailTableAdapter
    Private SettingsTableAdapter1 As New CalteMex.DataSet2TableAdapters.SettingsTableAdapter

    Private Sub BackupBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupBtn.Click
        Try
            IdleTimer.Enabled = False ' Reset the Idle timer
            ' Interval is in milliseconds, so 5 minutes gives 300000; turning the timer off and on
            ' restarts the countdown from zero, as in every handler below.
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True
            If Trim$(Me.BackupPathTBox.Text) = "" Then
                ' Relative names resolve against the working directory, so an empty path leaves
                ' the backup next to Data.mdb. The name looks like "Data 240307 1405.bak"; a
                ' second backup in the same minute hits an existing file and goes to the failure
                ' branch.
                My.Computer.FileSystem.CopyFile("Data.mdb", "Data" & Format(Now, " yyMMdd HHmm") & ".bak")
            Else
                ' A chosen folder "C:\Backups" gives a target like "C:\Backups\Data 240307
                ' 1405.bak".
                My.Computer.FileSystem.CopyFile("Data.mdb", Me.BackupPathTBox.Text & "\" & "Data" & Format(Now, " yyMMdd HHmm") & ".bak")
            End If
            MsgBox("Backup created successfully !!", MsgBoxStyle.Information, "Backup Created")
            EventsTrailTableAdapter1.Insert(OperatorName, "Backup created", Now, "")
        Catch
            ' Any exception lands here, including an existing target or a missing folder; neither
            ' the message nor the log entry carries the exception detail.
            MsgBox("Backup utility failed !!", MsgBoxStyle.Critical, "Backup Failed")
            EventsTrailTableAdapter1.Insert(OperatorName, "Backup creation failed", Now, "")
        End Try
    End Sub

    Private Sub RestoreBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreBtn.Click
        Dim file As String 'To store the file name
        Dim MaxValue As String = ""
        Dim FileName As String = ""
        Dim OldFileName As String

        Try
            IdleTimer.Enabled = False ' Reset the Idle timer
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            'Find the most recent backup
            For Each file In My.Computer.FileSystem.GetFiles(RestorePathTBox.Text)
                If My.Computer.FileSystem.GetFileInfo(file).Extension = ".bak" Then
                    If StrComp(Mid$(My.Computer.FileSystem.GetFileInfo(file).Name, 1, 5), "Data ", CompareMethod.Text) = 0 Then
                        ' Every name has the "Data yyMMdd HHmm" layout, so text order follows time
                        ' order: "Data 240307 1405.bak" sorts after "Data 240307 0930.bak".
                        ' MaxValue starts empty, so the first match always replaces it.
                        If StrComp(MaxValue, My.Computer.FileSystem.GetFileInfo(file).Name, CompareMethod.Text) = -1 Then
                            MaxValue = My.Computer.FileSystem.GetFileInfo(file).Name
                            ' If nothing matches, FileName stays empty and the CopyFile below
                            ' throws after Data.mdb was renamed; the catch block then puts the
                            ' .old copy back.
                            FileName = My.Computer.FileSystem.GetFileInfo(file).FullName
                        End If
                    End If
                End If
            Next file

            ' The hour uses "hh", a 12-hour field, and seconds are added, so 14:05:09 gives "Data
            ' 240307 020509.old".
            OldFileName = "Data" & Format(Now, " yyMMdd hhmmss") & ".old"
            ' Renaming first frees the name Data.mdb, because CopyFile without overwrite fails on
            ' an existing target; the .old file is left behind after a successful restore.
            My.Computer.FileSystem.RenameFile("Data.mdb", OldFileName)

            'Copy the most recent file to the database
            My.Computer.FileSystem.CopyFile(FileName, "Data.mdb")

            ' The empty branch means only a missing Data.mdb needs action.
            If My.Computer.FileSystem.FileExists("Data.mdb") Then
            Else
                'Rename to original so as not to change file
                My.Computer.FileSystem.RenameFile(OldFileName, "Data.mdb")
                MsgBox("Restore utility failed !!", MsgBoxStyle.Critical, "Restore Failed")
                EventsTrailTableAdapter1.Insert(OperatorName, "Data restore failed", Now, "")
                Exit Sub
            End If

            MsgBox("Backup restored successfully !!", MsgBoxStyle.Information, "Backup Restored")
            EventsTrailTableAdapter1.Insert(OperatorName, "Data restored", Now, "")

        Catch ex As Exception
            ' OldFileName is unset if the failure came before the rename; Data.mdb then still
            ' exists and only the failure message is shown.
            Try
                If My.Computer.FileSystem.FileExists("Data.mdb") = False Then
                    ' Copying rather than renaming keeps the .old file even after Data.mdb is
                    ' recreated.
                    My.Computer.FileSystem.CopyFile(OldFileName, "Data.mdb")
                    MsgBox("File does not exist, Restore failed !!", MsgBoxStyle.Information, "Data restore failed")
                    EventsTrailTableAdapter1.Insert(OperatorName, "Data restore failed", Now, "")

                    Exit Sub
                Else
                    MsgBox("Restore utility failed !!", MsgBoxStyle.Critical, "Restore Failed")
                    EventsTrailTableAdapter1.Insert(OperatorName, "Data restore failed", Now, "")
                End If
            Catch
                ' Reached when the copy-back itself fails; the message appears only while Data.mdb
                ' is still missing.
                If My.Computer.FileSystem.FileExists("Data.mdb") = False Then
                    MsgBox("Unrecoverable error during restore !!", MsgBoxStyle.Critical, "Restore Failed")
                End If
            End Try
        End Try

    End Sub

    Private Sub BackupFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A Windows Forms timer raises Tick on the UI thread, so the handler can close the form
        ' directly.
        IdleTimer = New Timer()
        IdleTimer.Enabled = False 'Initialize Idle timer values
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        BackupPathTBox.Text = ""
        RestorePathTBox.Text = ""
        ' Shows the current program-wide settings; the two manual path boxes always start empty.
        Me.AutobackupPathTB.Text = strBackupPath
        Me.AutoBackupTimeTB.Text = iAutoBackupTime
        ' Clearing both flags means a close by any other route reports neither logout kind to the
        ' parent.
        AutoLogoutChild = False
        LogoutChild = False

    End Sub

    Private Sub IdleTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles IdleTimer.Tick
        'Set flags so as to inform parent that it is an automatic logout
        LogoutChild = False
        ' Closing the form fires FormClosed, which stops the timer.
        AutoLogoutChild = True
        Me.Close()
    End Sub

    Private Sub BrowseBakBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBakBtn.Click

        IdleTimer.Enabled = False 'Reset the Idle timer
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' The same FolderBrowser1 serves all three Browse buttons, so each resets its root to the
        ' Desktop before showing it.
        FolderBrowser1.RootFolder = System.Environment.SpecialFolder.Desktop
        FolderBrowser1.ShowNewFolderButton = True

        If FolderBrowser1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            BackupPathTBox.Text = FolderBrowser1.SelectedPath
        End If
    End Sub

    Private Sub BrowseResBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseResBtn.Click

        IdleTimer.Enabled = False 'Reset the Idle timer
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        FolderBrowser1.RootFolder = System.Environment.SpecialFolder.Desktop
        FolderBrowser1.ShowNewFolderButton = True

        If FolderBrowser1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RestorePathTBox.Text = FolderBrowser1.SelectedPath
        End If
    End Sub

    Private Sub BrowseAutobackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseAutobackup.Click
        IdleTimer.Enabled = False 'Reset the Idle timer
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        FolderBrowser1.RootFolder = System.Environment.SpecialFolder.Desktop
        FolderBrowser1.ShowNewFolderButton = True

        If FolderBrowser1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.AutobackupPathTB.Text = FolderBrowser1.SelectedPath
            strBackupPath = Me.AutobackupPathTB.Text
            ' Each settings change inserts a new row holding all three current values rather than
            ' updating one field.
            SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
        End If
    End Sub

    ''' <summary>
    ''' Validating runs when focus leaves the box. String.Equals compares ordinally, so a change in
    ''' letter case alone is saved despite Option Compare Text.
    ''' </summary>
    Private Sub AutobackupPathTB_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AutobackupPathTB.Validating
        ' A typed folder is saved as one picked with Browse is.
        If Not String.Equals(strBackupPath, Me.AutobackupPathTB.Text) Then
            strBackupPath = Me.AutobackupPathTB.Text
            SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
        End If
    End Sub

    Private Sub Logout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logout.Click
        'Set flags so as to inform parent that it is a manual logout, not one done by exiting
        LogoutChild = True
        ' Only this path and the idle tick set the flags; the parent reads them after Close.
        AutoLogoutChild = False
        Me.Close()
    End Sub

    Private Sub AutoBackupTimeTB_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AutoBackupTimeTB.Validating
        Try
            IdleTimer.Enabled = False 'Reset the Idle timer
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            ' Val reads leading digits and gives 0 for text such as "abc", so blank or non-numeric
            ' input clamps to 1 and "1500" clamps to 999. Clamped values are saved without an
            ' events-trail entry, unlike in-range changes.
            If Val(Me.AutoBackupTimeTB.Text) < 1 Then
                Me.AutoBackupTimeTB.Text = 1
                iAutoBackupTime = 1
                SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
            ElseIf Val(Me.AutoBackupTimeTB.Text) > 999 Then
                Me.AutoBackupTimeTB.Text = 999
                iAutoBackupTime = 999
                SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
            Else
                ' An unchanged value writes nothing.
                If iAutoBackupTime <> Val(Me.AutoBackupTimeTB.Text) Then
                    iAutoBackupTime = Val(Me.AutoBackupTimeTB.Text)
                    SettingsTableAdapter1.Insert(iAutoBackupTime, strBackupPath, dtBackupDate)
                    EventsTrailTableAdapter1.Insert(OperatorName, "Administrator settings changed", Now, "Auto backup time changed")
                End If
            End If
        Catch
            ' e.Cancel is never set, so focus still moves on after a failed save.
            MsgBox("Auto backup time not saved !!", MsgBoxStyle.Critical, "Settings error")
        End Try
    End Sub

    Private Sub BackupFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer keeps a later Tick from changing the logout flags of the next screen.
        IdleTimer.Enabled = False
    End Sub

End Class '-------End Backup Class-------
