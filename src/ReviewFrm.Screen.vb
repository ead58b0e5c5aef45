' Lets a reviewer browse measurement records, narrow them with search drop-downs, choose which
' grid columns show, mark one selected reading Accepted or Rejected, and print a report. Option
' Compare Text makes every string "=" and "<>" in this file case-insensitive. That matters when
' the drop-downs are filled. Each user action restarts IdleTimer, and if it ever ticks the form
' closes with AutoLogoutChild set. The context menu's Opening handler copies column visibility
' into its check marks, and its Closed/VisibleChanged handler copies the marks back onto the
' columns.
Option Compare Text
Partial Public Class ReviewFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the data and builds five drop-downs (batch, operator, location, sample, tag). Each is
    ''' filled from MeasurementsTable1 with distinct, non-blank values in table order, capped at 26
    ''' entries.
    ''' </summary>
    Private Sub ReviewFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This fill runs before the Try, so an exception here is not reported by the "search
        ' lists" message below.
        Me.MeasurementsTableAdapter2.Fill(Me.DataSet2.Measurements)
        Dim i As Long
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer
        Dim M As Integer
        Dim N As Integer

        Dim Flag As Boolean
        ' A new timer is created on every load. Its tick closes the form once the idle period
        ' passes.
        IdleTimer = New System.Windows.Forms.Timer
        ' Any exception stops the remaining list fills and text resets, with a message.
        Try
            IdleTimer.Enabled = False
            ' Interval is in milliseconds, so iLogOffTime is in minutes; for example 5 gives
            ' 300000 ms. Disabling, setting and re-enabling restarts the countdown from zero, and
            ' every handler that counts as activity repeats these three lines.
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True
            ReviewDGV.Rows.Clear()
            SearchTag.Items.Clear()
            SearchLocation.Items.Clear()
            SearchSampleCBox.Items.Clear()
            SearchOperator.Items.Clear()
            SearchBatchCBox.Items.Clear()

            ' Both logout flags start cleared; only IdleTimer_Tick sets AutoLogoutChild to True.
            AutoLogoutChild = False
            LogoutChild = False

            ' This table is the only source for all five lists and is refilled here, so the lists
            ' reflect the database at load time.
            MeasurementTableAdapter1.Fill(MeasurementsTable1)

            ' C counts only values actually added, and the outer loop stops once C exceeds 25. For
            ' example, the 26th distinct batch number makes C = 26, the loop exits, and any later
            ' distinct values are never offered.
            Dim C As Integer = 0
            For i = 0 To MeasurementsTable1.Rows.Count - 1
                Flag = False
                For J = 0 To SearchBatchCBox.Items.Count - 1
                    ' Under Option Compare Text, "ab12" and "AB12" match, so only the first
                    ' spelling met is listed. This loop stops at the first match, while the four
                    ' loops below scan every item, which gives the same result.
                    If FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.BatchNoColumn.Ordinal)) = SearchBatchCBox.Items(J) Then
                        Flag = True
                        Exit For
                    End If
                Next
                If Not Flag Then
                    ' Values that are empty or only spaces are skipped and do not count toward the
                    ' cap of 26.
                    If Trim(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.BatchNoColumn.Ordinal))) <> "" Then
                        SearchBatchCBox.Items.Add(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.BatchNoColumn.Ordinal)))
                        C = C + 1
                        If C > 25 Then
                            Exit For
                        End If
                    End If
                End If
            Next

            ' Same distinct-value scan for the user id column, with the counter reset so each list
            ' gets its own cap.
            C = 0
            For i = 0 To MeasurementsTable1.Rows.Count - 1
                Flag = False
                For K = 0 To SearchOperator.Items.Count - 1
                    If FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.UserIdColumn.Ordinal)) = SearchOperator.Items(K) Then
                        Flag = True
                    End If
                Next
                If Flag = False Then
                    If Trim(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.UserIdColumn.Ordinal))) <> "" Then
                        SearchOperator.Items.Add(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.UserIdColumn.Ordinal)))
                        C = C + 1
                        If C > 25 Then
                            Exit For
                        End If
                    End If
                End If
            Next

            ' Same scan for the instrument location column.
            C = 0
            For i = 0 To MeasurementsTable1.Rows.Count - 1
                Flag = False
                For L = 0 To SearchLocation.Items.Count - 1
                    If FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.InstruLocationColumn.Ordinal)) = SearchLocation.Items(L) Then
                        Flag = True
                    End If
                Next
                If Flag = False Then
                    If Trim(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.InstruLocationColumn.Ordinal))) <> "" Then
                        SearchLocation.Items.Add(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.InstruLocationColumn.Ordinal)))
                        C = C + 1
                        If C > 25 Then
                            Exit For
                        End If
                    End If
                End If
            Next

            ' Same scan for the sample name column.
            C = 0
            For i = 0 To MeasurementsTable1.Rows.Count - 1
                Flag = False
                For M = 0 To SearchSampleCBox.Items.Count - 1
                    If FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.SampleNameColumn.Ordinal)) = SearchSampleCBox.Items(M) Then
                        Flag = True
                    End If
                Next
                If Flag = False Then
                    If Trim(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.SampleNameColumn.Ordinal))) <> "" Then
                        SearchSampleCBox.Items.Add(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.SampleNameColumn.Ordinal)))
                        C = C + 1
                        If C > 25 Then
                            Exit For
                        End If
                    End If
                End If
            Next

            ' Same scan for the production tag column.
            C = 0
            For i = 0 To MeasurementsTable1.Rows.Count - 1
                Flag = False
                For N = 0 To SearchTag.Items.Count - 1
                    If FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.ProdTagColumn.Ordinal)) = SearchTag.Items(N) Then
                        Flag = True
                    End If
                Next
                If Flag = False Then
                    If Trim(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.ProdTagColumn.Ordinal))) <> "" Then
                        SearchTag.Items.Add(FixNull(MeasurementsTable1(i).Item(MeasurementsTable1.ProdTagColumn.Ordinal)))
                        C = C + 1
                        If C > 25 Then
                            Exit For
                        End If
                    End If
                End If
            Next
            ' Items stay in the lists, but the displayed text is cleared so the form opens with no
            ' filter chosen.
            SearchTag.Text = ""
            SearchOperator.Text = ""
            SearchLocation.Text = ""
            StartDateTimePick.Text = ""
            EndDateTimePick.Text = ""
            SearchTag.Text = ""
            SearchSampleCBox.Text = ""
        Catch
            ' The exception details are discarded, and any list not yet reached stays empty.
            MsgBox("Error while loading the search lists", MsgBoxStyle.Critical, "Database error")
        End Try
    End Sub


    ''' <summary>
    ''' Runs both when the menu closes and whenever its visibility changes. It sets the visibility
    ''' of each of 16 columns from its menu item, TSMItem1 to TSMItem16 in the order below.
    ''' </summary>
    Private Sub ReviewCM_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReviewCM.Closed, ReviewCM.VisibleChanged
        If TSMItem1.Checked Then
            DGVSampleName.Visible = True
        Else
            DGVSampleName.Visible = False
        End If
        If TSMItem2.Checked Then
            DGVBatchNo.Visible = True
        Else
            DGVBatchNo.Visible = False
        End If
        If TSMItem3.Checked Then
            DGVJobRef.Visible = True
        Else
            DGVJobRef.Visible = False
        End If
        If TSMItem4.Checked Then
            DGVTestName.Visible = True
        Else
            DGVTestName.Visible = False
        End If
        If TSMItem5.Checked Then
            DGVISS.Visible = True
        Else
            DGVISS.Visible = False
        End If
        If TSMItem6.Checked Then
            DGVISSTC.Visible = True
        Else
            DGVISSTC.Visible = False
        End If
        If TSMItem7.Checked Then
            DGVS_R.Visible = True
        Else
            DGVS_R.Visible = False
        End If
        If TSMItem8.Checked Then
            DGVConc.Visible = True
        Else
            DGVConc.Visible = False
        End If
        If TSMItem9.Checked Then
            DGVPurity.Visible = True
        Else
            DGVPurity.Visible = False
        End If
        If TSMItem10.Checked Then
            DGVPol.Visible = True
        Else
            DGVPol.Visible = False
        End If
        If TSMItem11.Checked Then
            DGVTemp.Visible = True
        Else
            DGVTemp.Visible = False
        End If
        If TSMItem12.Checked Then
            DGVLength.Visible = True
        Else
            DGVLength.Visible = False
        End If
        If TSMItem13.Checked Then
            DGVWavelength.Visible = True
        Else
            DGVWavelength.Visible = False
        End If
        If TSMItem14.Checked Then
            DGVTag.Visible = True
        Else
            DGVTag.Visible = False
        End If
        If TSMItem15.Checked Then
            DGVOperator.Visible = True
        Else
            DGVOperator.Visible = False
        End If
        If TSMItem16.Checked Then
            DGVLocation.Visible = True
        Else
            DGVLocation.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the current visibility of the 16 columns into the check marks before the menu shows.
    ''' The menu therefore starts from what the grid displays, and unchecking an item hides its
    ''' column once the menu closes.
    ''' </summary>
    Private Sub ReviewCM_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReviewCM.Opening
        If DGVSampleName.Visible = True Then
            TSMItem1.Checked = True
        Else
            TSMItem1.Checked = False
        End If
        If DGVBatchNo.Visible = True Then
            TSMItem2.Checked = True
        Else
            TSMItem2.Checked = False
        End If
        If DGVJobRef.Visible = True Then
            TSMItem3.Checked = True
        Else
            TSMItem3.Checked = False
        End If
        If DGVTestName.Visible = True Then
            TSMItem4.Checked = True
        Else
            TSMItem4.Checked = False
        End If
        If DGVISS.Visible = True Then
            TSMItem5.Checked = True
        Else
            TSMItem5.Checked = False
        End If
        If DGVISSTC.Visible = True Then
            TSMItem6.Checked = True
        Else
            TSMItem6.Checked = False
        End If
        If DGVS_R.Visible = True Then
            TSMItem7.Checked = True
        Else
            TSMItem7.Checked = False
        End If
        If DGVConc.Visible = True Then
            TSMItem8.Checked = True
        Else
            TSMItem8.Checked = False
        End If
        If DGVPurity.Visible = True Then
            TSMItem9.Checked = True
        Else
            TSMItem9.Checked = False
        End If
        If DGVPol.Visible = True Then
            TSMItem10.Checked = True
        Else
            TSMItem10.Checked = False
        End If
        If DGVTemp.Visible = True Then
            TSMItem11.Checked = True
        Else
            TSMItem11.Checked = False
        End If
        If DGVLength.Visible = True Then
            TSMItem12.Checked = True
        Else
            TSMItem12.Checked = False
        End If
        If DGVWavelength.Visible = True Then
            TSMItem13.Checked = True
        Else
            TSMItem13.Checked = False
        End If
        If DGVTag.Visible = True Then
            TSMItem14.Checked = True
        Else
            TSMItem14.Checked = False
        End If
        If DGVOperator.Visible = True Then
            TSMItem15.Checked = True
        Else
            TSMItem15.Checked = False
        End If
        If DGVLocation.Visible = True Then
            TSMItem16.Checked = True
        Else
            TSMItem16.Checked = False
        End If
        ' With AutoClose off, clicking items toggles their checks without closing the menu. It
        ' closes only through Apply or a click on the grid, and both paths then reach
        ' ReviewCM_Closed.
        ReviewCM.AutoClose = False
    End Sub

    Private Sub ApplyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyToolStripMenuItem.Click
        ' Closing the menu raises Closed, which applies the check marks to the columns.
        ReviewCM.Close()
    End Sub

    ''' <summary>
    ''' Marks one selected grid reading as Accepted in the database, in the grid and in the events
    ''' trail.
    ''' </summary>
    Private Sub AcceptBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcceptBtn.Click
        Dim i As Integer
        Dim dr As CalteMex.DataSet2.MeasurementsRow
        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True
            ' The table is refilled first so FindByRecordID searches the current stored rows
            ' rather than a stale copy.
            MeasurementTableAdapter1.Fill(MeasurementsTable1)
            dr = MeasurementsTable1.NewMeasurementsRow
            Dim RecordNo As Long = 1
            ' The loop walks grid rows in order (index i - 1) and stops after the first selected
            ' row whose record is found. For example, with rows 2 and 5 selected, only row 2 is
            ' changed. A selected row whose number matches no record is passed over.
            For i = 1 To ReviewDGV.Rows.Count
                If ReviewDGV.Rows(i - 1).Selected = True Then
                    ' Val reads the leading number from the DGVSrNo cell, so non-numeric text
                    ' gives 0.
                    RecordNo = Val(ReviewDGV.Item("DGVSrNo", i - 1).Value)
                    dr = MeasurementsTable1.FindByRecordID(RecordNo)
                    If Not dr Is Nothing Then
                        dr.Acceptance = "Accepted"
                        ' The stored row is written before the grid cell and the audit trail
                        ' change, so both reflect a saved value.
                        MeasurementTableAdapter1.Update(dr)
                        ReviewDGV.Item("DGVAccept", i - 1).Value = "Accepted"
                        ' The trail text uses the grid's DGVSrNo value and the current time,
                        ' attributed to OperatorName.
                        EventsTrailTableAdapter1.Insert(OperatorName, "Reading " & ReviewDGV.Item("DGVSrNo", i - 1).Value & " accepted", Now, "")
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any failure, including one after the database update, shows the exception message.
            ' Steps not yet run for that row are skipped.
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Critical, "Database error")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors AcceptBtn_Click step for step, writing "Rejected" instead; only the first selected
    ''' row that is found is changed.
    ''' </summary>
    Private Sub RejectBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RejectBtn.Click
        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True
            Dim i As Integer
            ' Refilled so the lookup below sees the stored rows, as in the accept path.
            MeasurementTableAdapter1.Fill(MeasurementsTable1)
            Dim dr As CalteMex.DataSet2.MeasurementsRow = MeasurementsTable1.NewMeasurementsRow
            Dim RecordNo As Long = 1

            For i = 1 To ReviewDGV.Rows.Count
                If ReviewDGV.Rows(i - 1).Selected = True Then
                    ' Val turns the grid's serial number into the record key; non-numeric text
                    ' gives 0.
                    RecordNo = Val(ReviewDGV.Item("DGVSrNo", i - 1).Value)
                    dr = MeasurementsTable1.FindByRecordID(RecordNo)
                    If Not dr Is Nothing Then
                        dr.Acceptance = "Rejected"
                        ' The stored row is written before the grid cell and the audit trail
                        ' change, so both reflect a saved value.
                        MeasurementTableAdapter1.Update(dr)
                        ReviewDGV.Item("DGVAccept", i - 1).Value = "Rejected"
                        ' The trail entry records the grid's serial number with the word
                        ' "rejected".
                        EventsTrailTableAdapter1.Insert(OperatorName, "Reading " & ReviewDGV.Item("DGVSrNo", i - 1).Value & " rejected", Now, "")
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Critical, "Database error")

        End Try
    End Sub

    ''' <summary>
    ''' Runs only when no activity has restarted the timer for the full interval. Setting
    ''' AutoLogoutChild to True and LogoutChild to False before Close marks this close as the
    ''' automatic one.
    ''' </summary>
    Private Sub IdleTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdleTimer.Tick
        LogoutChild = False
        AutoLogoutChild = True
        Close()
    End Sub

    ''' <summary>
    ''' Because AutoClose is off, a click on the grid is the other way to dismiss the open menu, and
    ''' its Closed handler then applies the column choices.
    ''' </summary>
    Private Sub ReviewDGV_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ReviewDGV.MouseClick
        If ReviewCM.Visible Then
            ReviewCM.Close()
        End If
    End Sub

    ''' <summary>
    ''' Prepares the report options, shows the print and preview dialogs, and restarts the idle
    ''' countdown.
    ''' </summary>
    Private Sub ReviewerPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReviewerPrint.Click
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        ' Presets 20 PrintSelect flags before PrintSelection opens: indices 0, 1, 2, 5, 12 and 15
        ' to 18 start True, and the rest start False.
        PrintSelect(0) = True
        PrintSelect(1) = True
        PrintSelect(2) = True
        PrintSelect(3) = False
        PrintSelect(4) = False
        PrintSelect(5) = True
        PrintSelect(6) = False
        PrintSelect(7) = False
        PrintSelect(8) = False
        PrintSelect(9) = False
        PrintSelect(10) = False
        PrintSelect(11) = False
        PrintSelect(12) = True
        PrintSelect(13) = False
        PrintSelect(14) = False
        PrintSelect(15) = True
        PrintSelect(16) = True
        PrintSelect(17) = True
        PrintSelect(18) = True
        PrintSelect(19) = False

        ' The dialog's result is not checked, so printing continues however it is closed.
        PrintSelection.ShowDialog()

        ' Columns are sized to fit every cell's content before printing.
        ReviewDGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        PageSetupDialog1.Document = PrintDoc1
        PageSetupDialog1.PageSettings.Landscape = True
        ' ReviewIndex starts at 0 for this print job and is set to 0 again after the preview
        ' returns OK.
        ReviewIndex = 0

        ' Orientation cannot be changed in page setup; landscape is forced here and again after
        ' the printer is chosen.
        PageSetupDialog1.AllowOrientation = False
        PrintDialog1.UseEXDialog = True
        ' If the user cancels the print dialog, nothing is previewed or printed.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDoc1.DocumentName = "CalteMex"
            PageIndexReview = 1
            ' The printer chosen in the dialog is handed to the document, so printing from the
            ' preview goes to that printer.
            PrintDoc1.PrinterSettings = PrintDialog1.PrinterSettings
            PageSetupDialog1.PageSettings.Landscape = True
            PrintPreviewDialog1.Document = PrintDoc1
            If PrintPreviewDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ReviewIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' EndPrint fires after preview rendering as well as after real printing, so the controller is
    ''' checked.
    ''' </summary>
    Private Sub PrintDoc1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDoc1.EndPrint
        ' The entry is written once the report went to the printer, not for the preview.
        If Not PrintDoc1.PrintController.IsPreview Then EventsTrailTableAdapter1.Insert(OperatorName, "Reviewer report printed", Now, "")
    End Sub

End Class
