' Manages the instrument records (tag, serial number, model, location, serial-port settings and
' calibration due date) in the ProductSettings table and logs each change to EventsTrail. Every
' handler that reacts to the user first restarts IdleTimer; if the form stays idle for
' CommonData.iLogOffTime minutes, the tick closes the form as an automatic logout. The handlers
' that read or change data refill TableProd1 from the database and search it for the row whose tag
' equals TagCBox.Text. That tag search is how the form tells a new instrument from an existing
' one. A context menu of checked items shows or hides the grid columns.
Option Compare Text
Imports System.IO.Ports
Partial Public Class InstrumentFrm
    ''' <summary>
    ''' Writes audit entries of the form operator, message, current time and an empty fourth value.
    ''' </summary>
    Private EventsTrailTableAdapter1 As New DataSet2TableAdapters.EventsTrailTableAdapter
    Private ProductSettingsTableAdapter1 As New DataSet2TableAdapters.ProductSettingsTableAdapter
    ''' <summary>
    ''' Shared in-memory copy of the ProductSettings table; it is refilled from the database before
    ''' each search so edits from elsewhere are seen.
    ''' </summary>
    Private TableProd1 As New DataSet2.ProductSettingsDataTable

    Private Sub InstrumentFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the idle countdown so a tick cannot call Close on a form that is already closed.
        IdleTimer.Enabled = False
    End Sub

    'Load data in the Form, when form loads !!
    Private Sub InstrumentFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Assigning a new Timer to the field that the Handles clause listens on moves the
        ' IdleTimer_Tick binding to this new instance.
        IdleTimer = New Timer
        IdleTimer.Enabled = False
        ' Minutes become milliseconds; for example, an iLogOffTime of 5 gives 5 * 60 * 1000 =
        ' 300000 ms. The same disable, set, enable sequence appears in every handler and restarts
        ' the countdown from zero.
        IdleTimer.Interval = CommonData.iLogOffTime * 60 * 1000
        IdleTimer.Enabled = True

        Dim i As Integer

        ProductSettingsTableAdapter1.Fill(TableProd1)
        DataGridView3.DataSource = TableProd1
        ' Clears both logout flags so that a later close can record whether it came from the idle
        ' timer or from the Logout button.
        CommonData.AutoLogoutChild = False
        CommonData.LogoutChild = False

        TagCBox.Items.Clear()
        ' Lists the serial port names currently reported by the machine, so the user can only pick
        ' a port that exists right now.
        For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            SelectComPortCBox.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next

        ' Fills the tag drop-down from the table just loaded, one entry per row, in table order.
        For i = 0 To TableProd1.Rows.Count - 1
            TagCBox.Items.Add(TableProd1.Rows(i).Item(TableProd1.ProdTagColumn.Ordinal))
        Next

    End Sub

    Private Sub InstrumentDeleteBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InstrumentDeleteBtn.Click

        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = CommonData.iLogOffTime * 60 * 1000
            IdleTimer.Enabled = True
            Dim i As Short
            Dim dr As DataSet2.ProductSettingsRow

            'Fill in product settings table
            ProductSettingsTableAdapter1.Fill(TableProd1)

            'Bind the data to data grid
            DataGridView3.DataSource = TableProd1

            For i = 0 To TableProd1.Rows.Count - 1
                ' Option Compare Text makes this a case-insensitive match, so "pump1" selects the
                ' row tagged "PUMP1". Only the first matching row is considered.
                If TagCBox.Text = TableProd1.Rows(i).Item(TableProd1.ProdTagColumn.Ordinal) Then
                    ' Answering No leaves the loop without deleting or logging anything.
                    If MsgBox("Do you really want to delete " + TagCBox.Text + " ?", vbQuestion + vbYesNo, "Delete user?") <> vbYes Then
                        Exit For
                    End If
                    dr = TableProd1.Rows(i)
                    ' Passes every column value of the row as it was just read, so the database
                    ' delete is matched against those stored values.
                    ProductSettingsTableAdapter1.Delete(dr.ProdID, dr.ProdSrNo, dr.ProdModel, dr.ProdTag, dr.ProdLocation, dr.ProdComPort, dr.ProdBaudrate, dr.ProdParity, dr.ProdDataBits, dr.ProdStopBits, dr.ProdCalDue)

                    DataGridView3.DataSource = TableProd1
                    ' Removes the tag from the drop-down so it cannot be selected again after
                    ' deletion.
                    TagCBox.Items.Remove(TagCBox.Text)
                    EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "Deleted an instrument", Now, "")
                    Exit For
                End If
            Next
            ' Reloads the table so the grid shows the database after the delete.
            ProductSettingsTableAdapter1.Fill(TableProd1)
            DataGridView3.DataSource = TableProd1
        Catch
            MsgBox("Error in deleting the instrument .. .", MsgBoxStyle.Critical, "Critical error")
            EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "Error deleting instrument", Now, "")
        End Try
    End Sub

    Private Sub InstrumentSaveBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InstrumentSaveBtn.Click
        Dim i As Short
        Dim dr As DataSet2.ProductSettingsRow
        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = CommonData.iLogOffTime * 60 * 1000
            IdleTimer.Enabled = True

            ProductSettingsTableAdapter1.Fill(TableProd1)

            ' After this loop, i holds the index of the first row with a matching tag. If none
            ' matches, VB leaves the counter one past the last index; for example, with 3 rows and
            ' no match, i ends at 3.
            For i = 0 To (TableProd1.Rows.Count - 1)
                If TagCBox.Text = TableProd1.Rows(i).Item(TableProd1.ProdTagColumn.Ordinal) Then
                    Exit For
                End If
            Next

            ' i equal to Rows.Count means the tag is not in the table, so the save inserts a new
            ' record. Otherwise it updates the row found at index i.
            If i = TableProd1.Rows.Count Then
                'New record to be added
                If Len(Trim(TagCBox.Text)) < 4 Then
                    MsgBox("Tag/ID name too small. Please update .. .", vbOKOnly, "Invalid data")
                    Exit Sub
                End If
                If Len(Trim(ModelnameCBox.Text)) < 4 Then
                    MsgBox("Model name too small. Please update .. .", vbOKOnly, "Invalid data")
                    Exit Sub
                End If
                If Len(SrNoTBox.Text) < 4 Then
                    MsgBox("Enter exact serial number .. .", vbOKOnly, "Invalid data")
                    Exit Sub
                End If
                If Len(LocationTBox.Text) < 4 Then
                    MsgBox("Fill Location details .. .", vbOKOnly, "Invalid data")
                    Exit Sub
                End If
                If SelectComPortCBox.Text = "" Then
                    MsgBox("Select serial Port .. .", vbOKOnly, "Data missing")
                    Exit Sub
                End If
                If SetBaudrateCBox.Text = "" Then
                    MsgBox("Select baudrate .. .", vbOKOnly, "Data missing")
                    Exit Sub
                End If
                ' Blank line settings fall back to None parity, 8 data bits and 1 stop bit. These
                ' are written back into the combo boxes, so the stored values match what the form
                ' shows.
                If SetParityCBox.Text = "" Then
                    SetParityCBox.Text = "None"
                End If
                If SetDatabitsCBox.Text = "" Then
                    SetDatabitsCBox.Text = "8"
                End If
                If SetStopbitsCBox.Text = "" Then
                    SetStopbitsCBox.Text = "1"
                End If

                ' Inserts directly into the database without passing an ID. Only the date part of
                ' the picker value is stored.
                ProductSettingsTableAdapter1.Insert(SrNoTBox.Text, ModelnameCBox.Text, TagCBox.Text, LocationTBox.Text, SelectComPortCBox.Text, SetBaudrateCBox.Text, SetParityCBox.Text, SetDatabitsCBox.Text, SetStopbitsCBox.Text, DateTimePicker1.Value.Date)
                ' Adds the new tag to the drop-down so it can be selected and edited without
                ' reopening the form.
                TagCBox.Items.Add(TagCBox.Text)
                EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "A new instrument added", Now, "")

            Else
                'Long term changes to be made
                If Len(Trim(ModelnameCBox.Text)) < 4 Then
                    MsgBox("Model name too small. Please change .. .", vbOKOnly, "Invalid data")
                    Exit Sub
                End If
                If Len(SrNoTBox.Text) < 4 Then
                    MsgBox("Serial number too small. Please change .. .", vbOKOnly, "Invalid data")
                    Exit Sub
                End If
                If SelectComPortCBox.Text = "" Then
                    MsgBox("Select serial Port .. .", vbOKOnly, "Data missing")
                    Exit Sub
                End If
                If SetBaudrateCBox.Text = "" Then
                    MsgBox("Select baudrate .. .", vbOKOnly, "Data missing")
                    Exit Sub
                End If

                dr = TableProd1.Rows(i)            'This is a existing record
                ' Values are trimmed before storing, so an edit does not keep stray spaces that
                ' were typed around them.
                dr.ProdSrNo = Trim(SrNoTBox.Text)
                dr.ProdModel = Trim(ModelnameCBox.Text)
                dr.ProdLocation = Trim(LocationTBox.Text)
                dr.ProdComPort = Trim(SelectComPortCBox.Text)
                dr.ProdBaudrate = Trim(SetBaudrateCBox.Text)
                dr.ProdParity = Trim(SetParityCBox.Text)
                dr.ProdDataBits = Trim(SetDatabitsCBox.Text)
                dr.ProdStopBits = Trim(SetStopbitsCBox.Text)
                dr.ProdCalDue = DateTimePicker1.Value.Date
                ' Sends the changed row to the database; the table is refilled afterwards so the
                ' grid shows the stored result.
                ProductSettingsTableAdapter1.Update(dr)
                EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "Instrument details updated", Now, "")
            End If
            ProductSettingsTableAdapter1.Fill(TableProd1)
            DataGridView3.DataSource = TableProd1
        Catch
            MsgBox("Error while saving instrument data .. .", vbOKOnly, "Critical error")
            EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "Error while saving/updating instrument", Now, "")
        End Try
    End Sub

    Private Sub TagCBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TagCBox.SelectedIndexChanged
        Dim i As Short
        'Fill in product settings table

        Try
            IdleTimer.Enabled = False
            IdleTimer.Interval = CommonData.iLogOffTime * 60 * 1000
            IdleTimer.Enabled = True

            ' Reloads before looking up the selected tag, so the fields are filled from current
            ' database contents.
            ProductSettingsTableAdapter1.Fill(TableProd1)

            'Bind the data to data grid
            DataGridView3.DataSource = TableProd1

            'Find the index 
            For i = 0 To (TableProd1.Rows.Count - 1)
                If TagCBox.Text = TableProd1.Rows(i).Item(TableProd1.ProdTagColumn.Ordinal) Then
                    Exit For
                End If
            Next

            ' Fields are filled only when a row with the selected tag exists; for an unknown tag
            ' they keep their current contents.
            If i < TableProd1.Rows.Count Then
                ModelnameCBox.Text = CommonData.FixNull(TableProd1.Rows(i).Item(TableProd1.ProdModelColumn.Ordinal))
                SrNoTBox.Text = CommonData.FixNull(TableProd1.Rows(i).Item(TableProd1.ProdSrNoColumn.Ordinal))
                LocationTBox.Text = CommonData.FixNull(TableProd1.Rows(i).Item(TableProd1.ProdLocationColumn.Ordinal))
                TagCBox.Text = CommonData.FixNull(TableProd1.Rows(i).Item(TableProd1.ProdTagColumn.Ordinal))
                SelectComPortCBox.Text = CommonData.FixNull(TableProd1.Rows(i).Item(TableProd1.ProdComPortColumn.Ordinal))
                SetBaudrateCBox.Text = CommonData.FixNull(TableProd1.Rows(i).Item(TableProd1.ProdBaudrateColumn.Ordinal))
                SetParityCBox.Text = CommonData.FixNull(TableProd1.Rows(i).Item(TableProd1.ProdParityColumn.Ordinal))
                SetDatabitsCBox.Text = CommonData.FixNull(TableProd1.Rows(i).Item(TableProd1.ProdDataBitsColumn.Ordinal))
                SetStopbitsCBox.Text = CommonData.FixNull(TableProd1.Rows(i).Item(TableProd1.ProdStopBitsColumn.Ordinal))
                ' The date is assigned without going through FixNull, so a value the picker cannot
                ' accept raises an error here, which the handler reports as corrupt data.
                DateTimePicker1.Value = TableProd1.Rows(i).Item(TableProd1.ProdCalDueColumn.Ordinal)
            End If

        Catch
            MsgBox("Instrument data corrupt .. .", vbOKOnly, "Critical error")
        End Try

    End Sub

    Private Sub AddInstruBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddInstruBtn.Click
        Dim dr As DataSet2.ProductSettingsRow
        Dim i As Short

        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60 * 1000
        IdleTimer.Enabled = True

        ProductSettingsTableAdapter1.Fill(TableProd1)
        DataGridView3.DataSource = TableProd1

        For i = 0 To (TableProd1.Rows.Count - 1)
            ' Skips rows with a null tag so the comparison on the next line never sees DBNull.
            If IsDBNull(TableProd1.Rows(i).Item(TableProd1.ProdTagColumn.Ordinal)) Then Continue For
            If TagCBox.Text = TableProd1.Rows(i).Item(TableProd1.ProdTagColumn.Ordinal) Then
                Exit For
            End If
        Next

        'Add record only if there is no same record with the same instrument tag
        If (i = TableProd1.Rows.Count) Then
            dr = TableProd1.NewProductSettingsRow
            i = TableProd1.Rows.Count - 1
            'New record to be added
            If Len(Trim(TagCBox.Text)) < 4 Then
                MsgBox("Tag/ID name too small. Please update .. .", vbOKOnly, "Invalid data")
                Exit Sub
            End If
            If Len(Trim(ModelnameCBox.Text)) < 4 Then
                MsgBox("Model name too small. Please update .. .", vbOKOnly, "Invalid data")
                Exit Sub
            End If
            If Len(SrNoTBox.Text) < 4 Then
                MsgBox("Enter exact serial number .. .", vbOKOnly, "Invalid data")
                Exit Sub
            End If
            If Len(LocationTBox.Text) < 4 Then
                MsgBox("Fill Location details .. .", vbOKOnly, "Invalid data")
                Exit Sub
            End If
            If SelectComPortCBox.Text = "" Then
                MsgBox("Select serial Port .. .", vbOKOnly, "Data missing")
                Exit Sub
            End If
            If SetBaudrateCBox.Text = "" Then
                MsgBox("Select baudrate .. .", vbOKOnly, "Data missing")
                Exit Sub
            End If
            If SetParityCBox.Text = "" Then
                SetParityCBox.Text = "None"
            End If
            If SetDatabitsCBox.Text = "" Then
                SetDatabitsCBox.Text = "8"
            End If
            If SetStopbitsCBox.Text = "" Then
                SetStopbitsCBox.Text = "1"
            End If

            dr.Item(TableProd1.ProdModelColumn.Ordinal) = ModelnameCBox.Text
            dr.Item(TableProd1.ProdSrNoColumn.Ordinal) = SrNoTBox.Text
            dr.Item(TableProd1.ProdLocationColumn.Ordinal) = LocationTBox.Text
            dr.Item(TableProd1.ProdTagColumn.Ordinal) = TagCBox.Text
            dr.Item(TableProd1.ProdComPortColumn.Ordinal) = SelectComPortCBox.Text
            dr.Item(TableProd1.ProdBaudrateColumn.Ordinal) = SetBaudrateCBox.Text
            dr.Item(TableProd1.ProdParityColumn.Ordinal) = SetParityCBox.Text
            dr.Item(TableProd1.ProdDataBitsColumn.Ordinal) = SetDatabitsCBox.Text
            dr.Item(TableProd1.ProdStopBitsColumn.Ordinal) = SetStopbitsCBox.Text
            dr.Item(TableProd1.ProdCalDueColumn.Ordinal) = DateTimePicker1.Value

            ' The record reaches the database through this direct insert, with only the date part
            ' of the picker value.
            ProductSettingsTableAdapter1.Insert(SrNoTBox.Text, ModelnameCBox.Text, TagCBox.Text, LocationTBox.Text, SelectComPortCBox.Text, SetBaudrateCBox.Text, SetParityCBox.Text, SetDatabitsCBox.Text, SetStopbitsCBox.Text, DateTimePicker1.Value.Date)
            TagCBox.Items.Add(TagCBox.Text)

            EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "New instrument addition", Now, "")
            ' Reloads the shared table; the grid is already bound to this same table object, so it
            ' shows the new row.
            ProductSettingsTableAdapter1.Fill(TableProd1)

        Else
            MsgBox("Command ignored. The instrument already exists !!", MsgBoxStyle.OkOnly, "Invalid Operation")
        End If
    End Sub

    Private Sub IdleTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdleTimer.Tick
        ' Marks the close as an automatic logout rather than a user logout, then closes the form,
        ' which also stops the timer in FormClosed.
        CommonData.LogoutChild = False
        CommonData.AutoLogoutChild = True
        Close()
    End Sub

    ''' <summary>
    ''' Runs when the column menu closes and also whenever its visibility changes. It copies each
    ''' checked state to the matching grid column, item 1 through item 10 in column order from tag
    ''' to calibration due.
    ''' </summary>
    Private Sub InstrumentCM_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles InstrumentCM.Closed, InstrumentCM.VisibleChanged

        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60 * 1000
        IdleTimer.Enabled = True

        If TSMItem1.Checked Then
            ProdTagDataGridViewTextBoxColumn.Visible = True
        Else
            ProdTagDataGridViewTextBoxColumn.Visible = False
        End If
        If TSMItem2.Checked Then
            ProdSrNoDataGridViewTextBoxColumn.Visible = True
        Else
            ProdSrNoDataGridViewTextBoxColumn.Visible = False
        End If
        If TSMItem3.Checked Then
            ProdModelDataGridViewTextBoxColumn.Visible = True
        Else
            ProdModelDataGridViewTextBoxColumn.Visible = False
        End If
        If TSMItem4.Checked Then
            ProdLocationDataGridViewTextBoxColumn.Visible = True
        Else
            ProdLocationDataGridViewTextBoxColumn.Visible = False
        End If
        If TSMItem5.Checked Then
            ProdComPortDataGridViewTextBoxColumn.Visible = True
        Else
            ProdComPortDataGridViewTextBoxColumn.Visible = False
        End If
        If TSMItem6.Checked Then
            ProdBaudrateDataGridViewTextBoxColumn.Visible = True
        Else
            ProdBaudrateDataGridViewTextBoxColumn.Visible = False
        End If
        If TSMItem7.Checked Then
            ProdParityDataGridViewTextBoxColumn.Visible = True
        Else
            ProdParityDataGridViewTextBoxColumn.Visible = False
        End If
        If TSMItem8.Checked Then
            ProdDataBitsDataGridViewTextBoxColumn.Visible = True
        Else
            ProdDataBitsDataGridViewTextBoxColumn.Visible = False
        End If
        If TSMItem9.Checked Then
            ProdStopBitsDataGridViewTextBoxColumn.Visible = True
        Else
            ProdStopBitsDataGridViewTextBoxColumn.Visible = False
        End If
        If TSMItem10.Checked Then
            ProdCalDueDataGridViewTextBoxColumn.Visible = True
        Else
            ProdCalDueDataGridViewTextBoxColumn.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Before the menu appears, sets each check to match the current column visibility, so the menu
    ''' starts from what the grid shows.
    ''' </summary>
    Private Sub InstrumentCM_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles InstrumentCM.Opening
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60 * 1000
        IdleTimer.Enabled = True

        If ProdTagDataGridViewTextBoxColumn.Visible = True Then
            TSMItem1.Checked = True
        Else
            TSMItem1.Checked = False
        End If
        If ProdSrNoDataGridViewTextBoxColumn.Visible = True Then
            TSMItem2.Checked = True
        Else
            TSMItem2.Checked = False
        End If
        If ProdModelDataGridViewTextBoxColumn.Visible = True Then
            TSMItem3.Checked = True
        Else
            TSMItem3.Checked = False
        End If
        If ProdLocationDataGridViewTextBoxColumn.Visible = True Then
            TSMItem4.Checked = True
        Else
            TSMItem4.Checked = False
        End If
        If ProdComPortDataGridViewTextBoxColumn.Visible = True Then
            TSMItem5.Checked = True
        Else
            TSMItem5.Checked = False
        End If
        If ProdBaudrateDataGridViewTextBoxColumn.Visible = True Then
            TSMItem6.Checked = True
        Else
            TSMItem6.Checked = False
        End If
        If ProdParityDataGridViewTextBoxColumn.Visible = True Then
            TSMItem7.Checked = True
        Else
            TSMItem7.Checked = False
        End If
        If ProdDataBitsDataGridViewTextBoxColumn.Visible = True Then
            TSMItem8.Checked = True
        Else
            TSMItem8.Checked = False
        End If
        If ProdStopBitsDataGridViewTextBoxColumn.Visible = True Then
            TSMItem9.Checked = True
        Else
            TSMItem9.Checked = False
        End If
        If ProdCalDueDataGridViewTextBoxColumn.Visible = True Then
            TSMItem10.Checked = True
        Else
            TSMItem10.Checked = False
        End If
        ' Keeps the menu open while items are clicked, so several columns can be toggled before
        ' Apply or a grid click closes it.
        InstrumentCM.AutoClose = False

    End Sub

    Private Sub ApplyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyToolStripMenuItem.Click
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60 * 1000
        IdleTimer.Enabled = True

        ' Closing the menu raises the closed handler, which applies the check states to the
        ' columns.
        InstrumentCM.Close()
    End Sub

    Private Sub DataGridView3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView3.MouseClick
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60 * 1000
        IdleTimer.Enabled = True

        ' With AutoClose off, the menu stays up until something closes it; a click on the grid
        ' closes it, which also applies the current choices.
        If InstrumentCM.Visible = True Then
            InstrumentCM.Close()
        End If

    End Sub

    Private Sub Logout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logout.Click
        ' Marks this as a user-requested logout, the opposite of the flags set by the idle timer,
        ' before closing the form.
        CommonData.LogoutChild = True
        CommonData.AutoLogoutChild = False
        Close()
    End Sub
End Class
