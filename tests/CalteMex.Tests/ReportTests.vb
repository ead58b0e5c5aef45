''' <summary>
''' Checks the program's print paths through their print previews: the measurement report, the
''' reviewer's multi-row and single-page reports, the audit trail report, and the column chooser
''' that fills CommonData.PrintSelect. Each test seeds data, logs in and queues steps that select
''' grid rows and press a print button. Preview then takes the PrintPreviewDialog when it comes up,
''' stores its page count and, optionally, the text printed to PDF in a result dictionary. It closes
''' the dialog so the program continues. Page counts are asserted after Run returns; print events
''' are asserted inside it.
''' </summary>
Public Class ReportTests
    Inherits ProgramTest

    ''' <summary>
    ''' Selects the first count rows, adding to any existing selection.
    ''' </summary>
    Private Shared Sub SelectRows(ByVal grid As DataGridView, ByVal count As Integer)
        For i As Integer = 0 To count - 1
            grid.Rows(i).Selected = True
        Next
    End Sub

    Private Shared Sub Preview(ByVal result As Dictionary(Of String, Object), Optional ByVal print As Boolean = False, Optional ByVal key As String = "pages")
        ' Queued like any step, so it must follow the step whose click opens the preview. Closing
        ' the preview lets that click return.
        InForm(Of PrintPreviewDialog)(Sub(p)
                                          result(key) = PreviewPages(p)
                                          If print Then result("text") = PrintedText(p)
                                          p.Close()
                                      End Sub)
    End Sub

    <Fact>
    Public Sub MeasurementReportPrintsOnePagePerSelectedRow()
        Dim result As New Dictionary(Of String, Object)
        Run(Sub()
                ' The process id keeps this pseudo-terminal path distinct between concurrent test
                ' processes.
                Dim port As String = "/tmp/ttyRP" & Process.GetCurrentProcess().Id
                Using device As New Instrument(port)
                    AddProfile("POL-1", "AP-300", port)
                    AddUser("oper", "Oper#2024", True, False, False)
                    Login("oper", "Oper#2024")
                    ' Cancel is held for the first box the program shows. The preview step is
                    ' queued only after the second SinglePrint click, and a single print event is
                    ' expected.
                    Answer("Cancel")
                    InForm(Of CalteMex.Measurements)(Sub(f)
                                                         f.SelectInstrument.SelectedIndex = 0
                                                         For Each sample As String In {"Sugar A", "Sugar B"}
                                                             f.SampleNameEntry.Text = sample
                                                             device.Send("AP-300,001,1234,AP-300C-DU,R(TC)=-0.0500,Ri(TC)=12.3456,Rs0(TC)=-100.00,Ra=1.25,Rs=2.50,C =3.75,SI=0.0,C2=1.5,Tb=25.2,Ts=25.0,TL=200.00,")
                                                             ' Each identical reading must add one row, tagged
                                                             ' with the sample name typed just before it.
                                                             WaitFor(Function() f.DataDGV.Rows.Count = If(sample = "Sugar A", 1, 2))
                                                         Next
                                                         ' Both rows are selected, so the report covers two
                                                         ' readings.
                                                         SelectRows(f.DataDGV, 2)
                                                         f.SinglePrint.PerformClick()
                                                     End Sub)
                    InForm(Of CalteMex.Measurements)(Sub(f) f.SinglePrint.PerformClick())
                    Preview(result, True)
                    InForm(Of CalteMex.Measurements)(Sub(f) f.Logout.PerformClick())
                    Forms.PageSelection.MeasurementBtn.PerformClick()
                End Using
                Assert.Equal(1L, Events("Measurement report printed"))
            End Sub)
        Assert.Equal(2, result("pages"))
        ' pdftotext ends each page with a form feed, so two form feeds mean two printed pages, one
        ' per selected row. The text must list both sample names and the 12.3456°Z ISS value.
        Assert.Equal(2, CStr(result("text")).Count(Function(c) c = vbFormFeed))
        Assert.Contains(": Sugar A", result("text"))
        Assert.Contains(": Sugar B", result("text"))
        Assert.Contains(": 12.3456°Z", result("text"))
    End Sub

    Private Shared Sub OpenReview(ByVal readings As Integer)
        For i As Integer = 1 To readings
            ' Readings are named S-01, S-02 and so on, timed 1, 2 and more minutes ago, so their
            ' order by time is fixed.
            AddReading("S-" & i.ToString("00"), "B-1", "POL-1", "Lab 1", "oper", Now.AddMinutes(-i))
        Next
        AddUser("revi", "Revi#2024", False, True, False)
        Login("revi", "Revi#2024")
    End Sub

    <Fact>
    Public Sub ReviewerReportPrintsTheSelectedRowsInThePickedColumnsOverSeveralPages()
        Dim result As New Dictionary(Of String, Object)
        Dim perPage As Integer = 0
        Run(Sub()
                OpenReview(30)
                InForm(Of CalteMex.ReviewFrm)(Sub(f)
                                                  f.SearchOperator.Text = "oper"
                                                  SelectRows(f.ReviewDGV, 30)
                                                  ' This handler is added after the form's own, so on
                                                  ' the first page it reads the private ReviewIndex
                                                  ' once that page is done. The test keeps that value
                                                  ' as the number of rows one page holds.
                                                  AddHandler f.PrintDoc1.PrintPage, Sub(s, e) If perPage = 0 Then perPage = CInt(GetType(CalteMex.ReviewFrm).GetField("ReviewIndex", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                                  f.ReviewerPrint.PerformClick()
                                              End Sub)
                InForm(Of CalteMex.PrintSelection)(Sub(f)
                                                       ' Checking the third heading and pressing OK must
                                                       ' set slots 13 and 14 and slot 1 in PrintSelect,
                                                       ' while slot 3 stays off.
                                                       f.TreeView1.Nodes(2).Checked = True
                                                       f.OK_Button.PerformClick()
                                                       Assert.True(CommonData.PrintSelect(13) And CommonData.PrintSelect(14) And CommonData.PrintSelect(1))
                                                       Assert.False(CommonData.PrintSelect(3))
                                                   End Sub)
                ' Thirty selected rows must fill at least three pages.
                Preview(result)
                InForm(Of CalteMex.ReviewFrm)(Sub(f)
                                                  f.ReviewDGV.ClearSelection()
                                                  SelectRows(f.ReviewDGV, 3)
                                                  f.ReviewerPrint.PerformClick()
                                              End Sub)
                InForm(Of CalteMex.PrintSelection)(Sub(f) f.OK_Button.PerformClick())
                ' Three selected rows must fit on one page.
                Preview(result, key:="three rows")
                InForm(Of CalteMex.ReviewFrm)(Sub(f)
                                                  ' Trimming the grid to perPage + 1 rows and
                                                  ' selecting them all leaves exactly one row for a
                                                  ' second page. For example, with 12 rows per page,
                                                  ' 13 rows give 2 pages.
                                                  Do While f.ReviewDGV.Rows.Count > perPage + 1
                                                      f.ReviewDGV.Rows.RemoveAt(perPage + 1)
                                                  Loop
                                                  SelectRows(f.ReviewDGV, perPage + 1)
                                                  f.ReviewerPrint.PerformClick()
                                              End Sub)
                InForm(Of CalteMex.PrintSelection)(Sub(f) f.OK_Button.PerformClick())
                Preview(result, key:="one row past a page")
                InForm(Of CalteMex.ReviewFrm)(Sub(f) f.Logout.PerformClick())
                Forms.PageSelection.ReviewBtn.PerformClick()
                ' No 'Reviewer report printed' event is expected from these three previews.
                Assert.Equal(0L, Events("Reviewer report printed"))
            End Sub)
        Assert.True(result("pages") >= 3)
        Assert.Equal(1, result("three rows"))
        Assert.Equal(2, result("one row past a page"))
    End Sub

    <Fact>
    Public Sub SinglePageReportPrintsTheFirstSelectedRow()
        Dim result As New Dictionary(Of String, Object)
        Run(Sub()
                OpenReview(3)
                InForm(Of CalteMex.ReviewFrm)(Sub(f)
                                                  f.SearchOperator.Text = "oper"
                                                  ' Only the second row is selected, and its report
                                                  ' must fill exactly one page.
                                                  f.ReviewDGV.Rows(1).Selected = True
                                                  f.SinglePageReport.PerformClick()
                                              End Sub)
                Preview(result, True)
                InForm(Of CalteMex.ReviewFrm)(Sub(f) f.Logout.PerformClick())
                Forms.PageSelection.ReviewBtn.PerformClick()
                Assert.Equal(1L, Events("Review single page report printed"))
            End Sub)
        Assert.Equal(1, result("pages"))
    End Sub

    <Fact>
    Public Sub AuditTrailReportPrintsTheSelectedEventsOverSeveralPages()
        Dim result As New Dictionary(Of String, Object)
        Run(Sub()
                ' Sixty events are added directly, enough for the audit report to need at least
                ' two pages.
                For i As Integer = 1 To 60
                    Execute("INSERT INTO EventsTrail (EventOwner, EventName, EventTime, EventComment) VALUES ('oper', @p0, @p1, '')", "Event " & i.ToString("00"), Now)
                Next
                AddUser("revi", "Revi#2024", False, True, False)
                Login("revi", "Revi#2024")
                ' Cancel answers the first box. The preview follows the second print click, and
                ' one 'Audit trail printed' event is expected.
                Answer("Cancel")
                InForm(Of CalteMex.AuditFrm)(Sub(f)
                                                 SelectRows(f.DGVEvents, f.DGVEvents.Rows.Count)
                                                 f.AuditPrintBtn.PerformClick()
                                             End Sub)
                InForm(Of CalteMex.AuditFrm)(Sub(f) f.AuditPrintBtn.PerformClick())
                Preview(result, True)
                InForm(Of CalteMex.AuditFrm)(Sub(f) f.Logout.PerformClick())
                Forms.PageSelection.AuditTrailBtn.PerformClick()
                Assert.Equal(1L, Events("Audit trail printed"))
            End Sub)
        Assert.True(result("pages") >= 2)
    End Sub

    <Fact>
    Public Sub PrintSelectionHeadingTicksItsGroupAndOkWritesTheSlots()
        Run(Sub()
                ' Created and shown without ShowDialog, so it is not modal, the ticker never
                ' drives it, and the test acts on it directly.
                Dim f As New CalteMex.PrintSelection
                f.Show()
                ' Checking a heading must check all of its children.
                f.TreeView1.Nodes(1).Checked = True
                Assert.True(f.TreeView1.Nodes(1).Nodes.Cast(Of TreeNode).All(Function(n) n.Checked))
                f.TreeView1.Nodes(1).Nodes(6).Checked = False
                f.TreeView1.Nodes(3).Nodes(0).Checked = True
                f.OK_Button.PerformClick()
                ' The assertions pair child n of the second heading with slot 5 + n. Children 0 to
                ' 5 give slots 5 to 10, and the unchecked child 6 leaves slot 11 off. The first
                ' child of the fourth heading sets slot 16, and slot 1 stays off.
                Assert.True(Enumerable.Range(5, 6).All(Function(i) CommonData.PrintSelect(i)))
                Assert.False(CommonData.PrintSelect(11))
                Assert.True(CommonData.PrintSelect(16))
                Assert.False(CommonData.PrintSelect(1))
            End Sub)
    End Sub
End Class
