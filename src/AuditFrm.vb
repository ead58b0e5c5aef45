' Shows the events trail table in the DGVEvents grid and prints the rows selected there as a
' multi-page "Audit Trail Report" through a print preview. An idle timer is restarted by grid
' clicks, printing and each rendered page; if it runs out, the form closes with the auto-logout
' flag set, while the Logout button closes it with the manual flag set. Printing runs from
' AuditPrintBtn_Click, which resets AuditIndex to 0, through repeated PrintDoc1_PrintPage calls
' that each advance AuditIndex past the rows they handle, to PrintDoc1_EndPrint, which logs only
' real printer output. Option Compare Text makes string tests such as HeaderText = "Date Time"
' ignore case.
Option Compare Text

Imports System.Drawing.Printing

Partial Public Class AuditFrm

    ''' <summary>
    ''' Separate adapter used only to insert the "Audit trail printed" entry; the grid's data set is
    ''' filled once at load and is not refilled here.
    ''' </summary>
    Dim EventsTrailTableAdapter1 As New CalteMex.DataSet2TableAdapters.EventsTrailTableAdapter
    ''' <summary>
    ''' Created in AuditFrm_Load, so handlers that touch it assume the form has loaded.
    ''' </summary>
    Friend WithEvents IdleTimer As System.Windows.Forms.Timer
    Friend WithEvents PrintDialog1 As New System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDoc1 As New System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As New System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As New System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' Index of the next grid row PrintPage will examine; it carries over between page calls and
    ''' goes back to 0 when the last page is done or a page is cancelled.
    ''' </summary>
    Dim AuditIndex As Integer
    ''' <summary>
    ''' Page counter, set to 1 before preview and raised each time another page follows.
    ''' </summary>
    Dim PageIndex As Integer

    Private Sub AuditFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the whole events trail into the bound data set that the grid displays.
        Me.EventsTrailTableAdapter.Fill(Me.DataSet2.EventsTrail)

        ' iLogOffTime is in minutes and Interval in milliseconds, so 5 minutes gives 5 * 60000 =
        ' 300000 ms.
        IdleTimer = New Timer
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True


        ' Both flags start cleared; the tick and Logout_Click each set exactly one of them before
        ' closing, so they record how the form was closed.
        AutoLogoutChild = False
        LogoutChild = False

    End Sub

    ''' <summary>
    ''' The interval has passed with no restart, so the form closes as an automatic logout.
    ''' </summary>
    Private Sub IdleTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles IdleTimer.Tick
        LogoutChild = False
        AutoLogoutChild = True
        Me.Close()
    End Sub


    ''' <summary>
    ''' Turning a Forms timer off and on restarts its countdown, so any click on a cell counts as
    ''' activity.
    ''' </summary>
    Private Sub DGVEvents_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVEvents.CellClick
        'stop timer
        IdleTimer.Enabled = False

        'restart timer to measure idle time
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

    End Sub

    Private Sub DGVEvents_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVEvents.ColumnHeaderMouseClick
        'stop timer
        IdleTimer.Enabled = False

        'restart timer to measure idle time
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True


    End Sub

    Private Sub DGVEvents_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVEvents.RowHeaderMouseClick
        'stop timer
        IdleTimer.Enabled = False

        'restart timer to measure idle time
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Print also counts as activity, so the timer is restarted before the dialogs open.
    ''' </summary>
    Private Sub AuditPrintBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuditPrintBtn.Click

        'stop timer
        IdleTimer.Enabled = False

        'restart timer to measure idle time
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' Widens the grid's own columns to fit every cell; the printed layout uses its own equal
        ' widths.
        DGVEvents.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        ' Linking the dialog to PrintDoc1 makes its PageSettings the document's default page
        ' settings, so the next lines force portrait on the document itself.
        PageSetupDialog1.Document = PrintDoc1

        PageSetupDialog1.PageSettings.Landscape = False

        ' Each print job must start from the first grid row, since PrintPage resumes from
        ' AuditIndex.
        AuditIndex = 0


        PageSetupDialog1.AllowOrientation = False
        PrintDialog1.UseEXDialog = True


        ' Nothing is drawn or logged if the printer dialog is cancelled.
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDoc1.DocumentName = "CalteMex"
            PageIndex = 1
            PrintDoc1.PrinterSettings = PrintDialog1.PrinterSettings
            PageSetupDialog1.PageSettings.Landscape = False
            PrintPreviewDialog1.Document = PrintDoc1
            ' The preview renders all pages by calling PrintPage; printing from the preview runs
            ' the pages again, which works because the last page resets AuditIndex to 0.
            PrintPreviewDialog1.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' IsPreview tells the preview pass apart from the real print, so one log entry is written per
    ''' actual print.
    ''' </summary>
    Private Sub PrintDoc1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDoc1.EndPrint
        'log event once the report went to the printer, not for the preview
        If Not PrintDoc1.PrintController.IsPreview Then EventsTrailTableAdapter1.Insert(OperatorName, "Audit trail printed", Now, "")
    End Sub

    ''' <summary>
    ''' Draws one page: logos, date and title, a header row, then selected rows from AuditIndex on
    ''' until the page fills, then the two footer lines; it sets HasMorePages while unexamined rows
    ''' remain.
    ''' </summary>
    Private Sub PrintDoc1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc1.PrintPage

        Dim ri As Integer
        Dim TableTop As Integer
        Dim font_height As Integer
        Dim row_height As Integer
        Dim y As Single

        Dim bmp As Image

        Dim TotNoOfColumns As Integer
        Dim col As Integer
        Dim i As Integer
        Dim TextWidth As Integer

        Dim PrintFormat As New StringFormat


        Dim vmargin As Single

        vmargin = e.MarginBounds.Top

        ' Rendering pages counts as activity, so a long preview does not let the idle logout fire.
        IdleTimer.Enabled = False
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True

        ' With no selected rows the page is left blank and HasMorePages keeps its default of
        ' False, ending the job.
        If DGVEvents.SelectedRows.Count < 1 Then
            Exit Sub
        End If

        e.PageSettings.Landscape = False

        'find the width of the table
        TotNoOfColumns = 0
        ' Only visible columns are printed, and each gets an equal slot: a 650-unit margin width
        ' with 5 visible columns gives 130 units per column.
        For col = 0 To DGVEvents.Columns.Count - 1
            If DGVEvents.Columns(col).Visible Then TotNoOfColumns = TotNoOfColumns + 1
        Next

        Dim PrintFont As Font
        PrintFont = New Drawing.Font("Book Antiqua", 18, FontStyle.Regular)
        ' The line step for the whole page comes from the 18-point font, even though smaller fonts
        ' are drawn later.
        font_height = CInt(PrintFont.GetHeight(e.Graphics))

        y = vmargin

        PrintFormat.Alignment = StringAlignment.Near

        PrintFont = New Drawing.Font("Book Antiqua", 12, FontStyle.Regular)

        ' This is for the logo and soft name


        On Error Resume Next
        ' With errors resumed, a missing image file leaves bmp empty, the draw and dispose calls
        ' that use it fail and are skipped, and the page prints without that logo.
        bmp = Image.FromFile("PrnCoLogo.jpg")
        On Error Resume Next

        ' Left logo is centred vertically on the top margin line, half its height above and half
        ' below.
        e.Graphics.DrawImage(bmp, New Drawing.Point(e.MarginBounds.Left, CInt(y - (bmp.Height / 2))))
        bmp.Dispose()
        bmp = Nothing
        On Error Resume Next
        bmp = Image.FromFile("PrnSoftLogo.jpg")
        On Error Resume Next
        ' Right logo is placed so its right edge meets the right margin.
        e.Graphics.DrawImageUnscaled(bmp, New Drawing.Point(e.MarginBounds.Right - bmp.Width, CInt(y - (bmp.Height / 2))))
        bmp.Dispose()
        ' Restores normal error handling for the rest of the page.
        On Error GoTo 0

        y = y + font_height

        PrintFormat.Alignment = StringAlignment.Far

        y = y + font_height
        ' Date is right-aligned on the same line as the left-aligned title drawn next.
        e.Graphics.DrawString(Format(Now, "dd MMM yyyy  HH:mm:ss"), PrintFont, Brushes.Black, New Drawing.Rectangle(e.MarginBounds.Left, y, e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), PrintFormat)

        PrintFormat.Alignment = StringAlignment.Near
        PrintFont = New Drawing.Font("Book Antiqua", 24, FontStyle.Bold)
        e.Graphics.DrawString("Audit Trail Report", PrintFont, Brushes.Black, New Drawing.Rectangle(e.MarginBounds.Left, y, e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), PrintFormat)

        y = y + font_height

        i = 0

        y = y + font_height

        ' This is for the page fonts

        PrintFont = New Drawing.Font("Book Antiqua", 10, FontStyle.Bold)
        PrintFormat.Alignment = StringAlignment.Center

        ' Saved so the side borders can start at the top of the header row.
        TableTop = CInt(y)

        ''print the table

        row_height = font_height

        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, y, e.MarginBounds.Right, y)

        Dim size As SizeF

        For col = 0 To DGVEvents.Columns.Count - 1

            If DGVEvents.Columns(col).Visible Then

                size = e.Graphics.MeasureString(DGVEvents.Columns(col).HeaderText, PrintFont)
                TextWidth = CInt(size.Width)

                ' A label wider than its slot gets two line heights so it can wrap; once doubled,
                ' the header row stays doubled for all later columns.
                If e.MarginBounds.Width / TotNoOfColumns < TextWidth Then
                    row_height = font_height * 2
                End If

                If DGVEvents.Columns(col).HeaderText = "Date Time" Then
                    ' Slot for visible column number i starts at Left + i * Width /
                    ' TotNoOfColumns; with 130-unit slots the third visible column starts at Left
                    ' + 260.
                    e.Graphics.DrawString(DGVEvents.Columns(col).HeaderText, PrintFont, Brushes.Black, New Drawing.Rectangle(CInt(e.MarginBounds.Left + ((i * e.MarginBounds.Width / TotNoOfColumns))), y, CInt(e.MarginBounds.Width / TotNoOfColumns), row_height), PrintFormat)

                Else
                    e.Graphics.DrawString(CommonData.FixNull(DGVEvents.Columns(col).HeaderText), PrintFont, Brushes.Black, New Drawing.Rectangle(CInt(e.MarginBounds.Left + ((i * e.MarginBounds.Width / TotNoOfColumns))), y, CInt(e.MarginBounds.Width / TotNoOfColumns), row_height), PrintFormat)
                End If
                i = i + 1

            End If
        Next col

        y = y + row_height


        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, y, e.MarginBounds.Right, y)

        PrintFont = New Drawing.Font("Book Antiqua", 10, FontStyle.Regular)
        PrintFormat.Alignment = StringAlignment.Center

        ' Unselected rows are skipped but still advance AuditIndex, so the next page never
        ' revisits them.
        For ri = AuditIndex To DGVEvents.Rows.Count - 1

            ' Each data row starts at one line height and doubles only if one of its own cells is
            ' too wide.
            row_height = font_height
            If DGVEvents.Rows(ri).Selected Then
                i = 0
                ' This is for the printing lines

                For col = 0 To DGVEvents.Columns.Count - 1
                    If DGVEvents.Columns(col).Visible Then

                        If DGVEvents.Columns(col).HeaderText = "Date Time" Then

                            ' Date Time values are formatted as day/month/year with a 24-hour time
                            ' before measuring and drawing.
                            size = e.Graphics.MeasureString(Format(DGVEvents.Item(col, ri).Value, "dd/MM/yyyy, HH:mm:ss"), PrintFont)
                            TextWidth = CInt(size.Width)

                            If e.MarginBounds.Width / TotNoOfColumns < TextWidth Then
                                row_height = font_height * 2
                            End If
                            e.Graphics.DrawString(Format(DGVEvents.Item(col, ri).Value, "dd/MM/yyyy, HH:mm:ss"), PrintFont, Brushes.Black, New Drawing.Rectangle(CInt(e.MarginBounds.Left + ((i * e.MarginBounds.Width / TotNoOfColumns))), y, CInt(e.MarginBounds.Width / TotNoOfColumns), row_height), PrintFormat)
                        Else

                            size = e.Graphics.MeasureString(CommonData.FixNull(DGVEvents.Item(col, ri).Value), PrintFont)
                            TextWidth = CInt(size.Width)

                            If e.MarginBounds.Width / TotNoOfColumns < TextWidth Then
                                row_height = font_height * 2
                            End If
                            e.Graphics.DrawString(CommonData.FixNull(DGVEvents.Item(col, ri).Value), PrintFont, Brushes.Black, New Drawing.Rectangle(CInt(e.MarginBounds.Left + ((i * e.MarginBounds.Width / TotNoOfColumns))), y, CInt(e.MarginBounds.Width / TotNoOfColumns), row_height), PrintFormat)
                        End If

                        i = i + 1
                    End If

                Next col

                y = y + row_height

                e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, y, e.MarginBounds.Right, y)

                ' Stops the page once the rows reach within five line heights of the bottom
                ' margin, leaving room for the footer; AuditIndex is advanced here because the
                ' increment after this block is skipped by Exit For.
                If y > e.MarginBounds.Bottom - (font_height * 5) Then
                    AuditIndex += 1
                    Exit For
                End If

            End If
            AuditIndex += 1


        Next ri

        ' The side borders run from the top of the header row, saved in TableTop, down to the last
        ' row line.
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, TableTop, e.MarginBounds.Left, y)
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Right, TableTop, e.MarginBounds.Right, y)


        PrintFormat.Alignment = StringAlignment.Near

        ' The footer uses the last two line heights of the margin area; if the table already
        ' reaches into them the job is cancelled and AuditIndex reset so the next attempt starts
        ' at row 0.
        If y > (e.MarginBounds.Bottom - (font_height * 2)) Then
            MsgBox("Print page set is small or landscape. Please change .. .", MsgBoxStyle.Exclamation, "Printing error")
            e.Cancel = True
            AuditIndex = 0
            Exit Sub
        End If

        ' Footer lines are pinned to the bottom of the margin area regardless of where the table
        ' ended.
        y = e.MarginBounds.Bottom - (font_height * 2)
        PrintFormat.Alignment = StringAlignment.Near
        PrintFont = New Drawing.Font("Book Antiqua", 12, FontStyle.Regular)
        e.Graphics.DrawString("Report generated by : " & OperatorFullName, PrintFont, Brushes.Black, New Drawing.Rectangle(e.MarginBounds.Left, y, e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), PrintFormat)
        PrintFormat.Alignment = StringAlignment.Far
        e.Graphics.DrawString("Checked By : ________________", PrintFont, Brushes.Black, New Drawing.Rectangle(e.MarginBounds.Left, y, e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), PrintFormat)

        y = e.MarginBounds.Bottom - font_height
        PrintFormat.Alignment = StringAlignment.Near
        PrintFont = New Drawing.Font("Book Antiqua", 12, FontStyle.Regular)
        e.Graphics.DrawString("Location : " & OperatorLocation, PrintFont, Brushes.Black, New Drawing.Rectangle(e.MarginBounds.Left, y, e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), PrintFormat)
        PrintFormat.Alignment = StringAlignment.Far
        e.Graphics.DrawString("Approved by : ________________", PrintFont, Brushes.Black, New Drawing.Rectangle(e.MarginBounds.Left, y, e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), PrintFormat)

        ' Any rows left past AuditIndex mean another page; otherwise the index is reset for the
        ' next print job.
        If AuditIndex < DGVEvents.Rows.Count Then
            PageIndex += 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            AuditIndex = 0
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Manual logout: sets the logout flag and clears the auto-logout flag before closing.
    ''' </summary>
    Private Sub Logout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logout.Click
        LogoutChild = True
        AutoLogoutChild = False
        Me.Close()
    End Sub

    Private Sub AuditFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer keeps a later Tick from changing the logout flags of the next screen.
        IdleTimer.Enabled = False
    End Sub

End Class
