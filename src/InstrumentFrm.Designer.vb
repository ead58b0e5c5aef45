<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InstrumentFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InstrumentFrm))
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.InstrumentCM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ApplyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductSettingsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New CalteMex.DataSet2
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel
        Me.SrNoTBox = New System.Windows.Forms.TextBox
        Me.ModelnameCBox = New System.Windows.Forms.ComboBox
        Me.InstrumentSrNoLbl = New System.Windows.Forms.Label
        Me.ModelNameLab = New System.Windows.Forms.Label
        Me.InstrumentTagLbl = New System.Windows.Forms.Label
        Me.TagCBox = New System.Windows.Forms.ComboBox
        Me.InstrumentLocationLbl = New System.Windows.Forms.Label
        Me.LocationTBox = New System.Windows.Forms.TextBox
        Me.CalDueDateLbl = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.Logout = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.InstrumentDeleteBtn = New System.Windows.Forms.Button
        Me.InstrumentSaveBtn = New System.Windows.Forms.Button
        Me.AddInstruBtn = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel
        Me.SetStopBitsLbl = New System.Windows.Forms.Label
        Me.SetComPortLbl = New System.Windows.Forms.Label
        Me.SelectComPortCBox = New System.Windows.Forms.ComboBox
        Me.SetDatabitsCBox = New System.Windows.Forms.ComboBox
        Me.SetParityCBox = New System.Windows.Forms.ComboBox
        Me.SetDataBitsLbl = New System.Windows.Forms.Label
        Me.SetParityLbl = New System.Windows.Forms.Label
        Me.SetBaudrateLbl = New System.Windows.Forms.Label
        Me.SetBaudrateCBox = New System.Windows.Forms.ComboBox
        Me.SetStopbitsCBox = New System.Windows.Forms.ComboBox
        Me.SetupToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ProdIDlDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdSrNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdModelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdTagDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdLocationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdComPortDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdBaudrateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdParityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdDataBitsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdStopBitsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdCalDueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InstrumentCM.SuspendLayout()
        CType(Me.ProductSettingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.DataGridView3, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(1008, 582)
        Me.TableLayoutPanel12.TabIndex = 1
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView3.AutoGenerateColumns = False
        Me.DataGridView3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProdIDlDataGridViewTextBoxColumn, Me.ProdSrNoDataGridViewTextBoxColumn, Me.ProdModelDataGridViewTextBoxColumn, Me.ProdTagDataGridViewTextBoxColumn, Me.ProdLocationDataGridViewTextBoxColumn, Me.ProdComPortDataGridViewTextBoxColumn, Me.ProdBaudrateDataGridViewTextBoxColumn, Me.ProdParityDataGridViewTextBoxColumn, Me.ProdDataBitsDataGridViewTextBoxColumn, Me.ProdStopBitsDataGridViewTextBoxColumn, Me.ProdCalDueDataGridViewTextBoxColumn})
        Me.DataGridView3.ContextMenuStrip = Me.InstrumentCM
        Me.DataGridView3.DataSource = Me.ProductSettingsBindingSource
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.Location = New System.Drawing.Point(3, 294)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView3.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView3.RowTemplate.Height = 24
        Me.DataGridView3.Size = New System.Drawing.Size(1002, 285)
        Me.DataGridView3.TabIndex = 14
        '
        'InstrumentCM
        '
        Me.InstrumentCM.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentCM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMItem1, Me.TSMItem2, Me.TSMItem3, Me.TSMItem4, Me.TSMItem5, Me.TSMItem6, Me.TSMItem7, Me.TSMItem8, Me.TSMItem9, Me.TSMItem10, Me.ApplyToolStripMenuItem})
        Me.InstrumentCM.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.InstrumentCM.Name = "MeasurementCM"
        Me.InstrumentCM.ShowCheckMargin = True
        Me.InstrumentCM.ShowImageMargin = False
        Me.InstrumentCM.Size = New System.Drawing.Size(171, 290)
        '
        'TSMItem1
        '
        Me.TSMItem1.CheckOnClick = True
        Me.TSMItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem1.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem1.Name = "TSMItem1"
        Me.TSMItem1.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem1.Text = "Tag"
        '
        'TSMItem2
        '
        Me.TSMItem2.CheckOnClick = True
        Me.TSMItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem2.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem2.Name = "TSMItem2"
        Me.TSMItem2.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem2.Text = "Serial Number"
        '
        'TSMItem3
        '
        Me.TSMItem3.CheckOnClick = True
        Me.TSMItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem3.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem3.Name = "TSMItem3"
        Me.TSMItem3.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem3.Text = "Model"
        '
        'TSMItem4
        '
        Me.TSMItem4.CheckOnClick = True
        Me.TSMItem4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem4.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem4.Name = "TSMItem4"
        Me.TSMItem4.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem4.Text = "Location"
        '
        'TSMItem5
        '
        Me.TSMItem5.CheckOnClick = True
        Me.TSMItem5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem5.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem5.Name = "TSMItem5"
        Me.TSMItem5.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem5.Text = "Com Port"
        '
        'TSMItem6
        '
        Me.TSMItem6.CheckOnClick = True
        Me.TSMItem6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem6.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem6.Name = "TSMItem6"
        Me.TSMItem6.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem6.Text = "Baudrate"
        '
        'TSMItem7
        '
        Me.TSMItem7.CheckOnClick = True
        Me.TSMItem7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem7.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem7.Name = "TSMItem7"
        Me.TSMItem7.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem7.Text = "Parity"
        '
        'TSMItem8
        '
        Me.TSMItem8.CheckOnClick = True
        Me.TSMItem8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem8.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem8.Name = "TSMItem8"
        Me.TSMItem8.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem8.Text = "Data Bits"
        '
        'TSMItem9
        '
        Me.TSMItem9.CheckOnClick = True
        Me.TSMItem9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem9.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem9.Name = "TSMItem9"
        Me.TSMItem9.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem9.Text = "Stop Bits"
        '
        'TSMItem10
        '
        Me.TSMItem10.CheckOnClick = True
        Me.TSMItem10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem10.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem10.Name = "TSMItem10"
        Me.TSMItem10.Size = New System.Drawing.Size(170, 26)
        Me.TSMItem10.Text = "Cal Due"
        '
        'ApplyToolStripMenuItem
        '
        Me.ApplyToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.ApplyToolStripMenuItem.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyToolStripMenuItem.Name = "ApplyToolStripMenuItem"
        Me.ApplyToolStripMenuItem.Size = New System.Drawing.Size(170, 26)
        Me.ApplyToolStripMenuItem.Text = "Apply"
        '
        'ProductSettingsBindingSource
        '
        Me.ProductSettingsBindingSource.DataMember = "ProductSettings"
        Me.ProductSettingsBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel9, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 291.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1008, 291)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel16)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(439, 281)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Instrument Related Details"
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableLayoutPanel16.ColumnCount = 2
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.SrNoTBox, 1, 2)
        Me.TableLayoutPanel16.Controls.Add(Me.ModelnameCBox, 1, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.InstrumentSrNoLbl, 0, 2)
        Me.TableLayoutPanel16.Controls.Add(Me.ModelNameLab, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.InstrumentTagLbl, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.TagCBox, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.InstrumentLocationLbl, 0, 3)
        Me.TableLayoutPanel16.Controls.Add(Me.LocationTBox, 1, 3)
        Me.TableLayoutPanel16.Controls.Add(Me.CalDueDateLbl, 0, 4)
        Me.TableLayoutPanel16.Controls.Add(Me.DateTimePicker1, 1, 4)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel16.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.Padding = New System.Windows.Forms.Padding(3)
        Me.TableLayoutPanel16.RowCount = 5
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(433, 255)
        Me.TableLayoutPanel16.TabIndex = 0
        '
        'SrNoTBox
        '
        Me.SrNoTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SrNoTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SrNoTBox.Location = New System.Drawing.Point(219, 112)
        Me.SrNoTBox.MaxLength = 20
        Me.SrNoTBox.Name = "SrNoTBox"
        Me.SrNoTBox.Size = New System.Drawing.Size(208, 27)
        Me.SrNoTBox.TabIndex = 3
        Me.SetupToolTip.SetToolTip(Me.SrNoTBox, "Enter serial number as mentioned on the polarimeter")
        Me.SrNoTBox.WordWrap = False
        '
        'ModelnameCBox
        '
        Me.ModelnameCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ModelnameCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModelnameCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModelnameCBox.FormattingEnabled = True
        Me.ModelnameCBox.Items.AddRange(New Object() {"AP-100", "AP-300", "SAC-i", "SAC-i 589/882"})
        Me.ModelnameCBox.Location = New System.Drawing.Point(219, 62)
        Me.ModelnameCBox.Name = "ModelnameCBox"
        Me.ModelnameCBox.Size = New System.Drawing.Size(208, 28)
        Me.ModelnameCBox.TabIndex = 2
        Me.SetupToolTip.SetToolTip(Me.ModelnameCBox, "Select model of the polarimeter")
        '
        'InstrumentSrNoLbl
        '
        Me.InstrumentSrNoLbl.AutoSize = True
        Me.InstrumentSrNoLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstrumentSrNoLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentSrNoLbl.Location = New System.Drawing.Point(6, 101)
        Me.InstrumentSrNoLbl.Name = "InstrumentSrNoLbl"
        Me.InstrumentSrNoLbl.Size = New System.Drawing.Size(207, 49)
        Me.InstrumentSrNoLbl.TabIndex = 3
        Me.InstrumentSrNoLbl.Text = "Serial Number"
        Me.InstrumentSrNoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ModelNameLab
        '
        Me.ModelNameLab.AutoSize = True
        Me.ModelNameLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ModelNameLab.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModelNameLab.Location = New System.Drawing.Point(6, 52)
        Me.ModelNameLab.Name = "ModelNameLab"
        Me.ModelNameLab.Size = New System.Drawing.Size(207, 49)
        Me.ModelNameLab.TabIndex = 0
        Me.ModelNameLab.Text = "Model Name"
        Me.ModelNameLab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InstrumentTagLbl
        '
        Me.InstrumentTagLbl.AutoSize = True
        Me.InstrumentTagLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstrumentTagLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentTagLbl.Location = New System.Drawing.Point(6, 3)
        Me.InstrumentTagLbl.Name = "InstrumentTagLbl"
        Me.InstrumentTagLbl.Size = New System.Drawing.Size(207, 49)
        Me.InstrumentTagLbl.TabIndex = 1
        Me.InstrumentTagLbl.Text = "Instrument Tag / ID"
        Me.InstrumentTagLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TagCBox
        '
        Me.TagCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TagCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TagCBox.FormattingEnabled = True
        Me.TagCBox.Location = New System.Drawing.Point(219, 13)
        Me.TagCBox.MaxLength = 20
        Me.TagCBox.Name = "TagCBox"
        Me.TagCBox.Size = New System.Drawing.Size(208, 28)
        Me.TagCBox.TabIndex = 1
        Me.SetupToolTip.SetToolTip(Me.TagCBox, "Enter or select instrument tag for displaying details")
        '
        'InstrumentLocationLbl
        '
        Me.InstrumentLocationLbl.AutoSize = True
        Me.InstrumentLocationLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstrumentLocationLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentLocationLbl.Location = New System.Drawing.Point(6, 150)
        Me.InstrumentLocationLbl.Name = "InstrumentLocationLbl"
        Me.InstrumentLocationLbl.Size = New System.Drawing.Size(207, 49)
        Me.InstrumentLocationLbl.TabIndex = 2
        Me.InstrumentLocationLbl.Text = "Location"
        Me.InstrumentLocationLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LocationTBox
        '
        Me.LocationTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationTBox.Location = New System.Drawing.Point(219, 161)
        Me.LocationTBox.MaxLength = 50
        Me.LocationTBox.Name = "LocationTBox"
        Me.LocationTBox.Size = New System.Drawing.Size(208, 27)
        Me.LocationTBox.TabIndex = 4
        Me.SetupToolTip.SetToolTip(Me.LocationTBox, "Specify location where polarimeter is kept")
        '
        'CalDueDateLbl
        '
        Me.CalDueDateLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CalDueDateLbl.AutoSize = True
        Me.CalDueDateLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalDueDateLbl.Location = New System.Drawing.Point(6, 215)
        Me.CalDueDateLbl.Name = "CalDueDateLbl"
        Me.CalDueDateLbl.Size = New System.Drawing.Size(207, 20)
        Me.CalDueDateLbl.TabIndex = 10
        Me.CalDueDateLbl.Text = "Calibration Due Date"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePicker1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(219, 212)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(208, 27)
        Me.DateTimePicker1.TabIndex = 5
        Me.SetupToolTip.SetToolTip(Me.DateTimePicker1, "Calibration due date of the Polarimeter")
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.Logout, 0, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.PictureBox1, 0, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.InstrumentDeleteBtn, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.InstrumentSaveBtn, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.AddInstruBtn, 0, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(898, 15)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0, 15, 0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 8
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(110, 276)
        Me.TableLayoutPanel9.TabIndex = 5
        '
        'Logout
        '
        Me.Logout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Logout.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Logout.Location = New System.Drawing.Point(5, 204)
        Me.Logout.Margin = New System.Windows.Forms.Padding(0)
        Me.Logout.Name = "Logout"
        Me.Logout.Size = New System.Drawing.Size(100, 33)
        Me.Logout.TabIndex = 24
        Me.Logout.Text = "Logout"
        Me.SetupToolTip.SetToolTip(Me.Logout, "Logout")
        Me.Logout.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(ComponentResourceManager.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 238)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 38)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'InstrumentDeleteBtn
        '
        Me.InstrumentDeleteBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.InstrumentDeleteBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentDeleteBtn.Location = New System.Drawing.Point(5, 68)
        Me.InstrumentDeleteBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.InstrumentDeleteBtn.Name = "InstrumentDeleteBtn"
        Me.InstrumentDeleteBtn.Size = New System.Drawing.Size(100, 33)
        Me.InstrumentDeleteBtn.TabIndex = 8
        Me.InstrumentDeleteBtn.Text = "Delete"
        Me.SetupToolTip.SetToolTip(Me.InstrumentDeleteBtn, "Delete the selected existing instrument")
        Me.InstrumentDeleteBtn.UseVisualStyleBackColor = True
        '
        'InstrumentSaveBtn
        '
        Me.InstrumentSaveBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.InstrumentSaveBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstrumentSaveBtn.Location = New System.Drawing.Point(5, 34)
        Me.InstrumentSaveBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.InstrumentSaveBtn.Name = "InstrumentSaveBtn"
        Me.InstrumentSaveBtn.Size = New System.Drawing.Size(100, 33)
        Me.InstrumentSaveBtn.TabIndex = 7
        Me.InstrumentSaveBtn.Text = "Save"
        Me.SetupToolTip.SetToolTip(Me.InstrumentSaveBtn, "Click to update details of existing instrument")
        Me.InstrumentSaveBtn.UseVisualStyleBackColor = True
        '
        'AddInstruBtn
        '
        Me.AddInstruBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.AddInstruBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddInstruBtn.Location = New System.Drawing.Point(5, 0)
        Me.AddInstruBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.AddInstruBtn.Name = "AddInstruBtn"
        Me.AddInstruBtn.Size = New System.Drawing.Size(100, 33)
        Me.AddInstruBtn.TabIndex = 6
        Me.AddInstruBtn.Text = "Add"
        Me.SetupToolTip.SetToolTip(Me.AddInstruBtn, "Click to add new instrument details")
        Me.AddInstruBtn.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel17)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(454, 5)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(439, 281)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Instrument Communication Details "
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableLayoutPanel17.ColumnCount = 2
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.SetStopBitsLbl, 0, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.SetComPortLbl, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.SelectComPortCBox, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.SetDatabitsCBox, 1, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.SetParityCBox, 1, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.SetDataBitsLbl, 0, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.SetParityLbl, 0, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.SetBaudrateLbl, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.SetBaudrateCBox, 1, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.SetStopbitsCBox, 1, 4)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel17.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 5
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(433, 255)
        Me.TableLayoutPanel17.TabIndex = 0
        '
        'SetStopBitsLbl
        '
        Me.SetStopBitsLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetStopBitsLbl.AutoSize = True
        Me.SetStopBitsLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetStopBitsLbl.Location = New System.Drawing.Point(3, 219)
        Me.SetStopBitsLbl.Name = "SetStopBitsLbl"
        Me.SetStopBitsLbl.Size = New System.Drawing.Size(210, 20)
        Me.SetStopBitsLbl.TabIndex = 11
        Me.SetStopBitsLbl.Text = "Stop Bits"
        Me.SetStopBitsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetComPortLbl
        '
        Me.SetComPortLbl.AutoSize = True
        Me.SetComPortLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SetComPortLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetComPortLbl.Location = New System.Drawing.Point(3, 0)
        Me.SetComPortLbl.Name = "SetComPortLbl"
        Me.SetComPortLbl.Size = New System.Drawing.Size(210, 51)
        Me.SetComPortLbl.TabIndex = 1
        Me.SetComPortLbl.Text = "Com Port"
        Me.SetComPortLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectComPortCBox
        '
        Me.SelectComPortCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectComPortCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelectComPortCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectComPortCBox.FormattingEnabled = True
        Me.SelectComPortCBox.Location = New System.Drawing.Point(219, 11)
        Me.SelectComPortCBox.Name = "SelectComPortCBox"
        Me.SelectComPortCBox.Size = New System.Drawing.Size(211, 28)
        Me.SelectComPortCBox.TabIndex = 9
        Me.SetupToolTip.SetToolTip(Me.SelectComPortCBox, "Select serial port for communication")
        '
        'SetDatabitsCBox
        '
        Me.SetDatabitsCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetDatabitsCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetDatabitsCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetDatabitsCBox.FormattingEnabled = True
        Me.SetDatabitsCBox.Items.AddRange(New Object() {"7", "8"})
        Me.SetDatabitsCBox.Location = New System.Drawing.Point(219, 164)
        Me.SetDatabitsCBox.Name = "SetDatabitsCBox"
        Me.SetDatabitsCBox.Size = New System.Drawing.Size(211, 28)
        Me.SetDatabitsCBox.TabIndex = 12
        Me.SetupToolTip.SetToolTip(Me.SetDatabitsCBox, "Select data length as selected in Polarimeter")
        '
        'SetParityCBox
        '
        Me.SetParityCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetParityCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetParityCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetParityCBox.FormattingEnabled = True
        Me.SetParityCBox.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.SetParityCBox.Location = New System.Drawing.Point(219, 113)
        Me.SetParityCBox.Name = "SetParityCBox"
        Me.SetParityCBox.Size = New System.Drawing.Size(211, 28)
        Me.SetParityCBox.TabIndex = 11
        Me.SetupToolTip.SetToolTip(Me.SetParityCBox, "Select parity as selected in the Polarimeter")
        '
        'SetDataBitsLbl
        '
        Me.SetDataBitsLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetDataBitsLbl.AutoSize = True
        Me.SetDataBitsLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetDataBitsLbl.Location = New System.Drawing.Point(3, 168)
        Me.SetDataBitsLbl.Name = "SetDataBitsLbl"
        Me.SetDataBitsLbl.Size = New System.Drawing.Size(210, 20)
        Me.SetDataBitsLbl.TabIndex = 3
        Me.SetDataBitsLbl.Text = "Data Length"
        Me.SetDataBitsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetParityLbl
        '
        Me.SetParityLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetParityLbl.AutoSize = True
        Me.SetParityLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetParityLbl.Location = New System.Drawing.Point(3, 117)
        Me.SetParityLbl.Name = "SetParityLbl"
        Me.SetParityLbl.Size = New System.Drawing.Size(210, 20)
        Me.SetParityLbl.TabIndex = 2
        Me.SetParityLbl.Text = "Parity"
        Me.SetParityLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetBaudrateLbl
        '
        Me.SetBaudrateLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetBaudrateLbl.AutoSize = True
        Me.SetBaudrateLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetBaudrateLbl.Location = New System.Drawing.Point(3, 66)
        Me.SetBaudrateLbl.Name = "SetBaudrateLbl"
        Me.SetBaudrateLbl.Size = New System.Drawing.Size(210, 20)
        Me.SetBaudrateLbl.TabIndex = 9
        Me.SetBaudrateLbl.Text = "Baudrate"
        Me.SetBaudrateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetBaudrateCBox
        '
        Me.SetBaudrateCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetBaudrateCBox.DisplayMember = "Select baudrate as specified in Polarimeter"
        Me.SetBaudrateCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetBaudrateCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetBaudrateCBox.FormattingEnabled = True
        Me.SetBaudrateCBox.Items.AddRange(New Object() {"19200", "9600", "4800", "2400", "1200"})
        Me.SetBaudrateCBox.Location = New System.Drawing.Point(219, 62)
        Me.SetBaudrateCBox.Name = "SetBaudrateCBox"
        Me.SetBaudrateCBox.Size = New System.Drawing.Size(211, 28)
        Me.SetBaudrateCBox.TabIndex = 10
        Me.SetupToolTip.SetToolTip(Me.SetBaudrateCBox, "Select baudrate as specified in Polarimeter")
        '
        'SetStopbitsCBox
        '
        Me.SetStopbitsCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SetStopbitsCBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SetStopbitsCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetStopbitsCBox.FormattingEnabled = True
        Me.SetStopbitsCBox.Items.AddRange(New Object() {"1", "2"})
        Me.SetStopbitsCBox.Location = New System.Drawing.Point(219, 215)
        Me.SetStopbitsCBox.Name = "SetStopbitsCBox"
        Me.SetStopbitsCBox.Size = New System.Drawing.Size(211, 28)
        Me.SetStopbitsCBox.TabIndex = 13
        Me.SetupToolTip.SetToolTip(Me.SetStopbitsCBox, "Select stop bits as selected in the Polarimeter")
        '
        'ProdIDlDataGridViewTextBoxColumn
        '
        Me.ProdIDlDataGridViewTextBoxColumn.DataPropertyName = "ProdID"
        Me.ProdIDlDataGridViewTextBoxColumn.HeaderText = "Sr No"
        Me.ProdIDlDataGridViewTextBoxColumn.Name = "ProdIDlDataGridViewTextBoxColumn"
        Me.ProdIDlDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdIDlDataGridViewTextBoxColumn.Width = 74
        '
        'ProdSrNoDataGridViewTextBoxColumn
        '
        Me.ProdSrNoDataGridViewTextBoxColumn.DataPropertyName = "ProdSrNo"
        Me.ProdSrNoDataGridViewTextBoxColumn.HeaderText = "Instrument Serial No"
        Me.ProdSrNoDataGridViewTextBoxColumn.Name = "ProdSrNoDataGridViewTextBoxColumn"
        Me.ProdSrNoDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdSrNoDataGridViewTextBoxColumn.Width = 146
        '
        'ProdModelDataGridViewTextBoxColumn
        '
        Me.ProdModelDataGridViewTextBoxColumn.DataPropertyName = "ProdModel"
        Me.ProdModelDataGridViewTextBoxColumn.HeaderText = "Model Name"
        Me.ProdModelDataGridViewTextBoxColumn.Name = "ProdModelDataGridViewTextBoxColumn"
        Me.ProdModelDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdModelDataGridViewTextBoxColumn.Width = 117
        '
        'ProdTagDataGridViewTextBoxColumn
        '
        Me.ProdTagDataGridViewTextBoxColumn.DataPropertyName = "ProdTag"
        Me.ProdTagDataGridViewTextBoxColumn.HeaderText = "Tag"
        Me.ProdTagDataGridViewTextBoxColumn.Name = "ProdTagDataGridViewTextBoxColumn"
        Me.ProdTagDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdTagDataGridViewTextBoxColumn.Width = 61
        '
        'ProdLocationDataGridViewTextBoxColumn
        '
        Me.ProdLocationDataGridViewTextBoxColumn.DataPropertyName = "ProdLocation"
        Me.ProdLocationDataGridViewTextBoxColumn.HeaderText = "Location"
        Me.ProdLocationDataGridViewTextBoxColumn.Name = "ProdLocationDataGridViewTextBoxColumn"
        Me.ProdLocationDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdLocationDataGridViewTextBoxColumn.Width = 96
        '
        'ProdComPortDataGridViewTextBoxColumn
        '
        Me.ProdComPortDataGridViewTextBoxColumn.DataPropertyName = "ProdComPort"
        Me.ProdComPortDataGridViewTextBoxColumn.HeaderText = "ComPort"
        Me.ProdComPortDataGridViewTextBoxColumn.Name = "ProdComPortDataGridViewTextBoxColumn"
        Me.ProdComPortDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdComPortDataGridViewTextBoxColumn.Width = 98
        '
        'ProdBaudrateDataGridViewTextBoxColumn
        '
        Me.ProdBaudrateDataGridViewTextBoxColumn.DataPropertyName = "ProdBaudrate"
        Me.ProdBaudrateDataGridViewTextBoxColumn.HeaderText = "Baudrate"
        Me.ProdBaudrateDataGridViewTextBoxColumn.Name = "ProdBaudrateDataGridViewTextBoxColumn"
        Me.ProdBaudrateDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdBaudrateDataGridViewTextBoxColumn.Width = 99
        '
        'ProdParityDataGridViewTextBoxColumn
        '
        Me.ProdParityDataGridViewTextBoxColumn.DataPropertyName = "ProdParity"
        Me.ProdParityDataGridViewTextBoxColumn.HeaderText = "Parity"
        Me.ProdParityDataGridViewTextBoxColumn.Name = "ProdParityDataGridViewTextBoxColumn"
        Me.ProdParityDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdParityDataGridViewTextBoxColumn.Width = 77
        '
        'ProdDataBitsDataGridViewTextBoxColumn
        '
        Me.ProdDataBitsDataGridViewTextBoxColumn.DataPropertyName = "ProdDataBits"
        Me.ProdDataBitsDataGridViewTextBoxColumn.HeaderText = "DataBits"
        Me.ProdDataBitsDataGridViewTextBoxColumn.Name = "ProdDataBitsDataGridViewTextBoxColumn"
        Me.ProdDataBitsDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdDataBitsDataGridViewTextBoxColumn.Width = 94
        '
        'ProdStopBitsDataGridViewTextBoxColumn
        '
        Me.ProdStopBitsDataGridViewTextBoxColumn.DataPropertyName = "ProdStopBits"
        Me.ProdStopBitsDataGridViewTextBoxColumn.HeaderText = "StopBits"
        Me.ProdStopBitsDataGridViewTextBoxColumn.Name = "ProdStopBitsDataGridViewTextBoxColumn"
        Me.ProdStopBitsDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdStopBitsDataGridViewTextBoxColumn.Width = 93
        '
        'ProdCalDueDataGridViewTextBoxColumn
        '
        Me.ProdCalDueDataGridViewTextBoxColumn.DataPropertyName = "ProdCalDue"
        Me.ProdCalDueDataGridViewTextBoxColumn.HeaderText = "Callibration Due Date"
        Me.ProdCalDueDataGridViewTextBoxColumn.Name = "ProdCalDueDataGridViewTextBoxColumn"
        Me.ProdCalDueDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProdCalDueDataGridViewTextBoxColumn.Width = 143
        '
        'InstrumentFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1008, 582)
        Me.Controls.Add(Me.TableLayoutPanel12)
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "InstrumentFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Instrument Setup"
        Me.TableLayoutPanel12.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InstrumentCM.ResumeLayout(False)
        CType(Me.ProductSettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents AddInstruBtn As System.Windows.Forms.Button
    Friend WithEvents InstrumentDeleteBtn As System.Windows.Forms.Button
    Friend WithEvents InstrumentSaveBtn As System.Windows.Forms.Button
    Friend WithEvents InstrumentSrNoLbl As System.Windows.Forms.Label
    Friend WithEvents ModelNameLab As System.Windows.Forms.Label
    Friend WithEvents InstrumentTagLbl As System.Windows.Forms.Label
    Friend WithEvents InstrumentLocationLbl As System.Windows.Forms.Label
    Friend WithEvents CalDueDateLbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SetComPortLbl As System.Windows.Forms.Label
    Friend WithEvents SelectComPortCBox As System.Windows.Forms.ComboBox
    Friend WithEvents SetDatabitsCBox As System.Windows.Forms.ComboBox
    Friend WithEvents SetParityCBox As System.Windows.Forms.ComboBox
    Friend WithEvents SetDataBitsLbl As System.Windows.Forms.Label
    Friend WithEvents SetParityLbl As System.Windows.Forms.Label
    Friend WithEvents SetBaudrateLbl As System.Windows.Forms.Label
    Friend WithEvents SetBaudrateCBox As System.Windows.Forms.ComboBox
    Friend WithEvents SetStopbitsCBox As System.Windows.Forms.ComboBox
    Friend WithEvents SetStopBitsLbl As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SrNoTBox As System.Windows.Forms.TextBox
    Friend WithEvents ModelnameCBox As System.Windows.Forms.ComboBox
    Friend WithEvents TagCBox As System.Windows.Forms.ComboBox
    Friend WithEvents LocationTBox As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ProductSettingsTableAdapter As CalteMex.DataSet2TableAdapters.ProductSettingsTableAdapter
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SetupToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents InstrumentCM As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Logout As System.Windows.Forms.Button
    Friend WithEvents ProdIdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdBaudrateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataSet2 As CalteMex.DataSet2
    Friend WithEvents ProductSettingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProdIDlDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdSrNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdModelDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdTagDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdLocationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdComPortDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdParityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdDataBitsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdStopBitsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdCalDueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdleTimer As System.Windows.Forms.Timer
End Class
