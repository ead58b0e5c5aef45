' Refreshes the review grid when a search control changes, showing only the stored measurements
' that match that control's value. Each handler restarts the idle timer, refills
' MeasurementsTable1 through the table adapter, clears ReviewDGV, copies the matching rows field
' by field, and then resizes the columns. The tag, location, sample, batch and operator searches
' test one field for equality. The two date pickers share an inclusive start-to-end range filter.
' Option Compare Text makes every string equality below ignore letter case, so "abc" matches a tag
' stored as "ABC".
Option Compare Text

Partial Public Class ReviewFrm
    Inherits System.Windows.Forms.Form

#Region "SearchCriteria"

    'Search database for product Tag

    Private Sub SearchTag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTag.SelectedIndexChanged

        Try

            ' Disabling and then re-enabling the timer restarts its countdown, so each search
            ' counts as activity. The interval converts iLogOffTime at 60000 milliseconds per
            ' unit, so a value of 5 gives 300000.
            IdleTimer.Enabled = False
            IdleTimer.Interval = (iLogOffTime * 60000)
            IdleTimer.Enabled = True

            ' The whole table is reloaded on every search and then filtered in memory. Results
            ' therefore include database changes made since the last search, but every record is
            ' read each time.
            MeasurementTableAdapter1.Fill(MeasurementsTable1)
            ReviewDGV.Rows.Clear()

            For Each row As DataSet2.MeasurementsRow In MeasurementsTable1

                ' A match needs the whole value to be equal, apart from case. Part of a tag finds
                ' nothing.
                If row.ProdTag = SearchTag.Text Then

                    ' These twenty values are positional and must stay in the order of ReviewDGV's
                    ' columns. Adding or moving a column there means changing this list in every
                    ' handler in this file.
                    ReviewDGV.Rows.Add(row.RecordID, row.SampleName, row.BatchNo, row.JobRef, row.TestName, row.Rotation, row.ISS, row.ISS_TC, row.S_R, row.Conc, row.Purity, row.Pol, row.Temp, row.Length, row.WaveLength, row.DtTime, row.Acceptance, row.UserId, row.ProdTag, row.InstruLocation)

                End If

            Next row

            ' Auto-sizing runs after the rows are added, so the widths fit the new content, even
            ' when nothing matched.
            ReviewDGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        Catch ex As Exception
            ' Any failure lands here, whether it comes from the fill or from reading a row. Rows
            ' added before the failure stay in the grid.
            MsgBox("Error while searching tag", MsgBoxStyle.Critical, "Database error")
        End Try

    End Sub

    'Search database for instrument location
    Private Sub SearchLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchLocation.SelectedIndexChanged
        Try

            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            MeasurementTableAdapter1.Fill(MeasurementsTable1)
            ReviewDGV.Rows.Clear()

            For Each row As DataSet2.MeasurementsRow In MeasurementsTable1

                If row.InstruLocation = SearchLocation.Text Then

                    ReviewDGV.Rows.Add(row.RecordID, row.SampleName, row.BatchNo, row.JobRef, row.TestName, row.Rotation, row.ISS, row.ISS_TC, row.S_R, row.Conc, row.Purity, row.Pol, row.Temp, row.Length, row.WaveLength, row.DtTime, row.Acceptance, row.UserId, row.ProdTag, row.InstruLocation)

                End If

            Next row

            ReviewDGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        Catch ex As Exception
            MsgBox("Error while searching location", MsgBoxStyle.Critical, "Database error")
        End Try

    End Sub

    'Search the database for samplename
    Private Sub SearchSampleCBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchSampleCBox.SelectedIndexChanged, SearchSampleCBox.TextChanged

        Try

            ' Here the refill and clear come before the timer restart. If Fill throws, this event
            ' does not restart the idle timer.
            MeasurementTableAdapter1.Fill(MeasurementsTable1)
            ReviewDGV.Rows.Clear()

            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            For Each row As DataSet2.MeasurementsRow In MeasurementsTable1

                ' This handler also listens to TextChanged, so each keystroke reloads the table
                ' and reruns the match. The grid stays empty until the typed text equals a whole
                ' sample name.
                If row.SampleName = SearchSampleCBox.Text Then

                    ReviewDGV.Rows.Add(row.RecordID, row.SampleName, row.BatchNo, row.JobRef, row.TestName, row.Rotation, row.ISS, row.ISS_TC, row.S_R, row.Conc, row.Purity, row.Pol, row.Temp, row.Length, row.WaveLength, row.DtTime, row.Acceptance, row.UserId, row.ProdTag, row.InstruLocation)

                End If

            Next row

            ReviewDGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        Catch ex As Exception
            MsgBox("Error while searching sample name", MsgBoxStyle.Critical, "Database error")
        End Try
    End Sub

    'Search the data base for batch number
    Private Sub SearchBatchCBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchBatchCBox.SelectedIndexChanged
        Try

            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            MeasurementTableAdapter1.Fill(MeasurementsTable1)
            ReviewDGV.Rows.Clear()

            For Each row As DataSet2.MeasurementsRow In Me.MeasurementsTable1

                If row.BatchNo = SearchBatchCBox.Text Then

                    ReviewDGV.Rows.Add(row.RecordID, row.SampleName, row.BatchNo, row.JobRef, row.TestName, row.Rotation, row.ISS, row.ISS_TC, row.S_R, row.Conc, row.Purity, row.Pol, row.Temp, row.Length, row.WaveLength, row.DtTime, row.Acceptance, row.UserId, row.ProdTag, row.InstruLocation)

                End If

            Next row

            ReviewDGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        Catch ex As Exception
            MsgBox("Error while searching batch", MsgBoxStyle.Critical, "Database error")
        End Try

    End Sub

    'Determine if the specified time frame is correct
    Private Sub EndDateTimePick_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndDateTimePick.ValueChanged

        Try

            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            ' When the start is later than the end, the handler returns before Fill and Clear. The
            ' grid then keeps the previous results instead of showing an empty range.
            If StartDateTimePick.Value > EndDateTimePick.Value Then

                Exit Sub
            Else
                MeasurementTableAdapter1.Fill(MeasurementsTable1)
                ReviewDGV.Rows.Clear()
            End If

            'Add column data to datagrid
            For Each row As DataSet2.MeasurementsRow In MeasurementsTable1
                ' Both bounds are inclusive and compare full date-time values. With a start of
                ' 09:00 and an end of 17:00 on the same day, a record at 17:00 is shown but one at
                ' 17:01 is not.
                If row.DtTime >= StartDateTimePick.Value And row.DtTime <= EndDateTimePick.Value Then
                    ReviewDGV.Rows.Add(row.RecordID, row.SampleName, row.BatchNo, row.JobRef, row.TestName, row.Rotation, row.ISS, row.ISS_TC, row.S_R, row.Conc, row.Purity, row.Pol, row.Temp, row.Length, row.WaveLength, row.DtTime, row.Acceptance, row.UserId, row.ProdTag, row.InstruLocation)
                End If
            Next

            ReviewDGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        Catch ex As Exception
            MsgBox("Error while locating time frame", MsgBoxStyle.Critical, "Database error")
            Exit Sub
        End Try
    End Sub

    'Determine if the specific time frame is correct
    Private Sub StartDateTimePick_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDateTimePick.ValueChanged
        Try

            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            ' The start picker applies the same check and filter as the end picker, so changing
            ' either bound refreshes the range. An inverted range leaves the grid untouched.
            If StartDateTimePick.Value > EndDateTimePick.Value Then

                Exit Sub

            Else

                MeasurementTableAdapter1.Fill(MeasurementsTable1)
                ReviewDGV.Rows.Clear()

            End If

            'Add column data to datagrid
            For Each row As DataSet2.MeasurementsRow In MeasurementsTable1
                If row.DtTime >= StartDateTimePick.Value And row.DtTime <= EndDateTimePick.Value Then
                    ReviewDGV.Rows.Add(row.RecordID, row.SampleName, row.BatchNo, row.JobRef, row.TestName, row.Rotation, row.ISS, row.ISS_TC, row.S_R, row.Conc, row.Purity, row.Pol, row.Temp, row.Length, row.WaveLength, row.DtTime, row.Acceptance, row.UserId, row.ProdTag, row.InstruLocation)
                End If
            Next

            ReviewDGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        Catch ex As Exception
            MsgBox("Error while locating time frame", MsgBoxStyle.Critical, "Database error")
            Exit Sub
        End Try

    End Sub

    'search the database for operator name
    Private Sub SearchOperator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchOperator.SelectedIndexChanged, SearchOperator.TextChanged

        Try

            IdleTimer.Enabled = False
            IdleTimer.Interval = iLogOffTime * 60000
            IdleTimer.Enabled = True

            MeasurementTableAdapter1.Fill(MeasurementsTable1)
            ReviewDGV.Rows.Clear()

            For Each row As DataSet2.MeasurementsRow In MeasurementsTable1

                ' Like the sample search, this also handles TextChanged, so it reruns on every
                ' keystroke and needs the full UserId typed.
                If row.UserId = SearchOperator.Text Then

                    ReviewDGV.Rows.Add(row.RecordID, row.SampleName, row.BatchNo, row.JobRef, row.TestName, row.Rotation, row.ISS, row.ISS_TC, row.S_R, row.Conc, row.Purity, row.Pol, row.Temp, row.Length, row.WaveLength, row.DtTime, row.Acceptance, row.UserId, row.ProdTag, row.InstruLocation)

                End If

            Next row

            ReviewDGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        Catch ex As Exception
            MsgBox("Error while serching for operator", MsgBoxStyle.Critical, "Database error")
        End Try

    End Sub

    Private Sub ReviewFrm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer on close keeps it from firing after the form is gone.
        IdleTimer.Enabled = False
    End Sub

#End Region

End Class
