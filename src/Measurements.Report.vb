' Prints one report page for each selected row of the measurements grid, driven by PrintDoc1's
' PrintPage event. Each call draws two logos, a title and a timestamp, then label and value pairs
' read from fixed cell positions of the row at PageIndex - 1, then a footer pinned to the bottom
' margin. PageIndex is the state shared between calls: it moves forward while selected rows remain
' and goes back to 1 when the job ends or is cancelled. Each page also restarts the idle timer, so
' printing counts as activity. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text
#Region " Imports "
Imports System.Data.OleDb
Imports System.Drawing.Printing
#End Region
#Region " Class : Measurements "
Partial Public Class Measurements
    Inherits System.Windows.Forms.Form
#Region " PrintDoc_PrintPage : Sub - processes  print of this form"
    ''' <summary>
    ''' PageIndex is 1-based, while SelectedRows is 0-based. For example, with three selected rows
    ''' the calls run with PageIndex 1, 2 and 3 and print rows 0, 1 and 2. On the third call 3 &lt;
    ''' 3 is false, so the job ends and PageIndex is set to 1.
    ''' </summary>
    Private Sub PrintDoc1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc1.PrintPage
        ' One StringFormat is reused for the whole page, so its Alignment must be set before each
        ' block that depends on it.
        Dim strFormat As New StringFormat
        Dim PrintFont As Font
        Dim ImagePath As String
        Dim img As Image
        Dim LineHt As Integer
        Dim YPos, TopMargin As Single
        '
        TopMargin = e.MarginBounds.Top
        '
        ' Init the idle timer 
        IdleTimer.Enabled = False
        ' The interval is in milliseconds, so minutes are multiplied by 60000; for example,
        ' iLogOffTime = 5 gives 300000 ms. Setting Enabled to False and then True restarts the
        ' countdown from zero.
        IdleTimer.Interval = iLogOffTime * 60000
        IdleTimer.Enabled = True
        '
        If DataDGV.SelectedRows.Count < 1 Then
            ' With no selection nothing is drawn, and HasMorePages keeps its default of False, so
            ' the job ends after this single empty page; PageIndex is not touched.
            Exit Sub
        End If
        '
        If DataDGV.SelectedRows(PageIndex - 1).Selected Then
            ' LineHt is measured once from the 16-point font and serves as the vertical step for
            ' the whole page, even for lines drawn in 12- or 14-point type.
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Regular)
            LineHt = CInt(PrintFont.GetHeight(e.Graphics))
            '
            ' print the logos & header
            YPos = TopMargin
            strFormat.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)
            ' A missing or unreadable logo file does not stop the page: up to the second logo,
            ' errors are skipped and execution carries on with the next line.
            On Error Resume Next
            ImagePath = "PrnCoLogo.jpg"
            ' A relative path is resolved against the process's current directory. If loading
            ' fails, img keeps its earlier value and the draw below is skipped by the error
            ' handler.
            img = Image.FromFile(ImagePath)
            On Error Resume Next
            ' The logo is centred on the top margin line: for TopMargin 100 and an image 60 pixels
            ' high, it is drawn from Y = 70, so half of it sits above the margin.
            e.Graphics.DrawImage(img, New Point(e.MarginBounds.Left, CInt(YPos - img.Height / 2)))
            img.Dispose()
            img = Nothing
            On Error Resume Next
            ImagePath = "PrnSoftLogo.jpg"
            img = Image.FromFile(ImagePath)
            On Error Resume Next
            ' X = Right - Width places this logo's right edge on the right margin, mirroring the
            ' first logo on the left.
            e.Graphics.DrawImageUnscaled(img, New Point(e.MarginBounds.Right - img.Width, CInt(YPos - img.Height / 2)))
            img.Dispose()
            ' Normal error raising is restored here, so a failure in any later drawing call
            ' propagates instead of being skipped silently.
            On Error GoTo 0
            ' Two lines are skipped to clear the logos before the title.
            YPos += LineHt * 2
            '
            strFormat.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 24, FontStyle.Bold)
            ' The title rectangle is as high as the 24-point font, not as high as LineHt, so it is
            ' taller than the step used between lines.
            e.Graphics.DrawString("Measurement Details", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            ' Only half a line is advanced, so the right-aligned timestamp sits level with the
            ' lower part of the title band, on the far side of the page.
            YPos += LineHt / 2
            strFormat.Alignment = StringAlignment.Far
            PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)
            ' This stamps the time of printing, not the time of measurement; the measurement date
            ' comes from the row further down.
            e.Graphics.DrawString(Format(Now, "dd MMM yyyy  HH:mm:ss"), PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            YPos += LineHt
            YPos += LineHt
            '
            strFormat.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Regular)
            e.Graphics.DrawString("Test Name", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            ' Values start at the horizontal middle of the margin area: for Left 100 and Width 650
            ' that is 425. Labels are drawn in full-width rectangles, values at a point. Cells are
            ' read by fixed index, so adding or removing columns ahead of these positions shifts
            ' every printed value.
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(4).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            ' A gap of 1.5 lines ends each section; with LineHt 25 this adds 37.5, which YPos can
            ' hold because it is a Single.
            YPos += (LineHt * 3) / 2
            '
            strFormat.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Sample Reference", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            YPos += LineHt
            strFormat.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Sample Name", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(1).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Batch No.", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(2).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Job Reference", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(3).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += (LineHt * 3) / 2
            '
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Measurement Data", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            YPos += LineHt
            PrintFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Angle of Rotation", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            ' These three readings are converted to text and trimmed of surrounding spaces, while
            ' the other values are joined to the ": " prefix as they are.
            e.Graphics.DrawString(": " & Trim(CStr(DataDGV.SelectedRows(PageIndex - 1).Cells(5).Value)), PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("ISS", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & Trim(CStr(DataDGV.SelectedRows(PageIndex - 1).Cells(6).Value)), PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("ISS (TC)", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & Trim(CStr(DataDGV.SelectedRows(PageIndex - 1).Cells(7).Value)), PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Spec. Rotation", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(8).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Concentration", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(9).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Purity", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(10).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Pol", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(11).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += (LineHt * 3) / 2
            '
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Measurement Condition", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            YPos += LineHt
            PrintFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Temperature", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(12).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Tube Length", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(13).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Wavelength", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(14).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Date of measurement", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            ' Cell 17 feeds both this line and the next. The same value is formatted once as a
            ' date and once as a time of day, so it is expected to hold a full date and time.
            e.Graphics.DrawString(": " & Format(DataDGV.SelectedRows(PageIndex - 1).Cells(17).Value, "dd MMM yyyy"), PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Time", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & Format(DataDGV.SelectedRows(PageIndex - 1).Cells(17).Value, "HH:mm:ss"), PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Operator", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(18).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += (LineHt * 3) / 2
            '
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Instrument Details", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            YPos += LineHt
            PrintFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Instrument Tag/ID", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            ' Instrument tag comes from cell 15 and location from cell 19, out of order with the
            ' cells used above.
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(15).Value, _
                        PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            e.Graphics.DrawString("Instrument Location", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            e.Graphics.DrawString(": " & DataDGV.SelectedRows(PageIndex - 1).Cells(19).Value, PrintFont, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width / 2)), YPos, strFormat)
            YPos += LineHt
            ' print the footer
            ' test if there is enough space on the page - set page size to add two lines
            If YPos > (e.MarginBounds.Bottom - (LineHt * 2)) Then
                MsgBox("Print page set is small or landscape. Please change .. .", MsgBoxStyle.Exclamation, "Print error")
                ' Cancelling stops the whole print job, not just this page. PageIndex is reset so
                ' the next attempt starts again from the first selected row.
                e.Cancel = True
                PageIndex = 1
                Exit Sub
            End If
            '
            ' Print Footer section
            YPos = e.MarginBounds.Bottom - (LineHt * 2)
            strFormat.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)
            ' This line and the next share one rectangle, one aligned Near and the other Far, so
            ' the operator name and the signature blank sit at opposite ends of the same line.
            e.Graphics.DrawString("Report generated by : " & OperatorFullName, PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            strFormat.Alignment = StringAlignment.Far
            e.Graphics.DrawString("Analysed By : ________________", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            ' The second footer line is one LineHt lower and ends at the bottom margin.
            YPos = e.MarginBounds.Bottom - LineHt
            strFormat.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)
            ' The footer's operator name and location come from shared values, not from the grid
            ' row, so every page of a job shows the same footer.
            e.Graphics.DrawString("Location : " & OperatorLocation, PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
            strFormat.Alignment = StringAlignment.Far
            e.Graphics.DrawString("Approved by : ________________", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CInt(YPos), e.MarginBounds.Width, CInt(PrintFont.GetHeight(e.Graphics))), strFormat)
        End If
        '
        If PageIndex < DataDGV.SelectedRows.Count Then
            ' The next PrintPage call prints the next selected row. Once the last row is printed,
            ' HasMorePages stays False, the job ends and a print from the preview starts again at 1.
            PageIndex += 1
            e.HasMorePages = True
            Exit Sub
        End If
        ' Reached after the last selected row is printed; resetting here means the next print, or
        ' a print started from the preview, begins again with the first selected row.
        PageIndex = 1
    End Sub
#End Region
End Class
#End Region
