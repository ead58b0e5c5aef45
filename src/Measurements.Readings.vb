' Turns each text message from a polarimeter on the serial port into a stored measurement. A timer
' tick checks a flag and parses RawDataRead using one of two layouts, chosen by instrument model.
' It puts each scale's value into the Tag of that scale's option control, then writes the reading
' to the database and the grid and logs an event. Status messages (zero set, out of water, out of
' range, out of scale) are logged and shown instead of stored. The text and option handlers keep
' the sample fields that the tick saves and restart the idle log-off timer. Option Compare Text
' makes every string comparison here case-insensitive, including the scale-name tests.
Option Compare Text
Imports System.Threading
Imports System.Data.SqlTypes
Imports System.IO.Ports

Partial Public Class Measurements
    Inherits System.Windows.Forms.Form

    Private Sub SerialPollTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerialPollTimer.Tick

        ' Mono never raises DataReceived, so the bytes waiting on the port are handed on here.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso SDev.IsOpen AndAlso SDev.BytesToRead > 0 Then
            ' The handler is called directly on the UI thread, with Nothing for its event
            ' arguments.
            SDev_DataReceived(SDev, Nothing)
        End If

        ' The flag is cleared before any parsing, so each message is handled once. A status
        ' message or a short message that leaves early through Exit Sub is also cleared and is not
        ' seen again.
        If RawDataReceived = True Then
            RawDataReceived = False


            Dim TemperatureString As String
            Dim PolString As String
            Dim WavelengthString As String
            Dim TubeLengthString As String
            Dim ReadingDT As Date = Now()
            Dim StartPosition As Short
            Dim EndPosition As Short
            Dim ScaleUsedString As String
            Dim ReadingString As String
            Dim Scale2String As String
            Dim Reading2String As String
            Dim InputString As String
            Dim InputDataString As String


            ' "AP-" may appear anywhere in the model name, in any case. Every other model falls
            ' through to the keyed layout in the Else branch.
            If InStr(CommonData.InstrumentModel, "AP-", CompareMethod.Text) <> 0 Then


                ' This first comma is the starting point for the search for the second comma once
                ' the status checks have passed.
                StartPosition = InStr(1, RawDataRead, ",", CompareMethod.Text)

                ' The status checks come before the field-count check, so a short status message
                ' is still logged. "ZERO" is tested first, so a message containing both words is
                ' treated as a zero set.
                If InStr(RawDataRead, "ZERO", CompareMethod.Text) <> 0 Then
                    ' Status text is logged and copied into every scale tag, and the tick ends
                    ' before any measurement row is written. The tags keep this text until the
                    ' next reading, so a later label refresh shows it again.
                    EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "ZERO SET END", Now, "ZERO SET END")
                    ReadingLbl.Text = "ZERO SET END"
                    SelAOR.Tag = ReadingLbl.Text
                    SelISS.Tag = ReadingLbl.Text
                    SelISSTC.Tag = ReadingLbl.Text
                    SelSpecRot.Tag = ReadingLbl.Text
                    SelConc.Tag = ReadingLbl.Text
                    SelPurity.Tag = ReadingLbl.Text
                    Exit Sub
                ElseIf InStr(RawDataRead, "OUT OF WATER", CompareMethod.Text) <> 0 Then
                    EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "OUT OF WATER", Now, "No water on prism")
                    ReadingLbl.Text = "OUT OF WATER"
                    SelAOR.Tag = ReadingLbl.Text
                    SelISS.Tag = ReadingLbl.Text
                    SelISSTC.Tag = ReadingLbl.Text
                    SelSpecRot.Tag = ReadingLbl.Text
                    SelConc.Tag = ReadingLbl.Text
                    SelPurity.Tag = ReadingLbl.Text
                    Exit Sub
                End If
                ' A message cut short before its last field is dropped: its values cannot be walked.
                If UBound(Split(RawDataRead, ",")) < 14 Then Exit Sub
                ' With at least 15 comma-separated fields (UBound 14), every comma searched for
                ' below exists.
                StartPosition = InStr(StartPosition + 1, RawDataRead, ",", CompareMethod.Text)

                StartPosition = StartPosition + 1
                ' Example: in "a,b,1234,x" the second comma is at 4, StartPosition becomes 5 and
                ' the third comma is at 9, which equals 5 + 4, so the time labels are set.
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)

                ' The date and time labels are set only when the third field is exactly four
                ' characters long. The time stamp is the PC clock either way, not a value from the
                ' message.
                If EndPosition = StartPosition + 4 Then
                    ReadingDT = Now()
                    ReadingDate.Text = Format(Now, "dd MMM yyyy")
                    ReadingTime.Text = Format(Now(), "HH:mm:ss")
                End If

                ' The fourth field is stepped over without being read.
                StartPosition = EndPosition + 1 '4 AP-XXXC-DU
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)

                ' From here on, each value sits between an "=" and the following comma. The nth
                ' such pair goes to the nth target below, so a change in the instrument's field
                ' order shifts every assignment.
                StartPosition = EndPosition + 1 '5 R(TC) = -0.0000, 
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '6 -0.0000
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                ' Mid takes EndPosition - StartPosition characters, which excludes the comma but
                ' keeps any space after the "=". Example: "R(TC) = -0.0000," gives the tag "
                ' -0.0000°".
                SelAOR.Tag = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) & "°"

                StartPosition = EndPosition + 1 '7 Ri(TC) = -000.0000mm, 
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '8 000.0000
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                ' Both sugar-scale values, this one and the next, get the "°Z" suffix.
                SelISS.Tag = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) & "°Z"

                StartPosition = EndPosition + 1 '9  Rs0(TC) = -100.00°, 
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '10  -100.00°
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                SelISSTC.Tag = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) & "°Z"

                StartPosition = EndPosition + 1 '11   Ra= -0.00°, Rs=-000.00°,  C =-000.00  g/100cm3 
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '12   -0.00°
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                SelSpecRot.Tag = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) & "°"

                StartPosition = EndPosition + 1 '13  Rs=-000.00°, 
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '14  C =-000.00  g/100cm3 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                ' In this layout the concentration and purity values are stored with no unit
                ' appended, unlike the keyed layout.
                SelConc.Tag = Mid(RawDataRead, StartPosition, EndPosition - StartPosition)

                StartPosition = EndPosition + 1 '15  SI=0.0, C2=0.0, Tb=25.2°C-25.0°C, Ts=25.0°C, 
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '16  0.0 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                SelPurity.Tag = Mid(RawDataRead, StartPosition, EndPosition - StartPosition)

                StartPosition = EndPosition + 1 '17  C2=0.0,
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '18  0.0, 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                ' Pol is read and shown on ReadPole only in this layout. The keyed layout fills
                ' PolString only through a second scale named "POL".
                PolString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition)
                ReadPole.Text = "Pol               = " & PolString

                StartPosition = EndPosition + 1 '19  Tb=25.2°C-25.0°C, 
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '20  25.2°C-25.0°C, 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                ' "°C" is appended to the raw text between "=" and the comma, whatever that text
                ' already holds.
                TemperatureString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) & "°C"
                ReadTemp.Text = "Temp           = " & TemperatureString

                StartPosition = EndPosition + 1 '21  Ts=25.0°C, 
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '22  25.0°C, 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                ' The tube length is the value after the tenth "=", whatever the trailing position
                ' comments say.
                TubeLengthString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition)
                ReadLength.Text = "Tube Length       = " & TubeLengthString

                StartPosition = EndPosition + 1 '23  TL=200.00mm, 
                EndPosition = InStr(StartPosition, RawDataRead, "=", CompareMethod.Text)

                StartPosition = EndPosition + 1 '24  200.00mm, 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                WavelengthString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) & " nm"
                ReadWavelength.Text = "Wavelength        = " & WavelengthString

                StartPosition = EndPosition + 1 '23  END

            Else  'PA 611 C

                ' Date=0000/00/00,Name=, Temp=00.0°C, TubeLg[mm]=100.00, 
                ' Time=00:00:00, ,Scale2=,Result2=,d=0.00 mg/ml, 

                StartPosition = InStr(1, RawDataRead, ",", CompareMethod.Text)

                ' No field-count check is made in this layout, because each value is found by its
                ' key and not by its position.
                If InStr(RawDataRead, "ZERO", CompareMethod.Text) <> 0 Then
                    EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "ZERO SET END", Now, "ZERO SET END")
                    ReadingLbl.Text = "ZERO SET END"
                    SelAOR.Tag = ReadingLbl.Text
                    SelISS.Tag = ReadingLbl.Text
                    SelISSTC.Tag = ReadingLbl.Text
                    SelSpecRot.Tag = ReadingLbl.Text
                    SelConc.Tag = ReadingLbl.Text
                    SelPurity.Tag = ReadingLbl.Text
                    Exit Sub
                End If

                ' The full phrase is matched, so an ordinary result line containing "OUT OF RANGE"
                ' elsewhere is not caught here.
                If InStr(RawDataRead, "Result M=OUT OF RANGE", CompareMethod.Text) <> 0 Then
                    EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "OUT OF RANGE", Now, "OUT OF RANGE")
                    ReadingLbl.Text = "OUT OF RANGE"
                    SelAOR.Tag = ReadingLbl.Text
                    SelISS.Tag = ReadingLbl.Text
                    SelISSTC.Tag = ReadingLbl.Text
                    SelSpecRot.Tag = ReadingLbl.Text
                    SelConc.Tag = ReadingLbl.Text
                    SelPurity.Tag = ReadingLbl.Text
                    Exit Sub
                End If
                If InStr(RawDataRead, "Result M=OUT OF SCALE", CompareMethod.Text) <> 0 Then
                    EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "OUT OF SCALE", Now, "OUT OF SCALE")
                    ReadingLbl.Text = "OUT OF SCALE"
                    SelAOR.Tag = ReadingLbl.Text
                    SelISS.Tag = ReadingLbl.Text
                    SelISSTC.Tag = ReadingLbl.Text
                    SelSpecRot.Tag = ReadingLbl.Text
                    SelConc.Tag = ReadingLbl.Text
                    SelPurity.Tag = ReadingLbl.Text
                    Exit Sub
                End If

                StartPosition = InStr(1, RawDataRead, "Date=", CompareMethod.Text)
                If StartPosition <> 0 Then
                    ' "Date=" is five characters, so the year is read from +5 to +8, the month
                    ' from +10 and the day from +13. This needs the form yyyy/mm/dd with two-digit
                    ' month and day. Non-numeric text makes CInt throw.
                    ReadingDT = DateSerial(CInt(Mid(RawDataRead, StartPosition + 5, 4)), CInt(Mid(RawDataRead, StartPosition + 10, 2)), CInt(Mid(RawDataRead, StartPosition + 13, 2)))
                End If
                StartPosition = InStr(1, RawDataRead, "Time=", CompareMethod.Text)
                If StartPosition <> 0 Then
                    ' When "Time=" is present this replaces the date just parsed with the PC
                    ' clock. The instrument date is kept only when "Time=" is absent, and then the
                    ' date and time labels are not updated. With neither, the PC clock stands.
                    ReadingDT = Now()
                    ReadingDate.Text = Format(ReadingDT, "dd MMM yyyy")
                    ReadingTime.Text = Format(ReadingDT, "HH:mm:ss")
                End If

                ' "Scale=" does not match inside "Scale2=", so this finds the primary scale only.
                StartPosition = InStr(1, RawDataRead, "Scale=", CompareMethod.Text)

                StartPosition = StartPosition + 6 'A.R., CONC.
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text) 'A.R., CONC.,
                Dim BracketPosition As Short
                ' A "[" before the comma ends the name early. Example: "Scale=ISS[x]," gives "ISS"
                ' and "Scale=A.R.," gives "A.R.".
                BracketPosition = InStr(StartPosition, RawDataRead, "[", CompareMethod.Text)
                If BracketPosition <> 0 And BracketPosition < EndPosition Then EndPosition = BracketPosition
                ' If no comma follows, EndPosition stays 0 even when a bracket exists, because the
                ' bracket test requires it to be less than EndPosition. The scale name is then
                ' empty.
                If EndPosition <> 0 Then ScaleUsedString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) Else ScaleUsedString = ""

                ' "Result=" is seven characters. It does not match "Result2=" or "Result M=".
                ' Example: "Result=0.00," gives "0.00".
                StartPosition = InStr(1, RawDataRead, "Result=", CompareMethod.Text)

                StartPosition = StartPosition + 7 '0.00,
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                ' A missing closing comma gives an empty value instead of an exception, as it does
                ' for the scale names.
                If EndPosition <> 0 Then
                    ReadingString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) '0.00
                Else
                    ReadingString = ""
                End If

                ' The second scale name is cut at a comma or an earlier "[", in the same way as
                ' the primary name.
                StartPosition = InStr(1, RawDataRead, "Scale2=", CompareMethod.Text)
                StartPosition = StartPosition + 7 'A.R., 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text) 'A.R.,
                BracketPosition = InStr(StartPosition, RawDataRead, "[", CompareMethod.Text)
                If BracketPosition <> 0 And BracketPosition < EndPosition Then EndPosition = BracketPosition
                If EndPosition <> 0 Then Scale2String = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) Else Scale2String = ""

                ' "Result2=" is eight characters, so the value starts right after the "=".
                StartPosition = InStr(1, RawDataRead, "Result2=", CompareMethod.Text)
                StartPosition = StartPosition + 8 ' 0.0, 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                If EndPosition <> 0 Then
                    Reading2String = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) ' 0.0, 
                Else
                    Reading2String = ""
                End If

                ' "Input=" does not match "Input Data=", because a space comes before "Data".
                StartPosition = InStr(1, RawDataRead, "Input=", CompareMethod.Text)
                StartPosition = StartPosition + 6 ' CONC.,
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                If EndPosition <> 0 Then
                    InputString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) ' CONC.,
                Else
                    InputString = ""
                End If

                StartPosition = InStr(1, RawDataRead, "Input Data=", CompareMethod.Text)
                StartPosition = StartPosition + 11 '0.00 mg/ml, 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                If EndPosition <> 0 Then
                    InputDataString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) '0.00 mg/ml, 
                Else
                    InputDataString = ""
                End If
                ' The primary scale writes its reading, with that scale's unit, into its own tag
                ' and checks its option. It blanks the other five tags so values from the previous
                ' reading do not carry into this row. A scale name that matches none of the tests
                ' leaves all tags and the checked option as they were. Example:
                ' "Scale=S.R.,Result=12.5," sets SelSpecRot.Tag to "12.5°".
                If ScaleUsedString = "A.R." Then
                    SelAOR.Tag = ReadingString & "°"
                    SelAOR.Checked = True
                    SelSpecRot.Tag = ""
                    SelISS.Tag = ""
                    SelISSTC.Tag = ""
                    SelPurity.Tag = ""
                    SelConc.Tag = ""
                ElseIf ScaleUsedString = "S.R." Then
                    SelSpecRot.Tag = ReadingString & "°"
                    SelSpecRot.Checked = True
                    SelAOR.Tag = ""
                    SelISS.Tag = ""
                    SelISSTC.Tag = ""
                    SelPurity.Tag = ""
                    SelConc.Tag = ""
                ElseIf ScaleUsedString = "ISS" Then
                    SelISS.Tag = ReadingString & "°Z"
                    SelISS.Checked = True
                    SelAOR.Tag = ""
                    SelSpecRot.Tag = ""
                    SelISSTC.Tag = ""
                    SelPurity.Tag = ""
                    SelConc.Tag = ""
                ElseIf ScaleUsedString = "ISSTC" Then
                    SelISSTC.Tag = ReadingString & "°Z"
                    SelISSTC.Checked = True
                    SelAOR.Tag = ""
                    SelSpecRot.Tag = ""
                    SelISS.Tag = ""
                    SelPurity.Tag = ""
                    SelConc.Tag = ""
                ElseIf ScaleUsedString = "PURITY" Then
                    SelPurity.Tag = ReadingString
                    SelPurity.Checked = True
                    SelAOR.Tag = ""
                    SelSpecRot.Tag = ""
                    SelISS.Tag = ""
                    SelISSTC.Tag = ""
                    SelConc.Tag = ""
                ElseIf ScaleUsedString = "CONC." Then
                    SelConc.Tag = ReadingString & "g/100cm3"
                    SelConc.Checked = True
                    SelAOR.Tag = ""
                    SelSpecRot.Tag = ""
                    SelISS.Tag = ""
                    SelISSTC.Tag = ""
                    SelPurity.Tag = ""
                ElseIf ScaleUsedString = "QUARTZTC" Then
                    SelAOR.Tag = ReadingString & "°"
                    SelAOR.Checked = True
                    SelSpecRot.Tag = ""
                    SelISS.Tag = ""
                    SelISSTC.Tag = ""
                    SelPurity.Tag = ""
                    SelConc.Tag = ""
                End If

                ' The second result is written after the blanking above, so both results reach the
                ' row. Only A.R. is kept from overwriting the primary value. For a matching second
                ' scale such as S.R. with S.R., the second value replaces the first.
                If Scale2String = "A.R." Then
                    If ScaleUsedString <> "A.R." Then SelAOR.Tag = Reading2String & "°"
                ElseIf Scale2String = "S.R." Then
                    SelSpecRot.Tag = Reading2String & "°"
                ElseIf Scale2String = "ISS" Then
                    SelISS.Tag = Reading2String & "°Z"
                ElseIf Scale2String = "ISSTC" Then
                    SelISSTC.Tag = Reading2String & "°Z"
                ElseIf Scale2String = "PURITY" Then
                    SelPurity.Tag = Reading2String
                ElseIf Scale2String = "CONC." Then
                    SelConc.Tag = Reading2String & "g/100cm3"
                ElseIf Scale2String = "POL" Then
                    PolString = Reading2String
                End If

                ' The input value is applied last, so it overrides any concentration or
                ' specific-rotation tag set by the two results. Concentration input is stored as
                ' sent, with no unit appended.
                If InputString = "CONC." Then
                    SelConc.Tag = InputDataString
                ElseIf InputString = "S.R." Then
                    ' The specific rotation input ends in "deg", which is cut off. Example:
                    ' "12.3deg" becomes tag "12.3°".
                    StartPosition = InStr(1, InputDataString, "deg", CompareMethod.Text)
                    If StartPosition <> 0 Then InputDataString = Mid(InputDataString, 1, StartPosition - 1)
                    SelSpecRot.Tag = InputDataString & "°"
                End If

                ' "Temp=" is five characters. Example: "Temp=27.6," gives "27.6°C".
                StartPosition = InStr(1, RawDataRead, "Temp=", CompareMethod.Text)
                StartPosition = StartPosition + 5 '27.6°C, 
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                If EndPosition <> 0 Then
                    ReadingString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) & "°C" '27.6°C 
                Else
                    ReadingString = ""
                End If
                TemperatureString = ReadingString
                ReadTemp.Text = "Temp           = " & ReadingString

                ' "TubeLg[mm]=" is eleven characters. Example: "TubeLg[mm]=200.02," gives "200.02
                ' mm".
                StartPosition = InStr(1, RawDataRead, "TubeLg[mm]=", CompareMethod.Text)
                StartPosition = StartPosition + 11 ' 200.02 mm,
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                If EndPosition <> 0 Then
                    ReadingString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) & " mm" ' 200.02 mm
                Else
                    ReadingString = ""
                End If
                TubeLengthString = ReadingString
                ReadLength.Text = "Tube Length       = " & ReadingString

                ' "Wavelength[nm]=" is fifteen characters. " nm" is appended even when no value
                ' was found, so the label then reads only " nm".
                StartPosition = InStr(1, RawDataRead, "Wavelength[nm]=", CompareMethod.Text)
                StartPosition = StartPosition + 15 '589
                EndPosition = InStr(StartPosition, RawDataRead, ",", CompareMethod.Text)
                If EndPosition <> 0 Then
                    ReadingString = Mid(RawDataRead, StartPosition, EndPosition - StartPosition) '589
                Else
                    ReadingString = ""
                End If
                WavelengthString = ReadingString & " nm"
                ReadWavelength.Text = "Wavelength        = " & WavelengthString

            End If


            ' Each value goes through FixNull before the insert. In the keyed layout PolString is
            ' still Nothing unless a "POL" second scale was sent. The database row is marked
            ' "Un-Accepted", and the date comes from ReadingDT as chosen above.
            MeasurementTA1.Insert(CommonData.FixNull(SampleName), CommonData.FixNull(BatchNo), CommonData.FixNull(JobRef), CommonData.FixNull(TestName), CommonData.FixNull(SelAOR.Tag), CommonData.FixNull(SelISS.Tag), _
                CommonData.FixNull(SelISSTC.Tag), CommonData.FixNull(SelSpecRot.Tag), CommonData.FixNull(SelConc.Tag), CommonData.FixNull(SelPurity.Tag), CommonData.FixNull(PolString), _
                CommonData.FixNull(TemperatureString), CommonData.FixNull(TubeLengthString), CommonData.FixNull(WavelengthString), CommonData.FixNull(CommonData.InstrumentTag), "Un-Accepted", _
                ReadingDT, CommonData.OperatorName, CommonData.InstruLocation)
            ' The grid row carries the same values in the same order as the insert, with an empty
            ' first column and an empty status column where the database gets "Un-Accepted".
            DataDGV.Rows.Add("", SampleName, BatchNo, JobRef, TestName, SelAOR.Tag, SelISS.Tag, SelISSTC.Tag, SelSpecRot.Tag, SelConc.Tag, SelPurity.Tag, _
                PolString, TemperatureString, TubeLengthString, WavelengthString, CommonData.InstrumentTag, "", ReadingDT, CommonData.OperatorName, CommonData.InstruLocation)

            ' The receipt event is logged only after a measurement row has been written. Status
            ' messages log their own event and never reach this point.
            EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "Instrument data received", Now, "")
            ' The label shows the first checked option in a fixed order: rotation, ISS, ISSTC,
            ' specific rotation, concentration, then purity. If none is checked, the label keeps
            ' its previous text.
            If SelAOR.Checked = True Then
                ReadingLbl.Text = CStr(SelAOR.Tag)
                ReadScaleName.Text = "Angle of rotation"
            ElseIf SelISS.Checked = True Then
                ReadingLbl.Text = CStr(SelISS.Tag)
                ReadScaleName.Text = "International Sugar Scale"
            ElseIf SelISSTC.Checked = True Then
                ReadingLbl.Text = CStr(SelISSTC.Tag)
                ReadScaleName.Text = "ISS (Temperature Compensated)"
            ElseIf SelSpecRot.Checked = True Then
                ReadingLbl.Text = CStr(SelSpecRot.Tag)
                ReadScaleName.Text = "Specific Rotation"
            ElseIf SelConc.Checked = True Then
                ReadingLbl.Text = CStr(SelConc.Tag)
                ReadScaleName.Text = "Concentration (g/100cm3)"
            ElseIf SelPurity.Checked = True Then
                ReadingLbl.Text = CStr(SelPurity.Tag)
                ReadScaleName.Text = "Purity"
            End If

        End If

    End Sub


    ''' <summary>
    ''' Setting Enabled to False and then True restarts the log-off countdown, so every keystroke
    ''' pushes the idle log-off back.
    ''' </summary>
    Private Sub TestNameEntry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestNameEntry.TextChanged
        IdleTimer.Enabled = False
        ' The setting is in minutes. Example: 5 gives 300000 ms. A setting of 0 gives an interval
        ' of 0, which Windows Forms timers reject.
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True
        ' TestName is read by the tick when it writes the next measurement row.
        TestName = TestNameEntry.Text
    End Sub

    Private Sub SampleNameEntry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SampleNameEntry.TextChanged
        ' The sample name is stored for the next measurement row before the idle countdown is
        ' restarted.
        SampleName = SampleNameEntry.Text
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True
    End Sub

    Private Sub BatchNoEntry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchNoEntry.TextChanged
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True
        ' BatchNo is read by the tick for the next measurement row.
        BatchNo = BatchNoEntry.Text
    End Sub


    Private Sub JobRefEntry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobRefEntry.TextChanged
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True
        ' JobRef is read by the tick for the next measurement row.
        JobRef = JobRefEntry.Text
    End Sub


    ''' <summary>
    ''' This runs only when SelPurity changes. It restarts the idle countdown and refreshes the
    ''' reading label and scale name from the first checked option, in the same order the tick uses.
    ''' </summary>
    Private Sub SelPurity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelPurity.CheckedChanged
        IdleTimer.Enabled = False
        IdleTimer.Interval = CommonData.iLogOffTime * 60000
        IdleTimer.Enabled = True

        If SelAOR.Checked = True Then
            ReadingLbl.Text = CStr(SelAOR.Tag)
            ReadScaleName.Text = "Angle of rotation"
        ElseIf SelISS.Checked = True Then
            ReadingLbl.Text = CStr(SelISS.Tag)
            ReadScaleName.Text = "International Sugar Scale"
        ElseIf SelISSTC.Checked = True Then
            ReadingLbl.Text = CStr(SelISSTC.Tag)
            ReadScaleName.Text = "ISS (Temperature Compensated)"
        ElseIf SelSpecRot.Checked = True Then
            ReadingLbl.Text = CStr(SelSpecRot.Tag)
            ReadScaleName.Text = "Specific Rotation"
        ElseIf SelConc.Checked = True Then
            ReadingLbl.Text = CStr(SelConc.Tag)
            ReadScaleName.Text = "Concentration (g/100cm3)"
        ElseIf SelPurity.Checked = True Then
            ReadingLbl.Text = CStr(SelPurity.Tag)
            ReadScaleName.Text = "Purity"
        End If
    End Sub

End Class
