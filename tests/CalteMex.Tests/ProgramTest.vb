Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one UI thread in a scratch folder with a fresh Data.mdb, and answers the
''' program's message and input boxes: the next queued answer, else OK.
''' </summary>
Public MustInherit Class ProgramTest
    ''' <summary>
    ''' Actions handed from test threads to the single UI thread. Each runs to completion before the
    ''' next is taken.
    ''' </summary>
    Private Shared ReadOnly Work As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Created on the first Run and reused by every later test, so all forms live on one STA
    ''' thread.
    ''' </summary>
    Private Shared UiThread As Thread
    ''' <summary>
    ''' WithEvents keeps Ticker_Tick bound when Start assigns a new timer for each test.
    ''' </summary>
    Private Shared WithEvents Ticker As System.Windows.Forms.Timer
    ''' <summary>
    ''' Pending steps as pairs of exact form type and action, consumed strictly from the head.
    ''' </summary>
    Private Shared ReadOnly Steps As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Private Shared ReadOnly Answers As New Queue(Of String)
    ''' <summary>
    ''' The box a press was last posted to. While it stays the top modal form, ticks leave it alone,
    ''' so one box never takes two answers.
    ''' </summary>
    Private Shared Answered As Form
    ''' <summary>
    ''' Forms whose posted action is still running. A tick skips them, so a step that opens its own
    ''' dialogs is not interrupted by another step for the same form.
    ''' </summary>
    Private Shared ReadOnly Running As New List(Of Form)
    ''' <summary>
    ''' Counts ticks in which a program form sat on top with nothing queued for it. Any dispatched
    ''' action resets it.
    ''' </summary>
    Private Shared IdleTicks As Integer
    ''' <summary>
    ''' First exception thrown by a posted action. Run reports it only when the body itself did not
    ''' throw.
    ''' </summary>
    Private Shared StepFailure As Exception

    ''' <summary>Texts of the message and input boxes shown, in order.</summary>
    Protected Shared ReadOnly Shown As New List(Of String)

    Friend Shared ReadOnly Property Forms As CalteMex.My.MyProject.MyForms
        Get
            Return CalteMex.My.MyProject.Forms
        End Get
    End Property

    Protected Sub Run(ByVal body As Action)
        ' Started lazily and marked background, so it never keeps the process alive. Between tests
        ' it blocks in GetConsumingEnumerable.
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each item As Action In Work.GetConsumingEnumerable()
                                          item()
                                      Next
                                  End Sub) With {.IsBackground = True}
            ' Windows Forms needs a single-threaded apartment for its dialogs and controls.
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim failure As Exception = Nothing
        ' The calling thread only waits; Start, body and Finish all run on the UI thread. Finish
        ' runs even when the body throws, so the next test starts from a clean state.
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             Start()
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             Finish()
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        ' A body failure wins; a step failure is reported only when the body itself completed.
        If failure Is Nothing Then failure = StepFailure
        ' ExceptionDispatchInfo rethrows with the original stack trace instead of one starting
        ' here.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Shared Sub Start()
        ' Each test gets a new temp folder as its current directory, and Scalar's relative
        ' Data.mdb resolves there, so databases never carry over between tests.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "caltemex-" & Guid.NewGuid().ToString("N"))).FullName
        ' Data.sql, read from beside the test assembly, is run against that new database before
        ' anything else.
        Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data.sql")))
        ' Resets CommonData's public fields so flags set in one test cannot reach the next. Arrays
        ' get a new Boolean array of 21 slots (indexes 0 to 20), value types their default, and
        ' everything else Nothing.
        For Each field As FieldInfo In GetType(CommonData).GetFields()
            field.SetValue(Nothing, If(field.FieldType.IsArray, New Boolean(20) {}, If(field.FieldType.IsValueType, Activator.CreateInstance(field.FieldType), Nothing)))
        Next
        Shown.Clear()
        Steps.Clear()
        Answers.Clear()
        Running.Clear()
        StepFailure = Nothing
        ' A Windows Forms timer ticks only while the UI thread pumps messages, that is inside a
        ' modal form's loop or a WaitFor. Steps and answers are therefore handled only at those
        ' points, polled every 50 ms.
        Ticker = New System.Windows.Forms.Timer With {.Interval = 50}
        Ticker.Start()
    End Sub

    Private Shared Sub Finish()
        ' The ticker is stopped first, so no step or answer is dispatched during teardown.
        Ticker.Dispose()
        ' For each default form instance that exists, its private Timer fields are disposed so
        ' they cannot fire into the next test. The instance field is then set to Nothing.
        For Each form As FieldInfo In GetType(CalteMex.My.MyProject.MyForms).GetFields(BindingFlags.Public Or BindingFlags.Instance)
            Dim instance As Object = form.GetValue(Forms)
            If instance Is Nothing Then Continue For
            For Each timer As FieldInfo In instance.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(f) f.FieldType Is GetType(System.Windows.Forms.Timer))
                If timer.GetValue(instance) IsNot Nothing Then DirectCast(timer.GetValue(instance), System.Windows.Forms.Timer).Dispose()
            Next
            form.SetValue(Forms, Nothing)
        Next
        ' ToArray snapshots OpenForms, because disposing a form removes it from that collection
        ' during the loop.
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
            form.Dispose()
        Next
    End Sub

    ''' <summary>Queues the answers to the next message or input boxes: a button's text, or the text to type.</summary>
    Protected Shared Sub Answer(ByVal ParamArray answers() As String)
        ' Answers go only to boxes, in the order the boxes appear. Start clears any that remain
        ' unused.
        For Each text As String In answers
            ProgramTest.Answers.Enqueue(text)
        Next
    End Sub

    ''' <summary>Queues a step to run in the modal form T, as a user acts on it, once T is on top.</summary>
    Protected Shared Sub InForm(Of T As Form)(ByVal action As Action(Of T))
        ' The key is the exact type, compared with Is in the tick, so a step for a base type never
        ' matches a derived form. The wrapper casts the form back to T.
        Steps.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(form) action(DirectCast(form, T))))
    End Sub

    Private Shared Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        ' The top form is the last visible modal form in OpenForms; non-modal forms are never
        ' driven.
        Dim top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
        ' Still the box just answered: wait for it to close rather than pressing it again.
        If top IsNot Nothing AndAlso top Is Answered Then Return
        Answered = Nothing
        ' Nothing modal, or the top form's action is still running, so there is nothing to do this
        ' tick.
        If top Is Nothing OrElse Running.Contains(top) Then Return
        ' Forms from any assembly other than the program's count as boxes, such as framework
        ' message boxes, input boxes and print preview dialogs.
        Dim isBox As Boolean = top.GetType().Assembly IsNot GetType(CommonData).Assembly
        Dim action As Action(Of Form)
        ' Only the head step is considered, and only when its exact type is on top. A queued step
        ' for a print preview is therefore taken before the preview would be answered as a box.
        If Steps.Count > 0 AndAlso Steps.Peek().Key Is top.GetType() Then
            action = Steps.Dequeue().Value
        ElseIf isBox Then
            ' With no queued answer a box gets OK; a plain message box, for example, is dismissed
            ' through its OK button.
            Dim text As String = If(Answers.Count > 0, Answers.Dequeue(), "OK")
            action = Sub(box) Press(box, text)
        Else
            ' A program form with no step for it is counted. After 400 ticks (about 20 s at 50 ms)
            ' it is recorded as 'Unhandled <Name>' and closed, so its modal call returns and the
            ' test can end.
            IdleTicks += 1
            If IdleTicks > 400 Then
                Shown.Add("Unhandled " & top.Name)
                top.Close()
            End If
            Return
        End If
        IdleTicks = 0
        ' Only boxes are remembered in Answered; program forms are guarded through Running while
        ' their step runs.
        If isBox Then Answered = top
        Running.Add(top)
        ' BeginInvoke runs the action from the message loop after this tick returns. A step that
        ' opens further modal forms thus does so outside the timer handler, and the ticker keeps
        ' answering them.
        top.BeginInvoke(Sub()
                            Try
                                action(top)
                            Catch ex As Exception
                                ' Only the first failure is kept. The form is closed so its modal
                                ' caller unblocks and Run can finish.
                                If StepFailure Is Nothing Then StepFailure = ex
                                top.Close()
                            Finally
                                ' Removed in Finally, so the form can take its next step even
                                ' after a failed one.
                                Running.Remove(top)
                            End Try
                        End Sub)
    End Sub

    Private Shared Sub Press(ByVal box As Form, ByVal text As String)
        ' A box whose type has a non-public msgbox_text field is recorded by that text; any other
        ' box by its title.
        Dim message As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Shown.Add(If(message Is Nothing, box.Text, CStr(message.GetValue(box))))
        ' Only a form of exactly type Form is searched for a TextBox. Its first TextBox receives
        ' the answer, and OK is then pressed instead of a button named by the answer.
        Dim entry As TextBox = If(box.GetType() Is GetType(Form), Controls(box).OfType(Of TextBox).FirstOrDefault(), Nothing)
        If entry IsNot Nothing Then entry.Text = text
        ' Button texts are compared without '&', so the answer 'Yes' presses '&Yes'. With no
        ' matching button the box is closed.
        Dim button As Button = Controls(box).OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = If(entry Is Nothing, text, "OK"))
        If button IsNot Nothing Then button.PerformClick() Else box.Close()
    End Sub

    ''' <summary>The pages that the print preview p shows.</summary>
    Protected Shared Function PreviewPages(ByVal p As PrintPreviewDialog) As Integer
        ' page_infos is the preview control's private field for rendered pages. It is polled for
        ' up to 10 s until it is not Nothing, then its length is taken.
        Dim pages As FieldInfo = GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance)
        WaitFor(Function() pages.GetValue(p.PrintPreviewControl) IsNot Nothing)
        Return DirectCast(pages.GetValue(p.PrintPreviewControl), Array).Length
    End Function

    ''' <summary>Prints the preview's document on the default printer (stubs/printer.sh), as Mono's preview print button does not, and returns the text of the PDF that comes out.</summary>
    Protected Shared Function PrintedText(ByVal p As PrintPreviewDialog) As String
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(folder)
        ' Files already in the folder are remembered, so only a PDF that appears after this print
        ' is read.
        Dim before As String() = Directory.GetFiles(folder)
        ' StandardPrintController prints without the status dialog the default controller shows,
        ' so no extra modal form appears.
        p.Document.PrintController = New Drawing.Printing.StandardPrintController
        p.Document.Print()
        Dim text As String = Nothing
        ' Polls for up to 60 s. pdftotext writes layout-preserving text to standard output; a
        ' non-zero exit leaves the loop to try the PDF again on the next poll.
        WaitFor(Function()
                    For Each pdf As String In Directory.GetFiles(folder).Except(before)
                        Dim pdftotext As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout " & pdf & " -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                        text = pdftotext.StandardOutput.ReadToEnd()
                        pdftotext.WaitForExit()
                        If pdftotext.ExitCode = 0 Then Return True
                    Next
                    Return False
                End Function, 60)
        Return text
    End Function

    Protected Shared Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        ' Depth-first flattening of the whole control tree, each parent before its children.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>Lets the program's events run until condition holds or seconds pass.</summary>
    Protected Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        ' DoEvents pumps the UI thread's messages, letting the ticker, serial events and posted
        ' steps run. The condition is checked once more at the end, so a success right at the
        ' deadline still counts.
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Protected Shared Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        ' A fresh connection per call, to Data.mdb in the current directory set by Start. Values
        ' bind in order to @p0, @p1 and so on.
        Using connection As New SqliteConnection("Data Source=Data.mdb"), command As New SqliteCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            ' ExecuteScalar returns the first column of the first row, or Nothing when there is no
            ' row.
            Return command.ExecuteScalar()
        End Using
    End Function

    Protected Shared Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Scalar(sql, values)
    End Sub

    Protected Shared Function Events(ByVal name As String) As Long
        ' Exact match on EventName. SQLite's COUNT comes back as a 64-bit integer, hence the Long
        ' comparisons in tests.
        Return Scalar("SELECT COUNT(*) FROM EventsTrail WHERE EventName = @p0", name)
    End Function

    ''' <summary>Plays the instrument: a socat pseudo-terminal at port whose other side is this test.</summary>
    Protected Class Instrument
        Implements IDisposable
        Private ReadOnly Socat As Process

        Public Sub New(ByVal port As String)
            ' socat creates a raw, echo-free pseudo-terminal, links it at port and bridges it to
            ' this process's standard input and output. Send thus writes to the program's serial
            ' port, and Receive reads what the program writes.
            Socat = Process.Start(New ProcessStartInfo("socat", "-d pty,raw,echo=0,link=" & port & " STDIO") With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
            ' The program can open the port only once the link exists.
            WaitFor(Function() File.Exists(port))
        End Sub

        Public Sub Send(ByVal line As String)
            Socat.StandardInput.Write(line & vbLf)
            Socat.StandardInput.Flush()
        End Sub

        Public Function Receive() As String
            ' Reads asynchronously and pumps events while waiting, because the program writes from
            ' the same UI thread. Returns Nothing after 10 s without a line.
            Dim line As Tasks.Task(Of String) = Socat.StandardOutput.ReadLineAsync()
            Return If(WaitFor(Function() line.IsCompleted), line.Result, Nothing)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Socat.Kill()
            Socat.Dispose()
        End Sub
    End Class

    Protected Shared Sub AddProfile(ByVal tag As String, ByVal model As String, ByVal port As String)
        ' Every profile gets serial SN-1001, location Lab 1, 9600 baud, None parity, 8 data bits
        ' and 1 stop bit, with the due date a year ahead. Tests expect these values back from the
        ' screens.
        Execute("INSERT INTO ProductSettings (ProdSrNo, ProdModel, ProdTag, ProdLocation, ProdComPort, ProdBaudrate, ProdParity, ProdDataBits, ProdStopBits, ProdCalDue) VALUES ('SN-1001', @p0, @p1, 'Lab 1', @p2, '9600', 'None', '8', '1', @p3)", model, tag, port, Today.AddYears(1))
    End Sub

    Protected Shared Sub AddReading(ByVal sample As String, ByVal batch As String, ByVal tag As String, ByVal location As String, ByVal operatorName As String, ByVal time As Date)
        ' Stores a fixed 12.345° reading at 20.0°C, 200.00 mm and 589 nm. The unused result
        ' columns hold single spaces, matching what the screen stores for empty results.
        Execute("INSERT INTO Measurements (SampleName, BatchNo, JobRef, TestName, Rotation, ISS, ISS_TC, S_R, Conc, Purity, Pol, Temp, Length, WaveLength, ProdTag, Acceptance, DtTime, UserId, InstruLocation) VALUES (@p0, @p1, 'J-1', 'Purity', '12.345°', ' ', ' ', ' ', ' ', ' ', ' ', '20.0°C', '200.00 mm', '589 nm', @p2, 'Un-Accepted', @p3, @p4, @p5)", sample, batch, tag, time, operatorName, location)
    End Sub

    Protected Shared Sub AddUser(ByVal name As String, ByVal password As String, ByVal operatorRole As Boolean, ByVal reviewerRole As Boolean, ByVal adminRole As Boolean)
        ' The user name doubles as the full name, the location is Lab 2, and the last password
        ' change is set to now.
        Execute("INSERT INTO UserInfo (UsrName, UsrPassword, UsrOperator, UsrReviewer, UsrAdmin, UsrFailedlAtempts, UsrPasswordChange, UserFullName, UserLocation, UserHint, UserAnswer, UserChangePassword, UserPasswordExpiry, UserMinimumChar, UserLogoutTime) VALUES (@p0, @p1, @p2, @p3, @p4, '0', @p5, @p0, 'Lab 2', 'Pet?', 'cat', 0, '90', '8', '15')", name, password, operatorRole, reviewerRole, adminRole, Now)
    End Sub

    ''' <summary>Logs in a new administrator, opens the screen T behind the menu button, runs the steps there and logs out.</summary>
    Protected Shared Sub OpenAsAdministrator(Of T As Form)(ByVal menuButton As Func(Of CalteMex.PageSelection, Button), ByVal ParamArray steps() As Action(Of T))
        ' Adds user boss with only the admin flag set.
        AddUser("boss", "Boss#2024", False, False, True)
        Login("boss", "Boss#2024")
        For Each [step] As Action(Of T) In steps
            InForm([step])
        Next
        ' A last step presses the form's Logout control, found by name anywhere in its tree, so
        ' the modal screen closes after the test's steps.
        InForm(Of T)(Sub(f) DirectCast(f.Controls.Find("Logout", True)(0), Button).PerformClick())
        ' Everything is queued before this click, because it returns only once T has closed.
        menuButton(Forms.PageSelection).PerformClick()
    End Sub

    ''' <summary>Types name and password into the splash's login and presses Login.</summary>
    Protected Shared Sub Login(ByVal name As String, ByVal password As String)
        Forms.PolariSplash.Show()
        Forms.PolariSplash.UsernameEntry.Text = name
        Forms.PolariSplash.PasswordEntry.Text = password
        Forms.PolariSplash.LoginBtn.PerformClick()
    End Sub
End Class
