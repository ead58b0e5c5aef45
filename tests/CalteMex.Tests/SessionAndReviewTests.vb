''' <summary>
''' Drives the running program through its menu, audit trail and review screens, and checks what
''' each role sees and what each action records. Every test works inside Run: it seeds users and
''' readings, logs in, sets up an InForm handler for a screen and only then clicks the menu button
''' that opens that screen. Most handlers end by clicking the screen's Logout. Results are read back
''' from the messages in Shown, from audit counts through Events and from database rows through
''' Scalar.
''' </summary>
Public Class SessionAndReviewTests
    Inherits ProgramTest

    ''' <summary>
    ''' Joins the names of the enabled buttons among the six menu buttons with commas, in the fixed
    ''' order Measurement, Review, AuditTrail, User, Instru, Backup, so one string describes a whole
    ''' role. If no button is enabled, it returns an empty string.
    ''' </summary>
    Private Shared Function Enabled(ByVal menu As CalteMex.PageSelection) As String
        Return String.Join(",", {menu.MeasurementBtn, menu.ReviewBtn, menu.AuditTrailBtn, menu.UserBtn, menu.InstruBtn, menu.BackupBtn}.Where(Function(b) b.Enabled).Select(Function(b) b.Name))
    End Function

    <Fact>
    Public Sub EachRoleGetsItsButtonsAndClosingTheMenuAsksFirst()
        Run(Sub()
                AddUser("oper", "Oper#2024", True, False, False)
                AddUser("revi", "Revi#2024", False, True, False)
                AddUser("boss", "Boss#2024", False, False, True)
                Dim seen As New List(Of String)
                For Each user As String In {"oper", "revi", "boss"}
                    ' The password is rebuilt from the name by upper-casing the first letter and
                    ' appending "#2024", so "revi" gives "Revi#2024", matching the AddUser calls
                    ' above.
                    Login(user, user.Substring(0, 1).ToUpper() & user.Substring(1) & "#2024")
                    seen.Add(Enabled(Forms.PageSelection))
                    ' For the last user only, the logout prompt is refused first: the menu must
                    ' stay open and the splash must not show within the short wait, before the Yes
                    ' close below.
                    If user = "boss" Then
                        Answer("No")
                        Forms.PageSelection.Close()
                        Assert.False(WaitFor(Function() Forms.PolariSplash.Visible, 1))
                    End If
                    ' The reply is set before Close because Close is the call that raises the
                    ' logout prompt; the splash reappearing marks the end of the session.
                    Answer("Yes")
                    Forms.PageSelection.Close()
                    Assert.True(WaitFor(Function() Forms.PolariSplash.Visible))
                Next
                ' The operator sees Measurement and User, the reviewer sees Review, AuditTrail and
                ' User, and the administrator sees User, Instru and Backup; User is enabled for
                ' all three.
                Assert.Equal({"MeasurementBtn,UserBtn", "ReviewBtn,AuditTrailBtn,UserBtn", "UserBtn,InstruBtn,BackupBtn"}, seen)
                ' Four prompts are expected: one Yes close for each of the three users, plus the
                ' boss's refused close.
                Assert.Equal(4, Shown.Where(Function(s) s = "Do you really want to logout?").Count())
                ' Exactly one logout event for boss shows that the refused close wrote none.
                Assert.True(WaitFor(Function() Events("boss Logged out") = 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub AuditTrailShowsTheEventsAndItsIdleTimeoutEndsTheSession()
        Run(Sub()
                AddUser("revi", "Revi#2024", False, True, False)
                Login("revi", "Revi#2024")
                Dim names As New List(Of String)
                ' The handler collects the event text from column 2 of every grid row, then cuts
                ' the idle timer to 100 ms so that the idle logout fires within the wait below.
                InForm(Of CalteMex.AuditFrm)(Sub(f)
                                                 For Each row As DataGridViewRow In f.DGVEvents.Rows
                                                     names.Add(CStr(row.Cells(2).Value))
                                                 Next
                                                 f.IdleTimer.Interval = 100
                                             End Sub)
                ' Opening the audit screen runs the handler above; no Logout is clicked here, so
                ' only the idle timeout can end the session.
                Forms.PageSelection.AuditTrailBtn.PerformClick()
                Assert.Contains("Logged as Reviewer", names)
                ' The session must end by the timeout path: one Autologged out event, no plain
                ' Logged out event, and the splash shown again.
                Assert.True(WaitFor(Function() Events("revi Autologged out") = 1))
                Assert.Equal(0L, Events("revi Logged out"))
                Assert.True(Forms.PolariSplash.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReviewSearchesShowOnlyMatchingReadings()
        ' Counts are recorded while the form is open and asserted only after Run has returned.
        Dim counts As New Dictionary(Of String, Integer)
        Run(Sub()
                ' Three readings: Sugar A, B-1, POL-1, Lab 1 by oper in January; Sugar B, B-2,
                ' POL-1, Lab 2 by ana in February; Sugar B, B-2, POL-2, Lab 2 by ana in March.
                AddReading("Sugar A", "B-1", "POL-1", "Lab 1", "oper", New Date(2026, 1, 10, 9, 0, 0))
                AddReading("Sugar B", "B-2", "POL-1", "Lab 2", "ana", New Date(2026, 2, 10, 9, 0, 0))
                AddReading("Sugar B", "B-2", "POL-2", "Lab 2", "ana", New Date(2026, 3, 10, 9, 0, 0))
                AddUser("revi", "Revi#2024", False, True, False)
                Login("revi", "Revi#2024")
                InForm(Of CalteMex.ReviewFrm)(Sub(f)
                                                  ' The tag and operator lists hold distinct values,
                                                  ' so each has two entries: POL-1 and POL-2, oper and
                                                  ' ana.
                                                  counts("tags listed") = f.SearchTag.Items.Count
                                                  counts("operators listed") = f.SearchOperator.Items.Count
                                                  ' Each criterion is set on its own, and the expected
                                                  ' counts show that it replaces the previous one
                                                  ' rather than narrowing it. POL-2 gives 1 row, but
                                                  ' Lab 2 then gives 2 rows (February and March), not
                                                  ' 1.
                                                  f.SearchTag.SelectedItem = "POL-2"
                                                  counts("tag") = f.ReviewDGV.Rows.Count
                                                  f.SearchLocation.SelectedItem = "Lab 2"
                                                  counts("location") = f.ReviewDGV.Rows.Count
                                                  ' Sugar A matches only the January reading, while
                                                  ' B-2 and ana each match the February and March
                                                  ' readings, so the counts go 1, 2, 2.
                                                  f.SearchSampleCBox.SelectedItem = "Sugar A"
                                                  counts("sample") = f.ReviewDGV.Rows.Count
                                                  f.SearchBatchCBox.SelectedItem = "B-2"
                                                  counts("batch") = f.ReviewDGV.Rows.Count
                                                  f.SearchOperator.Text = "ana"
                                                  counts("operator") = f.ReviewDGV.Rows.Count
                                                  ' The range from Jan 1 to Feb 28 holds the January
                                                  ' and February readings, which gives 2.
                                                  f.StartDateTimePick.Value = New Date(2026, 1, 1)
                                                  f.EndDateTimePick.Value = New Date(2026, 2, 28)
                                                  counts("dates") = f.ReviewDGV.Rows.Count
                                                  ' With the start moved past the end, the expected
                                                  ' count stays at 2, the result of the previous date
                                                  ' search.
                                                  f.StartDateTimePick.Value = New Date(2026, 12, 1)
                                                  counts("start after end") = f.ReviewDGV.Rows.Count
                                                  ' The handler ends the session itself; the ReviewBtn
                                                  ' click below opens the screen that runs it.
                                                  f.Logout.PerformClick()
                                              End Sub)
                Forms.PageSelection.ReviewBtn.PerformClick()
            End Sub)
        Assert.Equal(2, counts("tags listed"))
        Assert.Equal(2, counts("operators listed"))
        Assert.Equal(1, counts("tag"))
        Assert.Equal(2, counts("location"))
        Assert.Equal(1, counts("sample"))
        Assert.Equal(2, counts("batch"))
        Assert.Equal(2, counts("operator"))
        Assert.Equal(2, counts("dates"))
        Assert.Equal(2, counts("start after end"))
    End Sub

    <Fact>
    Public Sub AcceptAndRejectChangeTheFirstSelectedReading()
        ' The acceptance texts are collected in grid order and checked after Run, against the same
        ' order the database query uses.
        Dim cells As New List(Of String)
        Run(Sub()
                ' All three readings share operator oper, and the final checks expect the grid
                ' rows 0 to 2 to follow RecordID order.
                AddReading("Sugar A", "B-1", "POL-1", "Lab 1", "oper", Now)
                AddReading("Sugar B", "B-1", "POL-1", "Lab 1", "oper", Now)
                AddReading("Sugar C", "B-1", "POL-1", "Lab 1", "oper", Now)
                AddUser("revi", "Revi#2024", False, True, False)
                Login("revi", "Revi#2024")
                InForm(Of CalteMex.ReviewFrm)(Sub(f)
                                                  f.SearchOperator.Text = "oper"
                                                  f.ReviewDGV.ClearSelection()
                                                  ' Rows 1 and 2 are both selected, but Accept changes
                                                  ' only the first selected row, row 1; row 2 keeps
                                                  ' Un-Accepted.
                                                  f.ReviewDGV.Rows(1).Selected = True
                                                  f.ReviewDGV.Rows(2).Selected = True
                                                  f.AcceptBtn.PerformClick()
                                                  f.ReviewDGV.ClearSelection()
                                                  ' Reject is then applied to row 0 alone.
                                                  f.ReviewDGV.Rows(0).Selected = True
                                                  f.RejectBtn.PerformClick()
                                                  cells.AddRange(f.ReviewDGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("DGVAccept").Value)))
                                                  f.Logout.PerformClick()
                                              End Sub)
                Forms.PageSelection.ReviewBtn.PerformClick()
                ' In RecordID order the first reading is rejected, the second accepted and the
                ' third untouched; the audit texts name readings 2 and 1 to match.
                Assert.Equal("Rejected,Accepted,Un-Accepted", Scalar("SELECT group_concat(Acceptance) FROM (SELECT Acceptance FROM Measurements ORDER BY RecordID)"))
                Assert.Equal(1L, Events("Reading 2 accepted"))
                Assert.Equal(1L, Events("Reading 1 rejected"))
            End Sub)
        Assert.Equal({"Rejected", "Accepted", "Un-Accepted"}, cells)
    End Sub

    ''' <summary>
    ''' Logs in as boss and sets up a handler that records the Bounds of the first control found
    ''' under each name and then clicks the screen's Logout. It opens the screen with the given menu
    ''' button and returns the rectangles in the order of the names. A boss user with password
    ''' Boss#2024 must already exist, and a name with no match makes the (0) index throw.
    ''' </summary>
    Private Shared Function Bounds(Of T As Form)(ByVal menuButton As Func(Of CalteMex.PageSelection, Button), ByVal ParamArray names() As String) As Rectangle()
        Dim found As Rectangle() = Nothing
        Login("boss", "Boss#2024")
        InForm(Of T)(Sub(f)
                         ' Passing True to Controls.Find searches nested containers as well; each
                         ' Bounds is measured in its own parent's coordinates.
                         found = names.Select(Function(n) f.Controls.Find(n, True)(0).Bounds).ToArray()
                         DirectCast(f.Controls.Find("Logout", True)(0), Button).PerformClick()
                     End Sub)
        ' The found array is filled by the handler during this click, which opens the screen.
        menuButton(Forms.PageSelection).PerformClick()
        Return found
    End Function

    <Fact>
    Public Sub ReviewAuditAndBackupShowTheirGroupLeftOfTheButtonColumn()
        Run(Sub()
                ' The reviewer and administrator flags together enable Review, AuditTrail and
                ' Backup, the three screens measured below.
                AddUser("boss", "Boss#2024", False, True, True)
                Dim review As Rectangle() = Bounds(Of CalteMex.ReviewFrm)(Function(m) m.ReviewBtn, "GroupBox4", "TableLayoutPanel9", "RejectBtn", "SinglePageReport")
                ' On the review screen, the report button must sit lower than the reject button.
                Assert.True(review(3).Top > review(2).Top, "Report below Reject")
                ' For each screen, element 0 is the group box and element 1 is the button column.
                For Each screen As Rectangle() In {review, Bounds(Of CalteMex.AuditFrm)(Function(m) m.AuditTrailBtn, "GroupBox5", "TableLayoutPanel9"),
                                                   Bounds(Of CalteMex.BackupFrm)(Function(m) m.BackupBtn, "GroupBox6", "TableLayoutPanel3")}
                    ' The group must be wider than 500, the column at most 110 wide, and the
                    ' column's left edge at or past the group's right edge; if the check fails,
                    ' the message shows both rectangles.
                    Assert.True(screen(0).Width > 500 AndAlso screen(1).Width <= 110 AndAlso screen(1).Left >= screen(0).Right, screen(0).ToString() & " " & screen(1).ToString())
                Next
            End Sub)
    End Sub
End Class
