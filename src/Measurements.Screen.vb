' Option Compare Text makes every string "=" and "<>" in this file case-insensitive, including the
' instrument tag and model matches. The form shows stored measurements in a grid, lets the
' operator pick an instrument profile and reading scale, sends text commands to the instrument
' over a serial port, and prints a report. Most handlers restart IdleTimer, so its Tick fires only
' after iLogOffTime minutes without handled activity, and it then closes the form with the
' auto-logout flag set. Column visibility and the context menu checks are kept in step both ways:
' Opening copies grid state into the checks, and Closed or VisibleChanged copies the checks back
' to the grid. Closing stops and disposes both timers and the serial port.
Option Compare Text

Partial Public Class Measurements
    Inherits System.Windows.Forms.Form

    'Dataset for process audit trail

    Private Sub SelISSTC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelISSTC.CheckedChanged
        'RESET LOGOFF TIME        
        IdleTimer.Enabled = False
        ' Interval is in milliseconds, so minutes are multiplied by 60000, for example 5 minutes
        ' gives 300000 ms; disabling and then re-enabling the timer restarts the countdown from
        ' zero.
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


        ' Each scale handler runs this same chain, reading the current Checked states rather than
        ' the sender, so only the first checked button in this order sets the labels; if none is
        ' checked, the labels keep their previous text.
        If SelAOR.Checked Then
            ReadingLbl.Text = SelAOR.Tag
            ReadScaleName.Text = "Angle of rotation"
        ElseIf SelISS.Checked Then
            ReadingLbl.Text = SelISS.Tag
            ReadScaleName.Text = "International Sugar Scale"
        ElseIf SelISSTC.Checked Then
            ReadingLbl.Text = SelISSTC.Tag
            ReadScaleName.Text = "ISS (Temperature Compensated)"
        ElseIf SelSpecRot.Checked Then
            ReadingLbl.Text = SelSpecRot.Tag
            ReadScaleName.Text = "Specific Rotation"
        ElseIf SelConc.Checked Then
            ReadingLbl.Text = SelConc.Tag
            ReadScaleName.Text = "Concentration (g/100cm3)"
        ElseIf SelPurity.Checked Then
            ReadingLbl.Text = SelPurity.Tag
            ReadScaleName.Text = "Purity"
        End If
    End Sub

    ''' <summary>
    ''' A radio change raises CheckedChanged on both the button being cleared and the button being
    ''' set; since every handler reads the current states, the last run ends on the labels of
    ''' whichever button is now checked.
    ''' </summary>
    Private Sub SelAOR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelAOR.CheckedChanged
        'RESET LOGOFF TIME        
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True



        If SelAOR.Checked Then
            ReadingLbl.Text = SelAOR.Tag

            ReadScaleName.Text = "Angle of rotation"
        ElseIf SelISS.Checked Then
            ReadingLbl.Text = SelISS.Tag
            ReadScaleName.Text = "International Sugar Scale"
        ElseIf SelISSTC.Checked Then
            ReadingLbl.Text = SelISSTC.Tag
            ReadScaleName.Text = "ISS (Temperature Compensated)"
        ElseIf SelSpecRot.Checked Then
            ReadingLbl.Text = SelSpecRot.Tag
            ReadScaleName.Text = "Specific Rotation"
        ElseIf SelConc.Checked Then
            ReadingLbl.Text = SelConc.Tag
            ReadScaleName.Text = "Concentration (g/100cm3)"
        ElseIf SelPurity.Checked Then
            ReadingLbl.Text = SelPurity.Tag
            ReadScaleName.Text = "Purity"
        End If
    End Sub

    ''' <summary>
    ''' Same restart-then-relabel logic as the other scale handlers, wired to the concentration
    ''' button.
    ''' </summary>
    Private Sub SelConc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelConc.CheckedChanged

        'RESET LOGOFF TIME        
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


        If SelAOR.Checked Then
            ReadingLbl.Text = SelAOR.Tag

            ReadScaleName.Text = "Angle of rotation"
        ElseIf SelISS.Checked Then
            ReadingLbl.Text = SelISS.Tag
            ReadScaleName.Text = "International Sugar Scale"
        ElseIf SelISSTC.Checked Then
            ReadingLbl.Text = SelISSTC.Tag
            ReadScaleName.Text = "ISS (Temperature Compensated)"
        ElseIf SelSpecRot.Checked Then
            ReadingLbl.Text = SelSpecRot.Tag
            ReadScaleName.Text = "Specific Rotation"
        ElseIf SelConc.Checked Then
            ReadingLbl.Text = SelConc.Tag
            ReadScaleName.Text = "Concentration (g/100cm3)"
        ElseIf SelPurity.Checked Then
            ReadingLbl.Text = SelPurity.Tag
            ReadScaleName.Text = "Purity"
        End If
    End Sub

    ''' <summary>
    ''' Same restart-then-relabel logic as the other scale handlers, wired to the specific rotation
    ''' button.
    ''' </summary>
    Private Sub SelSpecRot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelSpecRot.CheckedChanged


        'RESET LOGOFF TIME        
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


        If SelAOR.Checked Then
            ReadingLbl.Text = SelAOR.Tag

            ReadScaleName.Text = "Angle of rotation"
        ElseIf SelISS.Checked Then
            ReadingLbl.Text = SelISS.Tag
            ReadScaleName.Text = "International Sugar Scale"
        ElseIf SelISSTC.Checked Then
            ReadingLbl.Text = SelISSTC.Tag
            ReadScaleName.Text = "ISS (Temperature Compensated)"
        ElseIf SelSpecRot.Checked Then
            ReadingLbl.Text = SelSpecRot.Tag
            ReadScaleName.Text = "Specific Rotation"
        ElseIf SelConc.Checked Then
            ReadingLbl.Text = SelConc.Tag
            ReadScaleName.Text = "Concentration (g/100cm3)"
        ElseIf SelPurity.Checked Then
            ReadingLbl.Text = SelPurity.Tag
            ReadScaleName.Text = "Purity"
        End If
    End Sub

    ''' <summary>
    ''' Copies each menu check to one grid column, TSMItem1 through TSMItem14 in this order: sample
    ''' name, batch, job ref, test name, ISS, ISSTC, SR, concentration, purity, pol, temperature,
    ''' length, wavelength and instrument tag. It also runs when the menu becomes visible, after
    ''' Opening has already copied the grid state into the checks, so that run reapplies the same
    ''' visibility.
    ''' </summary>
    Private Sub MeasurementCM_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasurementCM.Closed, MeasurementCM.VisibleChanged

        'RESET LOGOFF TIME        
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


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
            DGVSR.Visible = True
        Else
            DGVSR.Visible = False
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
            DGVLen.Visible = True
        Else
            DGVLen.Visible = False
        End If

        If TSMItem13.Checked Then
            DGVWavelength.Visible = True
        Else
            DGVWavelength.Visible = False
        End If

        If TSMItem14.Checked Then
            DGVInstruTag.Visible = True
        Else
            DGVInstruTag.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Runs before the menu shows, so the checks start from the columns actually visible and a
    ''' later Closed does not change columns the user left alone.
    ''' </summary>
    Private Sub MeasurementCM_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MeasurementCM.Opening

        'RESET LOGOFF TIME        
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


        'SET THE GRID VIEW TO SHOW ONLY SELECTED FIELDS
        If DGVSampleName.Visible Then
            TSMItem1.Checked = True
        Else
            TSMItem1.Checked = False
        End If

        If DGVBatchNo.Visible Then
            TSMItem2.Checked = True
        Else
            TSMItem2.Checked = False
        End If

        If DGVJobRef.Visible Then
            TSMItem3.Checked = True
        Else
            TSMItem3.Checked = False
        End If

        If DGVTestName.Visible Then
            TSMItem4.Checked = True
        Else
            TSMItem4.Checked = False
        End If

        If DGVISS.Visible Then
            TSMItem5.Checked = True
        Else
            TSMItem5.Checked = False
        End If

        If DGVISSTC.Visible Then
            TSMItem6.Checked = True
        Else
            TSMItem6.Checked = False
        End If

        If DGVSR.Visible Then
            TSMItem7.Checked = True
        Else
            TSMItem7.Checked = False
        End If

        If DGVConc.Visible Then
            TSMItem8.Checked = True
        Else
            TSMItem8.Checked = False
        End If

        If DGVPurity.Visible Then
            TSMItem9.Checked = True
        Else
            TSMItem9.Checked = False
        End If

        If DGVPol.Visible Then
            TSMItem10.Checked = True
        Else
            TSMItem10.Checked = False
        End If

        If DGVTemp.Visible Then
            TSMItem11.Checked = True
        Else
            TSMItem11.Checked = False
        End If

        If DGVLen.Visible Then
            TSMItem12.Checked = True
        Else
            TSMItem12.Checked = False
        End If

        If DGVWavelength.Visible Then
            TSMItem13.Checked = True
        Else
            TSMItem13.Checked = False
        End If

        If DGVInstruTag.Visible Then
            TSMItem14.Checked = True
        Else
            TSMItem14.Checked = False
        End If

        ' With AutoClose off, the menu stays open while several items are toggled; it closes only
        ' through Apply, a grid click or an explicit Close, each of which raises Closed and
        ' applies the checks.
        MeasurementCM.AutoClose = False
    End Sub

    ''' <summary>
    ''' Timers are stopped before the port is released so that no further Tick runs against a
    ''' disposed port or calls Close again during shutdown.
    ''' </summary>
    Private Sub Measurements_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'STOP, DISPOSE OF THE COMMS PORT AND CLOSE INSTRUMENT CONNECTION
        SerialPollTimer.Stop()
        SerialPollTimer.Dispose()

        IdleTimer.Stop()
        IdleTimer.Dispose()

        ' Close is called only when the port is open, but Dispose runs in every case.
        If SDev.IsOpen Then
            SDev.Close()
        End If

        SDev.Dispose()

    End Sub

    Private Sub Measurements_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fills the dataset table that supplies the grid's measurement rows.
        Me.MeasurementsTableAdapter.Fill(Me.DataSet2.Measurements)

        ' Assigning new Timer objects to these WithEvents fields rewires their Handles handlers,
        ' such as IdleTimer_Tick, to the new instances.
        SerialPollTimer = New Timer
        IdleTimer = New Timer

        ' SET THE LOGOFF INTERVAL PER THE SETTINGS
        'RESET LOGOFF TIME
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' Sets the serial poll interval to 100 ms, ten ticks per second.
        SerialPollTimer.Interval = 100
        SerialPollTimer.Enabled = True

        ' Checking the button raises SelAOR_CheckedChanged, which sets the angle of rotation
        ' labels. That handler also restarts IdleTimer, so this line must stay after the timers
        ' are created.
        SelAOR.Checked = True

        ' Clears both logout flags so that a value left over from an earlier session is not read
        ' as a new logout.
        CommonData.AutoLogoutChild = False
        CommonData.LogoutChild = False

        Dim i As Short

        'FILL THE INSTRUMENT PROFILE DETAILS FROM THE DATATABLE
        ProductSettingsTableAdapter1.Fill(TableProductSettings)

        SelectInstrument.Items.Clear()

        'FILL THE INSTRUMENT LIST FROM THE PROFILES
        For i = 0 To TableProductSettings.Rows.Count - 1
            ' Adds one tag per profile row in row order, so item positions match row indexes in
            ' TableProductSettings.
            SelectInstrument.Items.Add(TableProductSettings.Item(i).Item(TableProductSettings.ProdTagColumn.Ordinal))
        Next

        ' The command buttons stay hidden and disabled until the selection handler finds a profile
        ' of a supported model.
        MeasureBtn.Enabled = False
        MeasureBtn.Visible = False

        StartBtn.Enabled = False
        StartBtn.Visible = False

        ZeroBtn.Enabled = False
        ZeroBtn.Visible = False

        SelScaleBtn.Enabled = False
        SelScaleBtn.Visible = False

        TestNameEntry.Text = ""
        ' With empty text, the selection handler skips the matching loop, so no instrument is
        ' active after loading.
        SelectInstrument.Text = ""
    End Sub

    Private Sub SelISS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelISS.CheckedChanged
        'RESET LOGOFF TIME        
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


        If SelAOR.Checked Then
            ReadingLbl.Text = SelAOR.Tag
            ReadScaleName.Text = "Angle of rotation"
        ElseIf SelISS.Checked Then
            ReadingLbl.Text = SelISS.Tag
            ReadScaleName.Text = "International Sugar Scale"
        ElseIf SelISSTC.Checked Then
            ReadingLbl.Text = SelISSTC.Tag
            ReadScaleName.Text = "ISS (Temperature Compensated)"
        ElseIf SelSpecRot.Checked Then
            ReadingLbl.Text = SelSpecRot.Tag
            ReadScaleName.Text = "Specific Rotation"
        ElseIf SelConc.Checked Then
            ReadingLbl.Text = SelConc.Tag
            ReadScaleName.Text = "Concentration"
        ElseIf SelPurity.Checked Then
            ReadingLbl.Text = SelPurity.Tag
            ReadScaleName.Text = "Purity"
        End If

    End Sub

    Private Sub SelectInstrument_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectInstrument.SelectedIndexChanged
        'RESET LOGOFF TIME        
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


        ' LOADS THE INSTRUMENT RECORDS WHEN AN INSTRUMENT IS SELECTED FROM THE COMBO
        Try
            Dim iInstru As Short

            'FILL THE INSTRUMENT PROFILE DETAILS FROM THE DATATABLE
            ProductSettingsTableAdapter1.Fill(TableProductSettings)


            ' When the text is empty, matching and connection are skipped entirely, and the
            ' buttons keep their current state.
            If SelectInstrument.Text <> "" Then

                'FILL THE INSTRUMENT LIST FROM THE PROFILES
                For iInstru = 0 To TableProductSettings.Rows.Count - 1
                    ' Every row is compared, case-insensitively. If two profiles share a tag, each
                    ' match overwrites the shared settings and may call InitComm again, and the
                    ' last matching row wins.
                    If SelectInstrument.Text = TableProductSettings.Item(iInstru).Item(TableProductSettings.ProdTagColumn.Ordinal) Then
                        'ASSIGN CRITICAL INSTRUMENT SETTINGS FOR THE CONNECTION
                        SelectedInstrument = iInstru
                        ' SelectedInstrument holds the row index, and CommonData receives the tag,
                        ' location and model for code elsewhere that uses them.
                        CommonData.InstrumentTag = TableProductSettings.Item(iInstru).Item(TableProductSettings.ProdTagColumn.Ordinal)

                        CommonData.InstruLocation = TableProductSettings.Item(iInstru).Item(TableProductSettings.ProdLocationColumn.Ordinal)
                        CommonData.InstrumentModel = TableProductSettings.Item(iInstru).Item(TableProductSettings.ProdModelColumn.Ordinal)

                        'ENABLE/DISABLE CONTROL BUTTONS AS APPROPRIATE PER INSTRUMENT MODEL
                        If CommonData.InstrumentModel = "SAC-i" Or CommonData.InstrumentModel = "SAC-i 589/882" Then
                            ' Only the two SAC-i model strings show the command buttons, compared
                            ' without regard to case; any other model hides and disables all four.
                            MeasureBtn.Visible = True
                            MeasureBtn.Enabled = True

                            StartBtn.Enabled = True
                            StartBtn.Visible = True

                            ZeroBtn.Enabled = True
                            ZeroBtn.Visible = True

                            SelScaleBtn.Enabled = True
                            SelScaleBtn.Visible = True
                        Else
                            MeasureBtn.Visible = False
                            MeasureBtn.Enabled = False

                            StartBtn.Enabled = False
                            StartBtn.Visible = False

                            ZeroBtn.Enabled = False
                            ZeroBtn.Visible = False

                            SelScaleBtn.Enabled = False
                            SelScaleBtn.Visible = False
                        End If

                        ' Load enables SerialPollTimer, so a reconnect with the newly chosen
                        ' settings normally follows each match.
                        If SerialPollTimer.Enabled Then
                            InitComm(True)
                        End If


                    End If
                Next
            End If
        Catch
            ' The untyped Catch takes any exception, including one from the table fill or
            ' InitComm, and reports it as corrupt instrument data.
            MsgBox("Error loading instrument data. Instrument data corrupt .. .", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Closing the menu raises its Closed event, which applies the checked items to the grid
    ''' columns.
    ''' </summary>
    Private Sub ApplyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyToolStripMenuItem.Click
        'RESET LOGOFF TIME
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


        'APPLY THE CHANGES ON THE VIEW BY CLOSING THE CONTEXT MENU
        MeasurementCM.Close()

    End Sub

    ''' <summary>
    ''' Reached only after a full interval with no reset. It sets the auto flag and clears the
    ''' manual one, the reverse of Logout_Click, so code reading CommonData can tell the two apart,
    ''' then closes the form, which runs the FormClosing cleanup.
    ''' </summary>
    Private Sub IdleTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdleTimer.Tick
        'FORCE LOGOUT DUE TO IDLING AFTER PRESCRIBED TIME
        CommonData.AutoLogoutChild = True
        CommonData.LogoutChild = False

        Me.Close()
    End Sub

    Private Sub SinglePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinglePrint.Click
        'RESET LOGOFF TIME        
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


        ' Uses the Windows XP style print dialog instead of the older one.
        PrintDialog1.UseEXDialog = True

        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDoc1.DocumentName = "CalteMex"
            PrintDoc1.PrinterSettings = PrintDialog1.PrinterSettings
            ' PageIndex is reset to 1 for each new print run, so page numbering starts over after
            ' any earlier preview or print.
            PageIndex = 1

            ' The report goes to the preview first; printing from the preview window raises
            ' EndPrint with a non-preview controller.
            PrintPreviewDialog1.Document = PrintDoc1
            PrintPreviewDialog1.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' EndPrint also fires after the preview is rendered. Only a real print adds an audit row with
    ''' the operator, the event text, the current time and an empty last field.
    ''' </summary>
    Private Sub PrintDoc1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDoc1.EndPrint
        'AUDIT TRAIL, ONCE THE REPORT WENT TO THE PRINTER, NOT FOR THE PREVIEW
        If Not PrintDoc1.PrintController.IsPreview Then EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "Measurement report printed", Now, "")
    End Sub

    ''' <summary>
    ''' Because AutoClose is off, a click on the grid is one of the ways the menu closes, and its
    ''' Closed handler then applies the column choices.
    ''' </summary>
    Private Sub DataDGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataDGV.MouseClick
        'RESET LOGOFF TIME
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True

        If MeasurementCM.Visible Then
            MeasurementCM.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sets the manual flag and clears the auto flag, the reverse of the idle Tick, before closing
    ''' the form.
    ''' </summary>
    Private Sub Logout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logout.Click
        'RESET LOGOFF TIME
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True

        CommonData.LogoutChild = True
        CommonData.AutoLogoutChild = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gives the same InitComm(True) call as selecting an instrument, for reconnecting without
    ''' reselecting it.
    ''' </summary>
    Private Sub StartBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartBtn.Click
        'RESET LOGOFF TIME
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True

        InitComm(True)
    End Sub

    Private Sub SelScaleBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelScaleBtn.Click
        'RESET LOGOFF TIME
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' WriteLine appends the port's NewLine string to the command. When the port is closed,
        ' nothing is sent and no message is shown.
        If SDev.IsOpen Then SDev.WriteLine("SCALE")
    End Sub

    Private Sub ZeroBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeroBtn.Click
        'RESET LOGOFF TIME
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' Sends the zero command only while the port is open, without checking for a reply.
        If SDev.IsOpen Then SDev.WriteLine("ZERO")
    End Sub

    Private Sub MeasureBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasureBtn.Click
        'RESET LOGOFF TIME
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' Sends the measure command only while the port is open; any reading comes back through
        ' the serial polling, not here.
        If SDev.IsOpen Then SDev.WriteLine("MEASURE")
    End Sub
End Class
