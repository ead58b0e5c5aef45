Imports System.Reflection

''' <summary>
''' Each test hands its body to Run, drives BackupFrm through OpenAsAdministrator, and then checks
''' the files, the database rows and the logged events left behind.
''' </summary>
Public Class BackupTests
    Inherits ProgramTest

    ''' <summary>Types text into box key by key, as a person does at the keyboard.</summary>
    Private Shared Sub TypeInto(ByVal box As TextBox, ByVal text As String)
        ' WndProc is protected, so it is reached by reflection. Each character is sent as message
        ' &H102 (WM_CHAR), so the box's own key handling sees every keystroke, which setting Text
        ' would skip.
        Dim wndProc As MethodInfo = GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each c As Char In text
            wndProc.Invoke(box, {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    <Fact>
    Public Sub BackupWritesADatedCopyAndRestoreBringsBackTheNewest()
        Run(Sub()
                Directory.CreateDirectory("bk")
                Directory.CreateDirectory("rs")
                ' The first copy is taken before the "Restored" row is added and the second after
                ' it. Only the 260101 file holds that row; the Other file has a later stamp but a
                ' different prefix.
                File.Copy("Data.mdb", "rs/Data 250101 0101AM.bak")
                AddReading("Restored", "B-1", "POL-1", "Lab 1", "oper", Now)
                File.Copy("Data.mdb", "rs/Data 260101 0101AM.bak")
                File.Copy("Data.mdb", "rs/Other 270101 0101AM.bak")
                ' With the table emptied, the "Restored" row can only come back through the
                ' restore.
                Execute("DELETE FROM Measurements")
                OpenAsAdministrator(Of CalteMex.BackupFrm)(Function(m) m.BackupBtn, Sub(f)
                                        f.BackupPathTBox.Text = Path.GetFullPath("bk")
                                        f.BackupBtn.PerformClick()
                                        f.RestorePathTBox.Text = Path.GetFullPath("rs")
                                        f.RestoreBtn.PerformClick()
                                    End Sub)
                Dim backup As String = Path.GetFileName(Directory.GetFiles("bk").Single())
                Assert.Matches("^Data \d{6} \d{4}\.bak$", backup)
                Assert.Contains("Backup restored successfully !!", Shown)
                Assert.Single(Directory.GetFiles(".", "Data *.old"))
                Assert.Equal("Restored", Scalar("SELECT SampleName FROM Measurements"))
                Assert.Equal(1L, Events("Data restored"))
                ' The logout entry is polled with WaitFor, while the restore entry above is
                ' checked at once.
                Assert.True(WaitFor(Function() Events("boss Logged out") = 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub AutoBackupIntervalIsClampedAndSavedWithItsFolder()
        Dim intervals As New List(Of String)
        Run(Sub()
                OpenAsAdministrator(Of CalteMex.BackupFrm)(Function(m) m.BackupBtn, Sub(f)
                                        ' 0 and 5000 are outside the accepted range and read back
                                        ' as 1 and 999 once focus moves to the path box; 30 is
                                        ' kept as typed.
                                        For Each value As String In {"0", "5000", "30"}
                                            f.AutoBackupTimeTB.Focus()
                                            f.AutoBackupTimeTB.Text = value
                                            f.AutobackupPathTB.Focus()
                                            intervals.Add(f.AutoBackupTimeTB.Text)
                                        Next
                                        f.AutobackupPathTB.Text = ""
                                        TypeInto(f.AutobackupPathTB, Path.GetFullPath("typed"))
                                        f.AutoBackupTimeTB.Focus()
                                        f.FolderBrowser1.SelectedPath = Path.GetFullPath(".")
                                        f.BrowseAutobackup.PerformClick()
                                    End Sub)
                ' OFFSET 1 skips the first Settings row and LIMIT -1 means no limit. The three
                ' loop values are followed by two more 30s, from the typed path and the browsed
                ' folder.
                Assert.Equal("1 999 30 30 30", Scalar("SELECT group_concat(AutoBackTime, ' ') FROM (SELECT AutoBackTime FROM Settings ORDER BY rowid LIMIT -1 OFFSET 1)"))
                ' The second-newest row holds the typed path and the newest row holds the browsed
                ' folder.
                Assert.Equal(Path.GetFullPath("typed"), Scalar("SELECT BackupPath FROM Settings ORDER BY rowid DESC LIMIT 1 OFFSET 1"))
                Assert.Equal(Path.GetFullPath("."), Scalar("SELECT BackupPath FROM Settings ORDER BY rowid DESC LIMIT 1"))
                Assert.Equal(1L, Events("Administrator settings changed"))
            End Sub)
        Assert.Equal({"1", "999", "30"}, intervals)
    End Sub
End Class
