' Declares a Windows Forms window whose designer fields hold grid columns, four buttons, two
' timers, a serial port, print components, typed-dataset table adapters and per-reading state. The
' constructor builds the designer controls, and Dispose releases the designer component container.
' Option Compare Text makes this file's string comparisons with = and Like case-insensitive, so
' "abc" = "ABC" is True.
Option Compare Text

Imports System.IO.Ports
Imports CalteMex.DataSet2TableAdapters

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Measurements
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates and lays out the designer controls, so code that uses them must
    ''' run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose (disposing True); the base
        ' class Dispose runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these columns and rebind if a field is reassigned.
    ''' </summary>
    Friend WithEvents DGVSampleName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVBatchNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVJobRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVTestName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVAOR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVISS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVISSTC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVSR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVConc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVPurity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVPol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVTemp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVLen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVWavelength As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVInstruTag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVOperator As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeasureBtn As System.Windows.Forms.Button
    Friend WithEvents SelScaleBtn As System.Windows.Forms.Button
    Friend WithEvents ZeroBtn As System.Windows.Forms.Button
    Friend WithEvents StartBtn As System.Windows.Forms.Button
    ''' <summary>
    ''' As New initializers run before the constructor body, so these timers, the serial port and
    ''' the print objects exist even before InitializeComponent runs.
    ''' </summary>
    Friend WithEvents SerialPollTimer As New System.Windows.Forms.Timer
    Friend WithEvents IdleTimer As New System.Windows.Forms.Timer
    Friend WithEvents SDev As New System.IO.Ports.SerialPort
    Friend WithEvents PrintDialog1 As New System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDoc1 As New System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As New System.Windows.Forms.PrintPreviewDialog

    ''' <summary>
    ''' Each form instance gets its own adapters and its own in-memory product settings table.
    ''' </summary>
    Private EventsTrailTableAdapter1 As New EventsTrailTableAdapter
    Private ProductSettingsTableAdapter1 As New ProductSettingsTableAdapter
    Private TableProductSettings As New DataSet2.ProductSettingsDataTable
    Private MeasurementTA1 As New MeasurementsTableAdapter
    ''' <summary>
    ''' Dim at class level makes these fields Private, and they start at defaults: 0, Nothing,
    ''' False, and Date.MinValue for ReadingDT.
    ''' </summary>
    Dim SelectedInstrument As Integer
    Dim RawDataRead As String
    Dim RawDataReceived As Boolean
    Dim ReadingDT As Date
    Dim SampleName As String
    Dim BatchNo As String
    Dim JobRef As String
    Dim TestName As String
    Dim PageIndex As Integer

End Class
