' Builds a landscape review report from the rows selected in ReviewDGV, limited to the columns
' flagged in CommonData.PrintSelect. Each page has two logos, the date, a title, a ruled table and
' a signature footer. ReviewIndex carries the next grid row from one PrintPage call to the next,
' so each page resumes where the last one stopped, and it is reset to 0 when the job ends or is
' cancelled. Both handlers restart IdleTimer's countdown. The click handler previews PrintDoc2 on
' the printer picked in PrintDialog1. Option Compare Text makes the "Date Time" header checks
' case-insensitive.
Option Compare Text

Imports System.Drawing.Printing

Partial Public Class ReviewFrm
    Inherits System.Windows.Forms.Form

    Private Sub PrintDoc1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc1.PrintPage
        Dim sf As New StringFormat
        Dim Columns, TableTop, TextWidthLine As Integer
        Dim ReportLogo, PrintSoftLogo As Image
        Dim PrintFont As Font
        Dim cntr As Integer
        Dim ytop As Single
        Dim lineheight, TextHeight As Integer
        Dim YPos As Single

        ytop = e.MarginBounds.Top

        IdleTimer.Enabled = False
        ' The setting is in minutes and converted to milliseconds (for example 5 gives 300000).
        ' Disabling and re-enabling restarts the countdown.
        IdleTimer.Interval = (CommonData.iLogOffTime) * 60000
        IdleTimer.Enabled = True

        ' With no selected rows the page is left blank, and because HasMorePages keeps its default
        ' of False, the job ends.
        If ReviewDGV.SelectedRows.Count < 1 Then Exit Sub

        e.PageSettings.Landscape = True


        ' Columns counts width slots rather than columns, and a "Date Time" column takes two
        ' slots. For example, three flagged columns, one of them "Date Time", give Columns = 4;
        ' with a 1000-unit margin width each slot is 250 wide and the date column is 500.
        Columns = 0
        For cntr = 0 To ReviewDGV.Columns.Count - 1
            If CommonData.PrintSelect(cntr) Then
                If ReviewDGV.Columns(cntr).HeaderText = "Date Time" Then
                    Columns += 1
                End If
                Columns += 1
            End If
        Next cntr

        PrintFont = New Font("Book Antiqua", 18, FontStyle.Regular)

        ' The height of the 18pt font is the vertical step for the whole page, including rows
        ' printed in smaller fonts.
        lineheight = PrintFont.GetHeight(e.Graphics)

        YPos = ytop

        sf.Alignment = StringAlignment.Near

        PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)

        'Print the Dalvatro logo
        On Error Resume Next
        ReportLogo = Image.FromFile("PrnCoLogo.jpg")
        On Error Resume Next
        ' If either image file is missing, On Error Resume Next skips the failing load and draw,
        ' and the report prints without that logo. The Y offset centres the image on the top
        ' margin.
        e.Graphics.DrawImage(ReportLogo, New Point(e.MarginBounds.Left, YPos - ReportLogo.Height / 2))

        'print the CalteMex logo
        On Error Resume Next
        PrintSoftLogo = Image.FromFile("PrnSoftLogo.jpg")
        On Error Resume Next
        e.Graphics.DrawImageUnscaled(PrintSoftLogo, New Point(e.MarginBounds.Right - PrintSoftLogo.Width, YPos - PrintSoftLogo.Height / 2))
        ReportLogo.Dispose()
        PrintSoftLogo.Dispose()
        On Error GoTo 0

        YPos += lineheight
        '---------------------------------------------------------------------------------------------------------------

        'Print the date
        sf.Alignment = StringAlignment.Far

        ' The date goes one step lower, right-aligned. The title is drawn at this same Y,
        ' left-aligned, so they share a row.
        YPos += lineheight

        e.Graphics.DrawString(Format(Now, "dd MMM yyyy  HH:mm:ss"), PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), sf)

        '---------------------------------------------------------------------------------------------------------------

        'print the body title
        sf.Alignment = StringAlignment.Near

        PrintFont = New Font("Book Antiqua", 24, FontStyle.Bold)

        e.Graphics.DrawString("Data record for review", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), sf)

        YPos += lineheight
        YPos += lineheight
        '--------------------------------------------------------------------------------------------------------

        Dim Xline As Integer = 0

        ' Rule
        PrintFont = New Font("Book Antiqua", 10, FontStyle.Bold)

        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, YPos, e.MarginBounds.Right, YPos)

        TextHeight = lineheight
        ' TableTop records where the table starts, for the vertical borders drawn after the rows.
        TableTop = YPos

        sf.Alignment = StringAlignment.Center

        For cntr = 0 To ReviewDGV.Columns.Count - 1
            If CommonData.PrintSelect(cntr) Then

                Dim TextWidth As SizeF = e.Graphics.MeasureString(ReviewDGV.Columns(cntr).HeaderText, PrintFont)
                TextWidthLine = CInt(TextWidth.Width)

                ' A header wider than one slot sets the row to two lines, so the text wraps inside
                ' its rectangle. TextHeight only grows, so the rule under the header row uses the
                ' larger height.
                If e.MarginBounds.Width / Columns < TextWidthLine Then TextHeight = lineheight * 2

                If ReviewDGV.Columns(cntr).HeaderText = "Date Time" Then
                    ' The X position comes from the slot counter Xline. The extra Xline increment
                    ' here, plus the one below, moves past both slots of the date column.
                    e.Graphics.DrawString(ReviewDGV.Columns(cntr).HeaderText, PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left + Xline * e.MarginBounds.Width / Columns, YPos, e.MarginBounds.Width * 2 / Columns, TextHeight), sf)
                    Xline += 1

                Else

                    e.Graphics.DrawString(CommonData.FixNull(ReviewDGV.Columns(cntr).HeaderText), PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left + Xline * e.MarginBounds.Width / Columns, YPos, (e.MarginBounds.Width) / Columns, TextHeight), sf)

                End If
                Xline += 1

            End If

        Next cntr

        YPos += TextHeight

        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, YPos, e.MarginBounds.Right, YPos)

        '------------------------------------------------------------------------------------------------------------------------------

        ' print Text

        PrintFont = New Font("Book Antiqua", 10, FontStyle.Regular)
        sf.Alignment = StringAlignment.Center
        TextHeight = lineheight

        Dim Xcol, Ycol As Integer
        ' The loop starts at ReviewIndex rather than 0, so a continuation page picks up after the
        ' last row printed on the previous page.
        For Ycol = ReviewIndex To ReviewDGV.Rows.Count - 1

            TextHeight = lineheight

            ' Rows that are not selected print nothing, but they still advance ReviewIndex at the
            ' bottom of the loop.
            If ReviewDGV.Rows(Ycol).Selected Then

                Xline = 0

                For Xcol = 0 To ReviewDGV.Columns.Count - 1
                    If CommonData.PrintSelect(Xcol) Then

                        If ReviewDGV.Columns(Xcol).HeaderText = "Date Time" Then

                            Dim TextWidth As SizeF = e.Graphics.MeasureString(Format(ReviewDGV.Item(Xcol, Ycol).Value, "dd/MM/yy HH:mm:ss"), PrintFont)
                            TextWidthLine = CInt(TextWidth.Width)
                            ' The date cell is checked against its double-slot width, not a single
                            ' slot.
                            If e.MarginBounds.Width * 2 / Columns < TextWidthLine Then TextHeight = lineheight * 2

                            e.Graphics.DrawString(Format(ReviewDGV.Item(Xcol, Ycol).Value, "dd/MM/yy HH:mm:ss"), PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left + Xline * e.MarginBounds.Width / Columns, YPos, e.MarginBounds.Width * 2 / Columns, TextHeight), sf)
                            Xline += 1

                        Else

                            Dim TextWidth As SizeF = e.Graphics.MeasureString(CommonData.FixNull(ReviewDGV.Item(Xcol, Ycol).Value), PrintFont)
                            TextWidthLine = CInt(TextWidth.Width)
                            If e.MarginBounds.Width / Columns < TextWidthLine Then TextHeight = lineheight * 2

                            e.Graphics.DrawString(CommonData.FixNull(ReviewDGV.Item(Xcol, Ycol).Value), PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left + Xline * e.MarginBounds.Width / Columns, YPos, (e.MarginBounds.Width) / Columns, TextHeight), sf)
                        End If
                        Xline += 1

                    End If
                Next Xcol

                YPos += TextHeight

                e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, YPos, e.MarginBounds.Right, YPos)

                ' The page stops when fewer than five line steps remain above the bottom margin.
                ' ReviewIndex is advanced here because Exit For skips the increment below, so the
                ' next page starts at the following row.
                If YPos > e.MarginBounds.Bottom - lineheight * 5 Then
                    ReviewIndex += 1
                    Exit For
                End If


            End If

            ' For every row that does not end the page, ReviewIndex keeps pace with Ycol, so a
            ' page that finishes the grid leaves it equal to Rows.Count.
            ReviewIndex += 1
        Next Ycol
        'Line

        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, TableTop, e.MarginBounds.Left, YPos)
        ' Left and right borders run from the header rule to the last row rule.
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Right, TableTop, e.MarginBounds.Right, YPos)

        ' -----------------------------------------------------------------------------------------------------------------------------------------

        If YPos > e.MarginBounds.Bottom - lineheight * 2 Then
            MsgBox("Print page set is small or landscape. Please change .. .", MsgBoxStyle.Exclamation, "Printing error")
            e.Cancel = True
            ReviewIndex = 0
            Exit Sub
        End If
        ' Footer positions are fixed from the bottom margin, not from where the table ended.
        YPos = e.MarginBounds.Bottom - lineheight * 2

        sf.Alignment = StringAlignment.Near

        PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)

        e.Graphics.DrawString("Report generated by : " & CommonData.OperatorFullName, PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), sf)

        sf.Alignment = StringAlignment.Far

        e.Graphics.DrawString("Analysed By : ________________", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), sf)

        YPos = e.MarginBounds.Bottom - lineheight

        sf.Alignment = StringAlignment.Near

        PrintFont = New Font("Book Antiqua", 12, FontStyle.Regular)

        e.Graphics.DrawString("Location : " & CommonData.OperatorLocation, PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), sf)

        sf.Alignment = StringAlignment.Far

        e.Graphics.DrawString("Approved by : ________________", PrintFont, Brushes.Black, New Rectangle(e.MarginBounds.Left, YPos, e.MarginBounds.Width, PrintFont.GetHeight(e.Graphics)), sf)

        ' ReviewIndex stays below Rows.Count only when the page break was taken before the last
        ' row. In that case another PrintPage call follows. Otherwise the index is reset to 0 for
        ' the next print job.
        If ReviewIndex < ReviewDGV.Rows.Count Then
            PageIndexReview = PageIndexReview + 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ReviewIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Opens the printer dialog and, if confirmed, shows a preview of PrintDoc2 using the chosen
    ''' printer settings.
    ''' </summary>
    Private Sub SinglePageReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinglePageReport.Click

        IdleTimer.Enabled = False
        IdleTimer.Interval = (CommonData.iLogOffTime) * 60000
        IdleTimer.Enabled = True

        PrintDialog1.UseEXDialog = True
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDoc2.DocumentName = "CalteMex"
            ' Copying PrinterSettings makes the preview, and any print started from it, use the
            ' printer picked in the dialog.
            PrintDoc2.PrinterSettings = PrintDialog1.PrinterSettings
            PrintPreviewDialog1.Document = PrintDoc2
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    Private Sub PrintDoc2_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDoc2.EndPrint
        ' The audit entry is written once the report went to the printer, not for the preview.
        If Not PrintDoc2.PrintController.IsPreview Then EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "Review single page report printed", Now, "")
    End Sub
End Class
