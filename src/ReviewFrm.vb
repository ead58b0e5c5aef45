' Declares the grid columns, report button, idle timer, typed table adapters, data tables and
' print components of a form, and its construction and disposal. Field initializers create the
' adapters, tables and print objects before the constructor runs InitializeComponent. Option
' Compare Text makes string comparisons in this file ignore case.
Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReviewFrm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DGVDtTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVAccept As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVOperator As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVTag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SinglePageReport As System.Windows.Forms.Button
    Friend WithEvents IdleTimer As New System.Windows.Forms.Timer

    ''' <summary>
    ''' The adapters and tables exist from construction on, so any handler can query or fill them
    ''' without further setup.
    ''' </summary>
    Private EventsTrailTableAdapter1 As New CalteMex.DataSet2TableAdapters.EventsTrailTableAdapter
    Private ProductSettingsTableAdapter1 As New CalteMex.DataSet2TableAdapters.ProductSettingsTableAdapter
    Private MeasurementTableAdapter1 As New CalteMex.DataSet2TableAdapters.MeasurementsTableAdapter
    Private UserTableAdapter1 As New CalteMex.DataSet2TableAdapters.UserInfoTableAdapter
    ''' <summary>
    ''' Each new data table starts with no rows until something loads it.
    ''' </summary>
    Private TableProductSettings1 As New DataSet2.ProductSettingsDataTable
    Private TableUser1 As New DataSet2.UserInfoDataTable
    Private MeasurementsTable1 As New DataSet2.MeasurementsDataTable

    Friend WithEvents PrintDialog1 As New System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDoc1 As New System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As New System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As New System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDoc2 As New System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Both indexes start at zero.
    ''' </summary>
    Private ReviewIndex As Integer
    Private PageIndexReview As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so managed components are left
        ' alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed, whatever the check above decides.
        MyBase.Dispose(disposing)
    End Sub

End Class
