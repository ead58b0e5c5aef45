''' <summary>
''' Exercises the Measurements screen against a simulated serial instrument. An Instrument object
''' links a pseudo-terminal at Port, the seeded profile points there, and lines written to it reach
''' the screen as if sent by the device. OpenAsOperator seeds the profile and an operator, logs in,
''' and queues the test step followed by Logout. Only then does it click the menu button, because
''' that click shows the screen modally and returns after it closes. Stored rows are read back
''' through Columns, whose '|' joins turn a row into one comparable string, and EventsTrail counts
''' confirm what was logged.
''' </summary>
Public Class MeasurementsTests
    Inherits ProgramTest

    Private Const Columns As String = "SELECT SampleName||'|'||BatchNo||'|'||JobRef||'|'||TestName||'|'||Rotation||'|'||ISS||'|'||ISS_TC||'|'||S_R||'|'||Conc||'|'||Purity||'|'||Pol||'|'||Temp||'|'||Length||'|'||WaveLength||'|'||ProdTag||'|'||Acceptance||'|'||UserId||'|'||InstruLocation FROM Measurements"

    ''' <summary>
    ''' The process id in the path keeps concurrent test processes on one machine from linking the
    ''' same pseudo-terminal.
    ''' </summary>
    Private Shared ReadOnly Port As String = "/tmp/ttyCM" & Process.GetCurrentProcess().Id

    ''' <summary>Logs in an operator with a profile of the model on Port, runs the step in the Measurements screen and logs out there.</summary>
    Private Shared Sub OpenAsOperator(ByVal model As String, ByVal [step] As Action(Of CalteMex.Measurements))
        AddProfile("POL-1", model, Port)
        AddUser("oper", "Oper#2024", True, False, False)
        Login("oper", "Oper#2024")
        InForm(Of CalteMex.Measurements)(Sub(f)
                                             [step](f)
                                             f.Logout.PerformClick()
                                         End Sub)
        ' The queued step must already be in place, since the ticker runs it inside the modal
        ' screen while this click is still waiting.
        Forms.PageSelection.MeasurementBtn.PerformClick()
    End Sub

    <Fact>
    Public Sub ApReadingIsStoredShownAndAuditedAndLogoutEndsTheSession()
        Run(Sub()
                ' The device exists before the profile is selected, so the screen can open its
                ' port.
                Using device As New Instrument(Port)
                    OpenAsOperator("AP-300", Sub(f)
                                         f.SampleNameEntry.Text = "Sugar A"
                                         f.BatchNoEntry.Text = "B-7"
                                         f.JobRefEntry.Text = "J-1"
                                         f.TestNameEntry.Text = "Purity"
                                         ' Selecting profile 0 must open SDev on the profile's
                                         ' port. For AP-300 the four command buttons stay hidden,
                                         ' and no click precedes the readings sent below.
                                         f.SelectInstrument.SelectedIndex = 0
                                         Assert.True(f.SDev.IsOpen)
                                         Assert.False(f.ZeroBtn.Visible Or f.MeasureBtn.Visible Or f.StartBtn.Visible Or f.SelScaleBtn.Visible)
                                         device.Send("AP-300,001,1234,AP-300C-DU,R(TC)=-0.0500,Ri(TC)=12.3456,Rs0(TC)=-100.00,Ra=1.25,Rs=2.50,C =3.75,SI=0.0,C2=1.5,Tb=25.2,Ts=25.0,TL=200.00,")
                                         Assert.True(WaitFor(Function() f.DataDGV.Rows.Count = 1))
                                         Assert.Equal("Sugar A", f.DataDGV.Rows(0).Cells(1).Value)
                                         ' A line cut off after Ra must add no row. The one-second
                                         ' wait pumps events with no exit condition; then a full
                                         ' line differing only in its third field must make the
                                         ' second row.
                                         device.Send("AP-300,001,1234,AP-300C-DU,R(TC)=-0.0500,Ri(TC)=12.3456,Rs0(TC)=-100.00,Ra=1.25")
                                         WaitFor(Function() False, 1)
                                         device.Send("AP-300,001,12345,AP-300C-DU,R(TC)=-0.0500,Ri(TC)=12.3456,Rs0(TC)=-100.00,Ra=1.25,Rs=2.50,C =3.75,SI=0.0,C2=1.5,Tb=25.2,Ts=25.0,TL=200.00,")
                                         Assert.True(WaitFor(Function() f.DataDGV.Rows.Count = 2))
                                     End Sub)
                End Using
                ' Both stored rows hold the same values, so either can be read. The ten values
                ' after the four leading fields fill Rotation through WaveLength in order:
                ' R(TC)=-0.0500 becomes '-0.0500°', Ri(TC) gains '°Z', and C2=1.5 lands in Temp as
                ' '1.5°C'. ProdTag and InstruLocation come from the profile, and UserId from the
                ' login.
                Assert.Equal("Sugar A|B-7|J-1|Purity|-0.0500°|12.3456°Z|-100.00°Z|1.25°|2.50|3.75|0.0|1.5°C|25.2|25.0 nm|POL-1|Un-Accepted|oper|Lab 1", Scalar(Columns & " LIMIT 1"))
                Assert.Equal(Today, CDate(Scalar("SELECT DtTime FROM Measurements ORDER BY RecordID DESC LIMIT 1")).Date)
                ' Two, not three: the truncated line is not counted as received data.
                Assert.Equal(2L, Events("Instrument data received"))
                ' The logout event is polled rather than read once. After it, the splash must be
                ' showing again.
                Assert.True(WaitFor(Function() Events("oper Logged out") = 1))
                Assert.True(Forms.PolariSplash.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub SacIButtonsDriveTheInstrumentAndItsLinesAreParsed()
        Run(Sub()
                Using device As New Instrument(Port)
                    OpenAsOperator("SAC-i", Sub(f)
                                         f.SelectInstrument.SelectedIndex = 0
                                         ' Unlike AP-300, a SAC-i profile shows all four buttons,
                                         ' and each click writes one command word as a line to the
                                         ' device.
                                         Assert.True(f.ZeroBtn.Visible And f.MeasureBtn.Visible And f.StartBtn.Visible And f.SelScaleBtn.Visible)
                                         f.StartBtn.PerformClick()
                                         Assert.True(f.SDev.IsOpen)
                                         f.ZeroBtn.PerformClick()
                                         Assert.Equal("ZERO", device.Receive())
                                         f.MeasureBtn.PerformClick()
                                         Assert.Equal("MEASURE", device.Receive())
                                         f.SelScaleBtn.PerformClick()
                                         Assert.Equal("SCALE", device.Receive())

                                         ' Status lines are logged under their own text. An OUT OF
                                         ' RANGE result logs an event but stores no reading.
                                         device.Send("ZERO SET END")
                                         Assert.True(WaitFor(Function() Events("ZERO SET END") = 1))
                                         device.Send("Label=S1,Result M=OUT OF RANGE,")
                                         Assert.True(WaitFor(Function() Events("OUT OF RANGE") = 1))
                                         Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Measurements"))

                                         ' Result pairs with Scale A.R. and Result2 with Scale2
                                         ' ISS. The row therefore gets Rotation 12.345° and ISS
                                         ' 34.5°Z, plus Temp, tube length and wavelength with
                                         ' their units.
                                         device.Send("Label=S1,Time=10:00:00,Scale=A.R.,Result=12.345,Scale2=ISS,Result2=34.5,Temp=20.0,TubeLg[mm]=200.00,Wavelength[nm]=589,")
                                         Assert.True(WaitFor(Function() f.DataDGV.Rows.Count = 1))
                                         ' The Input=S.R. pair must end up in S_R as '66.5°', its
                                         ' 'deg' suffix replaced by the degree sign.
                                         device.Send("Label=S2,Time=10:01:00,Scale=A.R.,Result=1.5,Scale2=ISS,Result2=3.5,Input=S.R.,Input Data=66.5deg,Temp=20.0,TubeLg[mm]=200.00,Wavelength[nm]=589,")
                                         Assert.True(WaitFor(Function() f.DataDGV.Rows.Count = 2))
                                     End Sub)
                End Using
                ' No sample fields were typed, so they are stored as single spaces.
                Assert.Equal(" | | | |12.345°|34.5°Z| | | | | |20.0°C|200.00 mm|589 nm|POL-1|Un-Accepted|oper|Lab 1", Scalar(Columns & " ORDER BY RecordID LIMIT 1"))
                Assert.Equal("66.5°", Scalar("SELECT S_R FROM Measurements ORDER BY RecordID DESC LIMIT 1"))
                ' The OUT OF RANGE and status lines are not counted as received data.
                Assert.Equal(2L, Events("Instrument data received"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SacIReadingInAnotherScaleChecksThatScaleAndShowsItsValue()
        Run(Sub()
                Using device As New Instrument(Port)
                    OpenAsOperator("SAC-i", Sub(f)
                                         f.SelectInstrument.SelectedIndex = 0
                                         f.StartBtn.PerformClick()
                                         ' A.R. is the selected scale before any reading arrives.
                                         Assert.True(f.SelAOR.Checked)
                                         ' A primary Scale of ISS must switch the selection to ISS
                                         ' and show -3.21 with the ISS unit and the full scale
                                         ' name.
                                         device.Send("Label=S2,Time=10:05:00,Scale=ISS,Result=-3.21,Scale2=A.R.,Result2=1.5,Temp=20.1,TubeLg[mm]=100.00,Wavelength[nm]=589,")
                                         Assert.True(WaitFor(Function() f.DataDGV.Rows.Count = 1))
                                         Assert.True(f.SelISS.Checked)
                                         Assert.Equal("-3.21°Z International Sugar Scale", f.ReadingLbl.Text & " " & f.ReadScaleName.Text)
                                     End Sub)
                End Using
            End Sub)
    End Sub
End Class
