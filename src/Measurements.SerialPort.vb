' Configures the serial port SDev from the selected instrument's product settings row, opens it,
' and captures incoming lines. InitComm closes and reconfigures the port. The DataReceived handler
' restarts the idle log-off timer, stores one line in RawDataRead and sets RawDataReceived as a
' flag.
Option Compare Text

Partial Public Class Measurements
    Inherits System.Windows.Forms.Form

    Private Sub InitComm(ByVal Mode As Boolean)
        Try

            ' SerialPort rejects a PortName change while open, so the port is closed first.
            If SDev.IsOpen = True Then SDev.Close()

            ProductSettingsTableAdapter1.Fill(TableProductSettings)

            ' Guards the row index; with no matching row the port stays closed and no error is
            ' shown.
            If TableProductSettings.Rows.Count > SelectedInstrument Then
                SDev.PortName = CStr(TableProductSettings(SelectedInstrument).Item(TableProductSettings.ProdComPortColumn.Ordinal))
                SDev.BaudRate = CInt(TableProductSettings(SelectedInstrument).Item(TableProductSettings.ProdBaudrateColumn.Ordinal))
                SDev.DataBits = CInt(TableProductSettings(SelectedInstrument).Item(TableProductSettings.ProdDataBitsColumn.Ordinal))

                ' Option Compare Text makes these comparisons case-insensitive; any other text
                ' leaves Parity unchanged.
                If TableProductSettings(SelectedInstrument).Item(TableProductSettings.ProdParityColumn.Ordinal) = "Odd" Then
                    SDev.Parity = IO.Ports.Parity.Odd
                ElseIf TableProductSettings(SelectedInstrument).Item(TableProductSettings.ProdParityColumn.Ordinal) = "Even" Then
                    SDev.Parity = IO.Ports.Parity.Even
                ElseIf TableProductSettings(SelectedInstrument).Item(TableProductSettings.ProdParityColumn.Ordinal) = "None" Then
                    SDev.Parity = IO.Ports.Parity.None
                End If

                SDev.StopBits = CInt(TableProductSettings(SelectedInstrument).Item(TableProductSettings.ProdStopBitsColumn.Ordinal))

                If SDev.IsOpen = False Then SDev.Open()
            End If
        Catch
            ' With Mode False, failures are swallowed silently.
            If Mode = True Then
                MsgBox("Communication port is not available !!  Check serial port settings of this instrument" _
                       , MsgBoxStyle.Critical, "Communication error")
                EventsTrailTableAdapter1.Insert(CommonData.OperatorName, "Communication port error", Now(), "")
            End If
        End Try
    End Sub

    Private Sub SDev_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SDev.DataReceived

        Try
            IdleTimer.Enabled = False
            ' Minutes to milliseconds, e.g. 5 gives 300000; toggling Enabled restarts the
            ' countdown.
            IdleTimer.Interval = CommonData.iLogOffTime * 60000
            IdleTimer.Enabled = True

            RawDataRead = SDev.ReadLine
            ' Bytes after the first line are dropped.
            SDev.DiscardInBuffer()
            RawDataReceived = True
        Catch
        End Try
    End Sub

End Class
