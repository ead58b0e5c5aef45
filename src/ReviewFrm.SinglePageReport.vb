' Prints a one-page report for the row selected in ReviewDGV when PrintDoc2 raises PrintPage. The
' handler first restarts the idle logoff timer. It then moves a running vertical position, CurY,
' down the page: two logos at the top margin, a title with the current date and time, then
' labelled sections whose values come from cells 1 to 19 of the first selected row. Each row draws
' its label at the left margin and its value from the horizontal middle, then advances CurY by
' LineSPC. Once all rows are placed, it checks that two footer lines still fit above the bottom
' margin, and either cancels the job or pins the signature footer to the bottom.
Option Compare Text
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Partial Public Class ReviewFrm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Draws the whole report in a single call. It reads the grid's selection at the moment the
    ''' page is rendered.
    ''' </summary>
    Private Sub PrintDoc2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc2.PrintPage
        ' The line pitch is taken from a 16-point font and used as the step between every row,
        ' whatever font is drawing that row. It is an Integer, so the Single height is rounded
        ' when assigned.
        Dim LineSPC As Integer
        ' This is the running top edge of the next row. It is a Single so that steps such as
        ' LineSPC * 3 / 2 keep their fraction, e.g. 25 * 3 / 2 gives 37.5.
        Dim CurY As Single
        Dim PrintFont As Font
        ' One StringFormat is shared by every DrawString call, so its Alignment must be set before
        ' each call that depends on it.
        Dim StrFMT As New StringFormat()
        Dim startY As Single
        Dim PageImage As Image
        ' Layout starts at the top margin, and the logos are later centred on this line.
        startY = e.MarginBounds.Top
        'cancel idle timer
        ' Turning the timer off and on again restarts the logoff countdown from zero. The setting
        ' is in minutes, so 5 becomes 300000 ms. A zero or negative setting makes the Interval
        ' setter throw.
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True


        ' With no selected row, the handler returns before drawing anything or setting
        ' HasMorePages, so the page comes out with nothing on it.
        If Not (ReviewDGV.SelectedRows.Count > 0) Then Exit Sub
        If (ReviewDGV.SelectedRows(0).Selected = True) Then
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Regular)
            ' The 16-point font here fixes LineSPC for the whole page, so changing this size
            ' rescales every gap and the footer position.
            LineSPC = PrintFont.GetHeight(e.Graphics)
            CurY = startY
            StrFMT.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)
            ' From here on, On Error Resume Next stays in force for the rest of the handler. A
            ' missing logo file, or any later failing statement, is skipped and drawing continues
            ' with the next statement.
            On Error Resume Next
            ' The file name is relative, so it is resolved against the process's current working
            ' directory.
            PageImage = System.Drawing.Image.FromFile("PrnCoLogo.jpg")
            On Error Resume Next
            ' Y is the top margin minus half the image height, so the logo straddles the margin
            ' line; e.g. a 100-high image at a top margin of 100 spans 50 to 150.
            e.Graphics.DrawImage(PageImage, New Point(e.MarginBounds.Left, (CurY - PageImage.Height / 2)))
            PageImage.Dispose()
            ' Clearing the variable means that if the next load fails, the following draw and
            ' Dispose act on Nothing and are skipped, rather than reusing the disposed image.
            PageImage = Nothing
            On Error Resume Next
            PageImage = System.Drawing.Image.FromFile("PrnSoftLogo.jpg")
            On Error Resume Next
            ' X is the right margin minus the image width, so the second logo ends at the right
            ' margin, level with the first.
            e.Graphics.DrawImageUnscaled(PageImage, New Point(e.MarginBounds.Right - PageImage.Width, (CurY - PageImage.Height / 2)))
            PageImage.Dispose()
            ' Two line pitches are left below the logo line before the title.
            CurY += LineSPC * 2
            StrFMT.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 24, FontStyle.Bold)
            e.Graphics.DrawString("Measurement Details", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            ' Advancing only half a line puts the right-aligned date in the title's band on the
            ' right side, instead of on a row of its own.
            CurY = CurY + LineSPC / 2
            StrFMT.Alignment = StringAlignment.Far
            PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)
            ' This is the time of printing; the measurement timestamp comes from cell 15 further
            ' down.
            e.Graphics.DrawString(Format(Now, "dd MMM yyyy  HH:mm:ss"), PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            CurY += LineSPC
            ' Alignment must be Near again before the value column, because values are drawn at a
            ' point and Far alignment would make them run leftwards from the middle instead of
            ' starting there.
            StrFMT.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Regular)
            e.Graphics.DrawString("Test Name", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            ' Values start at the horizontal centre of the margin box and form the second column;
            ' the Cells index selects the grid column for each row.
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(4).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            ' Section breaks use one and a half line pitches instead of one.
            CurY += LineSPC * 3 / 2
            StrFMT.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Sample Reference", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            CurY += LineSPC
            StrFMT.Alignment = StringAlignment.Near
            PrintFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Sample Name", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(1).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Batch No.", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(2).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Job Reference", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(3).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC * 3 / 2
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Measurement Data", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            CurY += LineSPC
            PrintFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Angle of Rotation", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            ' Cells 5 to 7 are trimmed before printing, while the other values are printed as
            ' stored.
            e.Graphics.DrawString(": " & Trim(ReviewDGV.SelectedRows(0).Cells(5).Value), PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("ISS", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & Trim(ReviewDGV.SelectedRows(0).Cells(6).Value), PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("ISS (TC)", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & Trim(ReviewDGV.SelectedRows(0).Cells(7).Value), PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Spec. Rotation", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(8).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Concentration", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(9).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Purity", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(10).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Pol", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(11).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC * 3 / 2
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Measurement Condition", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            CurY += LineSPC
            PrintFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Temperature", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(12).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Tube Length", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(13).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Wavelength", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(14).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Date of measurement", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            ' Cell 15 is formatted twice, as a date here and as a time in the next row, so one
            ' stored timestamp fills both rows.
            e.Graphics.DrawString(": " & Format(ReviewDGV.SelectedRows(0).Cells(15).Value, "dd MMM yyyy"), PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Time", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & Format(ReviewDGV.SelectedRows(0).Cells(15).Value, "HH:mm:ss"), PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Acceptance", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(16).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Operator", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(17).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC * 3 / 2
            PrintFont = New Font("Book Antiqua", 16, FontStyle.Bold)
            e.Graphics.DrawString("Instrument Details", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            CurY += LineSPC
            PrintFont = New Font("Book Antiqua", 14, FontStyle.Regular)
            e.Graphics.DrawString("Instrument Tag/ID", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(18).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            e.Graphics.DrawString("Instrument Location", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            e.Graphics.DrawString(": " & ReviewDGV.SelectedRows(0).Cells(19).Value, PrintFont, Brushes.Black, e.MarginBounds.Left + e.MarginBounds.Width / 2, CurY, StrFMT)
            CurY += LineSPC
            ' Checks that the two footer lines fit below the last row. For example, with Bottom
            ' 1050 and LineSPC 25 the limit is 1000, so a CurY of 1010 cancels the job while 990
            ' prints.
            If CurY > (e.MarginBounds.Bottom - LineSPC * 2) Then
                MsgBox("Print page set is small or landscape. Please change .. .", MsgBoxStyle.Exclamation, "Print error")
                ' Setting Cancel stops the whole print job rather than just leaving this page
                ' blank.
                e.Cancel = True
                Exit Sub
            Else
                ' The footer is pinned to the bottom instead of following the last row. Its first
                ' line starts two pitches above the bottom margin, which is 1000 in the example
                ' above.
                CurY = e.MarginBounds.Bottom - LineSPC * 2
                StrFMT.Alignment = StringAlignment.Near
                PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)
                ' The left and right halves of each footer line use the same rectangle and differ
                ' only in alignment.
                e.Graphics.DrawString("Report generated by : " & OperatorFullName, PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
                StrFMT.Alignment = StringAlignment.Far
                e.Graphics.DrawString("Analysed By : ________________", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
                ' The second footer line sits one pitch above the bottom margin, so it ends at the
                ' margin.
                CurY = e.MarginBounds.Bottom - LineSPC
                StrFMT.Alignment = StringAlignment.Near
                PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)
                e.Graphics.DrawString("Location : " & OperatorLocation, PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
                StrFMT.Alignment = StringAlignment.Far
                e.Graphics.DrawString("Approved by : ________________", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, CurY, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), StrFMT)
            End If
        End If
        ' The report never asks for another page, so the print run ends after this call.
        e.HasMorePages = False
    End Sub

    
End Class
