''' <summary>
''' Drives the instrument-profile screen as a logged-in administrator and checks three things: what
''' reaches the ProductSettings table, the EventsTrail counts and the box texts recorded in Shown.
''' Each test passes OpenAsAdministrator one or more steps, which run in order inside the modal
''' InstrumentFrm before the helper's queued Logout closes it. Database assertions run inside Run,
''' after the screen has closed. Values copied out of the form into locals are checked once Run
''' returns. Two tests first seed a profile with AddProfile, so the grid has a row to draw or whose
''' column can be hidden.
''' </summary>
Public Class InstrumentTests
    Inherits ProgramTest

    ''' <summary>
    ''' Sets every field from one call. Model, port and baud are list positions rather than texts,
    ''' so what gets stored depends on each list's order; for example, baud position 1 is expected
    ''' to store 9600 below.
    ''' </summary>
    Private Shared Sub Fill(ByVal f As CalteMex.InstrumentFrm, ByVal tag As String, ByVal model As String, ByVal serial As String, ByVal location As String, ByVal port As Integer, ByVal baud As Integer)
        f.TagCBox.Text = tag
        f.ModelnameCBox.SelectedIndex = model
        f.SrNoTBox.Text = serial
        f.LocationTBox.Text = location
        f.SelectComPortCBox.SelectedIndex = port
        f.SetBaudrateCBox.SelectedIndex = baud
    End Sub

    <Fact>
    Public Sub ProfilesAreSavedUpdatedAddedLoadedAndDeleted()
        Dim ports As New List(Of String)
        Dim loaded As String = Nothing
        Dim port As String = Nothing
        Run(Sub()
                ' The first step saves POL-1, saves it again with another model, then adds POL-2.
                ' The second step runs after the first finishes, on the same open form.
                OpenAsAdministrator(Of CalteMex.InstrumentFrm)(Function(m) m.InstruBtn, Sub(f)
                                        ' Copied out before any change, so it can be compared with
                                        ' the system's port names after Run.
                                        ports.AddRange(f.SelectComPortCBox.Items.Cast(Of String))
                                        Fill(f, "POL-1", 2, "SN-1001", "Lab 1", 0, 1)
                                        ' Position 0 depends on the machine's ports, so the chosen
                                        ' port's text is captured for the stored ProdComPort to
                                        ' match.
                                        port = f.SelectComPortCBox.Text
                                        f.InstrumentSaveBtn.PerformClick()
                                        f.ModelnameCBox.SelectedItem = "SAC-i 589/882"
                                        f.InstrumentSaveBtn.PerformClick()
                                        f.AddInstruBtn.PerformClick()
                                        Fill(f, "POL-2", 0, "SN-2002", "Lab 2", 0, 0)
                                        f.AddInstruBtn.PerformClick()
                                    End Sub,
                                    Sub(f)
                                        ' Selecting the tag must load the saved profile back into
                                        ' the fields, including a baud text of 9600 and a parity
                                        ' of None that Fill never set.
                                        f.TagCBox.SelectedItem = "POL-1"
                                        loaded = String.Join("|", f.ModelnameCBox.Text, f.SrNoTBox.Text, f.LocationTBox.Text, f.SetBaudrateCBox.Text, f.SetParityCBox.Text)
                                        ' No answers the delete confirmation, so POL-1 must
                                        ' survive; Yes then confirms deleting POL-2.
                                        Answer("No")
                                        f.InstrumentDeleteBtn.PerformClick()
                                        f.TagCBox.SelectedItem = "POL-2"
                                        Answer("Yes")
                                        f.InstrumentDeleteBtn.PerformClick()
                                    End Sub)
                ' At least one of the save or add clicks must hit an existing tag and show this
                ' message.
                Assert.Contains("Command ignored. The instrument already exists !!", Shown)
                ' group_concat joins all rows into one string, so a leftover POL-2 row would
                ' lengthen it and fail; only POL-1 with the updated model may remain.
                Assert.Equal("POL-1 SAC-i 589/882 SN-1001 Lab 1 " & port & " 9600", Scalar("SELECT group_concat(ProdTag||' '||ProdModel||' '||ProdSrNo||' '||ProdLocation||' '||ProdComPort||' '||ProdBaudrate) FROM ProductSettings"))
                ' Each of the four actions must be logged exactly once across the save, update,
                ' add and delete clicks.
                For Each name As String In {"A new instrument added", "Instrument details updated", "New instrument addition", "Deleted an instrument"}
                    Assert.Equal(1L, Events(name))
                Next
            End Sub)
        ' The port list must hold exactly the system's serial ports, in any order.
        Assert.Equal(IO.Ports.SerialPort.GetPortNames().OrderBy(Function(p) p), ports.OrderBy(Function(p) p))
        Assert.Equal("SAC-i 589/882|SN-1001|Lab 1|9600|None", loaded)
    End Sub

    <Fact>
    Public Sub ShortOrMissingFieldsAreRefused()
        Run(Sub()
                OpenAsAdministrator(Of CalteMex.InstrumentFrm)(Function(m) m.InstruBtn, Sub(f)
                                        ' Each pass refills valid values, then breaks exactly one
                                        ' field, so every save can fail only on that field.
                                        ' Two-character texts stand for too short, and a cleared
                                        ' selection (index -1) stands for missing.
                                        For Each bad As Action In {Sub() f.TagCBox.Text = "P1", Sub() f.ModelnameCBox.SelectedIndex = -1, Sub() f.SrNoTBox.Text = "S1",
                                                                   Sub() f.LocationTBox.Text = "L1", Sub() f.SelectComPortCBox.SelectedIndex = -1, Sub() f.SetBaudrateCBox.SelectedIndex = -1}
                                            Fill(f, "POL-1", 2, "SN-1001", "Lab 1", 0, 1)
                                            bad()
                                            f.InstrumentSaveBtn.PerformClick()
                                        Next
                                    End Sub)
                ' The first recorded box is skipped. The next six must name the broken fields in
                ' loop order, and no row may have been saved.
                Assert.Equal({"Tag/ID name too small. Please update .. .", "Model name too small. Please update .. .", "Enter exact serial number .. .",
                              "Fill Location details .. .", "Select serial Port .. .", "Select baudrate .. ."}, Shown.Skip(1))
                Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM ProductSettings"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SavedProfileTextIsDrawnInsideItsGridRow()
        Dim dark As Integer
        Run(Sub()
                AddProfile("POL-1", "SAC-i", "/dev/ttyS0")
                OpenAsAdministrator(Of CalteMex.InstrumentFrm)(Function(m) m.InstruBtn, Sub(f)
                                        ' Column 1, row 0 is the serial number cell of the seeded
                                        ' profile, in grid coordinates.
                                        Dim cell As Rectangle = f.DataGridView3.GetCellDisplayRectangle(1, 0, False)
                                        Using shot As New Bitmap(f.DataGridView3.Width, f.DataGridView3.Height)
                                            f.DataGridView3.DrawToBitmap(shot, New Rectangle(Point.Empty, shot.Size))
                                            ' Right and Bottom are exclusive, so these bounds
                                            ' leave a 2-pixel inset on every side. That keeps grid
                                            ' lines out of the count, so only drawn text can give
                                            ' pixels below brightness 0.3.
                                            For x As Integer = cell.Left + 2 To cell.Right - 3
                                                For y As Integer = cell.Top + 2 To cell.Bottom - 3
                                                    If shot.GetPixel(x, y).GetBrightness() < 0.3 Then dark += 1
                                                Next
                                            Next
                                        End Using
                                    End Sub)
            End Sub)
        Assert.True(dark > 20, dark & " dark pixels in the serial number cell")
    End Sub
    <Fact>
    Public Sub ColumnChooserItemClickedWithTheMouseHidesItsColumn()
        ' Starts True, so the assertion also fails if the step never ran.
        Dim shown As Boolean = True
        Run(Sub()
                AddProfile("POL-1", "SAC-i", "/dev/ttyS0")
                OpenAsAdministrator(Of CalteMex.InstrumentFrm)(Function(m) m.InstruBtn, Sub(f)
                                        ' The menu is opened over the grid first, so the item sits
                                        ' in a shown strip when it is clicked.
                                        f.InstrumentCM.Show(f.DataGridView3, New Point(20, 40))
                                        f.TSMItem2.PerformClick()
                                        ' OnMouseUp is non-public, so reflection raises it with a
                                        ' left-button release at (5, 5). After both the click and
                                        ' the mouse-up, the serial number column must be hidden.
                                        GetType(ToolStripItem).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TSMItem2, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                        shown = f.ProdSrNoDataGridViewTextBoxColumn.Visible
                                    End Sub)
            End Sub)
        Assert.False(shown)
    End Sub
End Class
