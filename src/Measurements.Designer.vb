Partial Class Measurements
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Measurements))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.DataDGV = New System.Windows.Forms.DataGridView
        Me.DGVSerialNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVSampleName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVBatchNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVJobRef = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVTestName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVAOR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVISS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVISSTC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVSR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVConc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVPurity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVPol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVTemp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVLen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVWavelength = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVInstruTag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVOperator = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVLocation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MeasurementCM = New System.Windows.Forms.ContextMenuStrip(Me.components)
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
        Me.TSMItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ApplyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.ReadingsPanel = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.ReadingTime = New System.Windows.Forms.Label
        Me.ReadingDate = New System.Windows.Forms.Label
        Me.ReadingTimeLabel = New System.Windows.Forms.Label
        Me.ReadingDateLable = New System.Windows.Forms.Label
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.ReadPole = New System.Windows.Forms.Label
        Me.ReadLength = New System.Windows.Forms.Label
        Me.ReadTemp = New System.Windows.Forms.Label
        Me.ReadWavelength = New System.Windows.Forms.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.ReadingLbl = New System.Windows.Forms.Label
        Me.ReadScaleName = New System.Windows.Forms.Label
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.SelAOR = New System.Windows.Forms.RadioButton
        Me.SelISS = New System.Windows.Forms.RadioButton
        Me.SelISSTC = New System.Windows.Forms.RadioButton
        Me.SelSpecRot = New System.Windows.Forms.RadioButton
        Me.SelPurity = New System.Windows.Forms.RadioButton
        Me.SelConc = New System.Windows.Forms.RadioButton
        Me.TestsSet = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel
        Me.SelectInstrumentLabel = New System.Windows.Forms.Label
        Me.TestNameLabel = New System.Windows.Forms.Label
        Me.SelectInstrument = New System.Windows.Forms.ComboBox
        Me.TestNameEntry = New System.Windows.Forms.TextBox
        Me.SampleNameLbl = New System.Windows.Forms.Label
        Me.BatchNoLbl = New System.Windows.Forms.Label
        Me.JobRefLbl = New System.Windows.Forms.Label
        Me.SampleNameEntry = New System.Windows.Forms.TextBox
        Me.BatchNoEntry = New System.Windows.Forms.TextBox
        Me.JobRefEntry = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.SinglePrint = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Logout = New System.Windows.Forms.Button
        Me.MeasurementsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New CalteMex.DataSet2
        Me.MeasurementTooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MeasurementsTableAdapter = New CalteMex.DataSet2TableAdapters.MeasurementsTableAdapter
        Me.MeasureBtn = New System.Windows.Forms.Button
        Me.StartBtn = New System.Windows.Forms.Button
        Me.ZeroBtn = New System.Windows.Forms.Button
        Me.SelScaleBtn = New System.Windows.Forms.Button
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.DataDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MeasurementCM.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ReadingsPanel.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TestsSet.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MeasurementsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.DataDGV, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1008, 582)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'DataDGV
        '
        Me.DataDGV.AllowUserToAddRows = False
        Me.DataDGV.AllowUserToDeleteRows = False
        Me.DataDGV.AllowUserToOrderColumns = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DataDGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGVSerialNo, Me.DGVSampleName, Me.DGVBatchNo, Me.DGVJobRef, Me.DGVTestName, Me.DGVAOR, Me.DGVISS, Me.DGVISSTC, Me.DGVSR, Me.DGVConc, Me.DGVPurity, Me.DGVPol, Me.DGVTemp, Me.DGVLen, Me.DGVWavelength, Me.DGVInstruTag, Me.Column18, Me.DGVDateTime, Me.DGVOperator, Me.DGVLocation})
        Me.DataDGV.ContextMenuStrip = Me.MeasurementCM
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataDGV.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataDGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataDGV.Location = New System.Drawing.Point(3, 294)
        Me.DataDGV.Name = "DataDGV"
        Me.DataDGV.ReadOnly = True
        Me.DataDGV.RowTemplate.Height = 24
        Me.DataDGV.Size = New System.Drawing.Size(1002, 285)
        Me.DataDGV.TabIndex = 12
        Me.MeasurementTooltip.SetToolTip(Me.DataDGV, "List of measurement taken recently")
        '
        'DGVSerialNo
        '
        Me.DGVSerialNo.HeaderText = "SerialNo"
        Me.DGVSerialNo.Name = "DGVSerialNo"
        Me.DGVSerialNo.ReadOnly = True
        Me.DGVSerialNo.Visible = False
        '
        'DGVSampleName
        '
        Me.DGVSampleName.HeaderText = "Sample Name"
        Me.DGVSampleName.Name = "DGVSampleName"
        Me.DGVSampleName.ReadOnly = True
        '
        'DGVBatchNo
        '
        Me.DGVBatchNo.HeaderText = "Batch No"
        Me.DGVBatchNo.Name = "DGVBatchNo"
        Me.DGVBatchNo.ReadOnly = True
        '
        'DGVJobRef
        '
        Me.DGVJobRef.HeaderText = "Job Ref"
        Me.DGVJobRef.Name = "DGVJobRef"
        Me.DGVJobRef.ReadOnly = True
        '
        'DGVTestName
        '
        Me.DGVTestName.HeaderText = "Test Name"
        Me.DGVTestName.Name = "DGVTestName"
        Me.DGVTestName.ReadOnly = True
        '
        'DGVAOR
        '
        Me.DGVAOR.HeaderText = "Angle of Rotation"
        Me.DGVAOR.Name = "DGVAOR"
        Me.DGVAOR.ReadOnly = True
        '
        'DGVISS
        '
        Me.DGVISS.HeaderText = "ISS"
        Me.DGVISS.Name = "DGVISS"
        Me.DGVISS.ReadOnly = True
        '
        'DGVISSTC
        '
        Me.DGVISSTC.HeaderText = "ISS TC"
        Me.DGVISSTC.Name = "DGVISSTC"
        Me.DGVISSTC.ReadOnly = True
        '
        'DGVSR
        '
        Me.DGVSR.HeaderText = "Specific Rotation"
        Me.DGVSR.Name = "DGVSR"
        Me.DGVSR.ReadOnly = True
        '
        'DGVConc
        '
        Me.DGVConc.HeaderText = "Concentration"
        Me.DGVConc.Name = "DGVConc"
        Me.DGVConc.ReadOnly = True
        '
        'DGVPurity
        '
        Me.DGVPurity.HeaderText = "Purity"
        Me.DGVPurity.Name = "DGVPurity"
        Me.DGVPurity.ReadOnly = True
        '
        'DGVPol
        '
        Me.DGVPol.HeaderText = "Pol"
        Me.DGVPol.Name = "DGVPol"
        Me.DGVPol.ReadOnly = True
        '
        'DGVTemp
        '
        Me.DGVTemp.HeaderText = "Temperature"
        Me.DGVTemp.Name = "DGVTemp"
        Me.DGVTemp.ReadOnly = True
        '
        'DGVLen
        '
        Me.DGVLen.HeaderText = "Length"
        Me.DGVLen.Name = "DGVLen"
        Me.DGVLen.ReadOnly = True
        '
        'DGVWavelength
        '
        Me.DGVWavelength.HeaderText = "Wavelength"
        Me.DGVWavelength.Name = "DGVWavelength"
        Me.DGVWavelength.ReadOnly = True
        '
        'DGVInstruTag
        '
        Me.DGVInstruTag.HeaderText = "Instrument Tag"
        Me.DGVInstruTag.Name = "DGVInstruTag"
        Me.DGVInstruTag.ReadOnly = True
        '
        'Column18
        '
        Me.Column18.HeaderText = "Column18"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.Visible = False
        '
        'DGVDateTime
        '
        Me.DGVDateTime.HeaderText = "Date / Time"
        Me.DGVDateTime.Name = "DGVDateTime"
        Me.DGVDateTime.ReadOnly = True
        '
        'DGVOperator
        '
        Me.DGVOperator.HeaderText = "Operator"
        Me.DGVOperator.Name = "DGVOperator"
        Me.DGVOperator.ReadOnly = True
        '
        'DGVLocation
        '
        Me.DGVLocation.HeaderText = "Location"
        Me.DGVLocation.Name = "DGVLocation"
        Me.DGVLocation.ReadOnly = True
        '
        'MeasurementCM
        '
        Me.MeasurementCM.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeasurementCM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMItem1, Me.TSMItem2, Me.TSMItem3, Me.TSMItem4, Me.TSMItem5, Me.TSMItem6, Me.TSMItem7, Me.TSMItem8, Me.TSMItem9, Me.TSMItem10, Me.TSMItem11, Me.TSMItem12, Me.TSMItem13, Me.TSMItem14, Me.ApplyToolStripMenuItem})
        Me.MeasurementCM.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MeasurementCM.Name = "MeasurementCM"
        Me.MeasurementCM.ShowCheckMargin = True
        Me.MeasurementCM.ShowImageMargin = False
        Me.MeasurementCM.Size = New System.Drawing.Size(168, 394)
        '
        'TSMItem1
        '
        Me.TSMItem1.CheckOnClick = True
        Me.TSMItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem1.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem1.Name = "TSMItem1"
        Me.TSMItem1.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem1.Text = "Sample Name"
        '
        'TSMItem2
        '
        Me.TSMItem2.CheckOnClick = True
        Me.TSMItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem2.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem2.Name = "TSMItem2"
        Me.TSMItem2.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem2.Text = "Batch No"
        '
        'TSMItem3
        '
        Me.TSMItem3.CheckOnClick = True
        Me.TSMItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem3.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem3.Name = "TSMItem3"
        Me.TSMItem3.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem3.Text = "Job Ref"
        '
        'TSMItem4
        '
        Me.TSMItem4.CheckOnClick = True
        Me.TSMItem4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem4.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem4.Name = "TSMItem4"
        Me.TSMItem4.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem4.Text = "Test Name"
        '
        'TSMItem5
        '
        Me.TSMItem5.CheckOnClick = True
        Me.TSMItem5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem5.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem5.Name = "TSMItem5"
        Me.TSMItem5.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem5.Text = "ISS"
        '
        'TSMItem6
        '
        Me.TSMItem6.CheckOnClick = True
        Me.TSMItem6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem6.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem6.Name = "TSMItem6"
        Me.TSMItem6.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem6.Text = "ISS_TC"
        '
        'TSMItem7
        '
        Me.TSMItem7.CheckOnClick = True
        Me.TSMItem7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem7.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem7.Name = "TSMItem7"
        Me.TSMItem7.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem7.Text = "S_R"
        '
        'TSMItem8
        '
        Me.TSMItem8.CheckOnClick = True
        Me.TSMItem8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem8.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem8.Name = "TSMItem8"
        Me.TSMItem8.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem8.Text = "Conc"
        '
        'TSMItem9
        '
        Me.TSMItem9.CheckOnClick = True
        Me.TSMItem9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem9.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem9.Name = "TSMItem9"
        Me.TSMItem9.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem9.Text = "Purity"
        '
        'TSMItem10
        '
        Me.TSMItem10.CheckOnClick = True
        Me.TSMItem10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem10.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem10.Name = "TSMItem10"
        Me.TSMItem10.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem10.Text = "Pol"
        '
        'TSMItem11
        '
        Me.TSMItem11.CheckOnClick = True
        Me.TSMItem11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem11.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem11.Name = "TSMItem11"
        Me.TSMItem11.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem11.Text = "Temp"
        '
        'TSMItem12
        '
        Me.TSMItem12.CheckOnClick = True
        Me.TSMItem12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem12.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem12.Name = "TSMItem12"
        Me.TSMItem12.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem12.Text = "Length"
        '
        'TSMItem13
        '
        Me.TSMItem13.CheckOnClick = True
        Me.TSMItem13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem13.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem13.Name = "TSMItem13"
        Me.TSMItem13.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem13.Text = "Wavelength"
        '
        'TSMItem14
        '
        Me.TSMItem14.CheckOnClick = True
        Me.TSMItem14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem14.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem14.Name = "TSMItem14"
        Me.TSMItem14.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem14.Text = "Prod Tag"
        '
        'ApplyToolStripMenuItem
        '
        Me.ApplyToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.ApplyToolStripMenuItem.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyToolStripMenuItem.Name = "ApplyToolStripMenuItem"
        Me.ApplyToolStripMenuItem.Size = New System.Drawing.Size(167, 26)
        Me.ApplyToolStripMenuItem.Text = "Apply"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ReadingsPanel, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TestsSet, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel9, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1008, 291)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'ReadingsPanel
        '
        Me.ReadingsPanel.BackColor = System.Drawing.Color.Transparent
        Me.ReadingsPanel.Controls.Add(Me.TableLayoutPanel8)
        Me.ReadingsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadingsPanel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingsPanel.Location = New System.Drawing.Point(10, 5)
        Me.ReadingsPanel.Margin = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.ReadingsPanel.Name = "ReadingsPanel"
        Me.ReadingsPanel.Size = New System.Drawing.Size(518, 281)
        Me.ReadingsPanel.TabIndex = 0
        Me.ReadingsPanel.TabStop = False
        Me.ReadingsPanel.Text = "Measurement"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel5, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(512, 255)
        Me.TableLayoutPanel8.TabIndex = 21
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingTime, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingDate, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingTimeLabel, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ReadingDateLable, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(512, 63)
        Me.TableLayoutPanel3.TabIndex = 15
        '
        'ReadingTime
        '
        Me.ReadingTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingTime.AutoSize = True
        Me.ReadingTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ReadingTime.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReadingTime.Location = New System.Drawing.Point(259, 37)
        Me.ReadingTime.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadingTime.Name = "ReadingTime"
        Me.ReadingTime.Size = New System.Drawing.Size(250, 20)
        Me.ReadingTime.TabIndex = 16
        Me.ReadingTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MeasurementTooltip.SetToolTip(Me.ReadingTime, "Time of measurement")
        '
        'ReadingDate
        '
        Me.ReadingDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingDate.AutoSize = True
        Me.ReadingDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ReadingDate.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReadingDate.Location = New System.Drawing.Point(3, 37)
        Me.ReadingDate.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadingDate.Name = "ReadingDate"
        Me.ReadingDate.Size = New System.Drawing.Size(250, 20)
        Me.ReadingDate.TabIndex = 15
        Me.ReadingDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MeasurementTooltip.SetToolTip(Me.ReadingDate, "Date of measurement")
        '
        'ReadingTimeLabel
        '
        Me.ReadingTimeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingTimeLabel.AutoSize = True
        Me.ReadingTimeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ReadingTimeLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingTimeLabel.Location = New System.Drawing.Point(259, 5)
        Me.ReadingTimeLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadingTimeLabel.Name = "ReadingTimeLabel"
        Me.ReadingTimeLabel.Size = New System.Drawing.Size(250, 20)
        Me.ReadingTimeLabel.TabIndex = 13
        Me.ReadingTimeLabel.Text = "Time"
        Me.ReadingTimeLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ReadingDateLable
        '
        Me.ReadingDateLable.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReadingDateLable.AutoSize = True
        Me.ReadingDateLable.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ReadingDateLable.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingDateLable.Location = New System.Drawing.Point(3, 5)
        Me.ReadingDateLable.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadingDateLable.Name = "ReadingDateLable"
        Me.ReadingDateLable.Size = New System.Drawing.Size(250, 20)
        Me.ReadingDateLable.TabIndex = 11
        Me.ReadingDateLable.Text = "Date"
        Me.ReadingDateLable.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.ReadPole, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.ReadLength, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.ReadTemp, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ReadWavelength, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 190)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(512, 65)
        Me.TableLayoutPanel5.TabIndex = 20
        '
        'ReadPole
        '
        Me.ReadPole.AutoSize = True
        Me.ReadPole.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ReadPole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadPole.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ReadPole.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadPole.Location = New System.Drawing.Point(259, 35)
        Me.ReadPole.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadPole.Name = "ReadPole"
        Me.ReadPole.Size = New System.Drawing.Size(250, 27)
        Me.ReadPole.TabIndex = 3
        Me.MeasurementTooltip.SetToolTip(Me.ReadPole, "Pol value of the measurement")
        '
        'ReadLength
        '
        Me.ReadLength.AutoSize = True
        Me.ReadLength.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ReadLength.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadLength.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ReadLength.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadLength.Location = New System.Drawing.Point(3, 35)
        Me.ReadLength.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadLength.Name = "ReadLength"
        Me.ReadLength.Size = New System.Drawing.Size(250, 27)
        Me.ReadLength.TabIndex = 2
        Me.MeasurementTooltip.SetToolTip(Me.ReadLength, "Tube length of the sample")
        '
        'ReadTemp
        '
        Me.ReadTemp.AutoSize = True
        Me.ReadTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ReadTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadTemp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ReadTemp.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadTemp.Location = New System.Drawing.Point(259, 3)
        Me.ReadTemp.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadTemp.Name = "ReadTemp"
        Me.ReadTemp.Size = New System.Drawing.Size(250, 26)
        Me.ReadTemp.TabIndex = 1
        Me.MeasurementTooltip.SetToolTip(Me.ReadTemp, "Temperature during the measurement")
        '
        'ReadWavelength
        '
        Me.ReadWavelength.AutoSize = True
        Me.ReadWavelength.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ReadWavelength.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadWavelength.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ReadWavelength.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadWavelength.Location = New System.Drawing.Point(3, 3)
        Me.ReadWavelength.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadWavelength.Name = "ReadWavelength"
        Me.ReadWavelength.Size = New System.Drawing.Size(250, 26)
        Me.ReadWavelength.TabIndex = 0
        Me.MeasurementTooltip.SetToolTip(Me.ReadWavelength, "Wavelength of the measurement")
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.66666!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel7, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 63)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(512, 127)
        Me.TableLayoutPanel4.TabIndex = 19
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.ReadingLbl, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.ReadScaleName, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(341, 127)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'ReadingLbl
        '
        Me.ReadingLbl.AutoSize = True
        Me.ReadingLbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ReadingLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadingLbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ReadingLbl.Font = New System.Drawing.Font("Book Antiqua", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadingLbl.Location = New System.Drawing.Point(3, 34)
        Me.ReadingLbl.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadingLbl.Name = "ReadingLbl"
        Me.ReadingLbl.Size = New System.Drawing.Size(335, 90)
        Me.ReadingLbl.TabIndex = 2
        Me.ReadingLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MeasurementTooltip.SetToolTip(Me.ReadingLbl, "Reading")
        '
        'ReadScaleName
        '
        Me.ReadScaleName.AutoSize = True
        Me.ReadScaleName.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ReadScaleName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReadScaleName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ReadScaleName.Location = New System.Drawing.Point(3, 3)
        Me.ReadScaleName.Margin = New System.Windows.Forms.Padding(3)
        Me.ReadScaleName.Name = "ReadScaleName"
        Me.ReadScaleName.Size = New System.Drawing.Size(335, 25)
        Me.ReadScaleName.TabIndex = 1
        Me.MeasurementTooltip.SetToolTip(Me.ReadScaleName, "Title of the parameter selected")
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.SelAOR, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.SelISS, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.SelISSTC, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.SelSpecRot, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.SelPurity, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.SelConc, 0, 2)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(344, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(165, 121)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'SelAOR
        '
        Me.SelAOR.Appearance = System.Windows.Forms.Appearance.Button
        Me.SelAOR.AutoSize = True
        Me.SelAOR.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SelAOR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelAOR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelAOR.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SelAOR.FlatAppearance.BorderSize = 2
        Me.SelAOR.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.SelAOR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SelAOR.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.SelAOR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelAOR.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SelAOR.Location = New System.Drawing.Point(5, 5)
        Me.SelAOR.Margin = New System.Windows.Forms.Padding(5)
        Me.SelAOR.Name = "SelAOR"
        Me.SelAOR.Size = New System.Drawing.Size(72, 30)
        Me.SelAOR.TabIndex = 11
        Me.SelAOR.TabStop = True
        Me.SelAOR.Text = "a"
        Me.SelAOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MeasurementTooltip.SetToolTip(Me.SelAOR, "Value of Angle of rotation")
        Me.SelAOR.UseVisualStyleBackColor = False
        '
        'SelISS
        '
        Me.SelISS.Appearance = System.Windows.Forms.Appearance.Button
        Me.SelISS.AutoSize = True
        Me.SelISS.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SelISS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelISS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelISS.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SelISS.FlatAppearance.BorderSize = 2
        Me.SelISS.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.SelISS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SelISS.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.SelISS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelISS.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelISS.Location = New System.Drawing.Point(87, 5)
        Me.SelISS.Margin = New System.Windows.Forms.Padding(5)
        Me.SelISS.Name = "SelISS"
        Me.SelISS.Size = New System.Drawing.Size(73, 30)
        Me.SelISS.TabIndex = 10
        Me.SelISS.TabStop = True
        Me.SelISS.Text = "ISS"
        Me.SelISS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MeasurementTooltip.SetToolTip(Me.SelISS, "Reading in International Sugar Scale")
        Me.SelISS.UseVisualStyleBackColor = False
        '
        'SelISSTC
        '
        Me.SelISSTC.Appearance = System.Windows.Forms.Appearance.Button
        Me.SelISSTC.AutoSize = True
        Me.SelISSTC.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SelISSTC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelISSTC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelISSTC.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SelISSTC.FlatAppearance.BorderSize = 2
        Me.SelISSTC.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.SelISSTC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SelISSTC.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.SelISSTC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelISSTC.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelISSTC.Location = New System.Drawing.Point(5, 45)
        Me.SelISSTC.Margin = New System.Windows.Forms.Padding(5)
        Me.SelISSTC.Name = "SelISSTC"
        Me.SelISSTC.Size = New System.Drawing.Size(72, 30)
        Me.SelISSTC.TabIndex = 9
        Me.SelISSTC.TabStop = True
        Me.SelISSTC.Text = "ISS TC"
        Me.SelISSTC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MeasurementTooltip.SetToolTip(Me.SelISSTC, "Temperature compensated reading on International Sugar Scale")
        Me.SelISSTC.UseVisualStyleBackColor = False
        '
        'SelSpecRot
        '
        Me.SelSpecRot.Appearance = System.Windows.Forms.Appearance.Button
        Me.SelSpecRot.AutoSize = True
        Me.SelSpecRot.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SelSpecRot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelSpecRot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelSpecRot.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SelSpecRot.FlatAppearance.BorderSize = 2
        Me.SelSpecRot.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.SelSpecRot.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SelSpecRot.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.SelSpecRot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelSpecRot.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelSpecRot.Location = New System.Drawing.Point(87, 45)
        Me.SelSpecRot.Margin = New System.Windows.Forms.Padding(5)
        Me.SelSpecRot.Name = "SelSpecRot"
        Me.SelSpecRot.Size = New System.Drawing.Size(73, 30)
        Me.SelSpecRot.TabIndex = 8
        Me.SelSpecRot.TabStop = True
        Me.SelSpecRot.Text = "S R"
        Me.SelSpecRot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MeasurementTooltip.SetToolTip(Me.SelSpecRot, "Value of Specific rotation")
        Me.SelSpecRot.UseVisualStyleBackColor = False
        '
        'SelPurity
        '
        Me.SelPurity.Appearance = System.Windows.Forms.Appearance.Button
        Me.SelPurity.AutoSize = True
        Me.SelPurity.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SelPurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelPurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelPurity.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SelPurity.FlatAppearance.BorderSize = 2
        Me.SelPurity.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.SelPurity.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SelPurity.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.SelPurity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelPurity.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelPurity.Location = New System.Drawing.Point(87, 85)
        Me.SelPurity.Margin = New System.Windows.Forms.Padding(5)
        Me.SelPurity.Name = "SelPurity"
        Me.SelPurity.Size = New System.Drawing.Size(73, 31)
        Me.SelPurity.TabIndex = 7
        Me.SelPurity.TabStop = True
        Me.SelPurity.Text = "Purity"
        Me.SelPurity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MeasurementTooltip.SetToolTip(Me.SelPurity, "Purity value")
        Me.SelPurity.UseVisualStyleBackColor = False
        '
        'SelConc
        '
        Me.SelConc.Appearance = System.Windows.Forms.Appearance.Button
        Me.SelConc.AutoSize = True
        Me.SelConc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SelConc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelConc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelConc.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SelConc.FlatAppearance.BorderSize = 2
        Me.SelConc.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.SelConc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SelConc.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.SelConc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelConc.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelConc.Location = New System.Drawing.Point(5, 85)
        Me.SelConc.Margin = New System.Windows.Forms.Padding(5)
        Me.SelConc.Name = "SelConc"
        Me.SelConc.Size = New System.Drawing.Size(72, 31)
        Me.SelConc.TabIndex = 6
        Me.SelConc.TabStop = True
        Me.SelConc.Text = "Conc"
        Me.SelConc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MeasurementTooltip.SetToolTip(Me.SelConc, "Concentration of the sample")
        Me.SelConc.UseVisualStyleBackColor = False
        '
        'TestsSet
        '
        Me.TestsSet.BackColor = System.Drawing.Color.Transparent
        Me.TestsSet.Controls.Add(Me.TableLayoutPanel11)
        Me.TestsSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestsSet.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestsSet.Location = New System.Drawing.Point(548, 5)
        Me.TestsSet.Margin = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.TestsSet.Name = "TestsSet"
        Me.TestsSet.Size = New System.Drawing.Size(339, 281)
        Me.TestsSet.TabIndex = 0
        Me.TestsSet.TabStop = False
        Me.TestsSet.Text = "Test Setup"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.SelectInstrumentLabel, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.TestNameLabel, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.SelectInstrument, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.TestNameEntry, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.SampleNameLbl, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.BatchNoLbl, 0, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.JobRefLbl, 0, 4)
        Me.TableLayoutPanel11.Controls.Add(Me.SampleNameEntry, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.BatchNoEntry, 1, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.JobRefEntry, 1, 4)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 5
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(333, 255)
        Me.TableLayoutPanel11.TabIndex = 7
        '
        'SelectInstrumentLabel
        '
        Me.SelectInstrumentLabel.AutoSize = True
        Me.SelectInstrumentLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectInstrumentLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectInstrumentLabel.Location = New System.Drawing.Point(3, 51)
        Me.SelectInstrumentLabel.Name = "SelectInstrumentLabel"
        Me.SelectInstrumentLabel.Size = New System.Drawing.Size(127, 51)
        Me.SelectInstrumentLabel.TabIndex = 11
        Me.SelectInstrumentLabel.Text = "Instrument Tag / ID"
        Me.SelectInstrumentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TestNameLabel
        '
        Me.TestNameLabel.AutoSize = True
        Me.TestNameLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestNameLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestNameLabel.Location = New System.Drawing.Point(3, 0)
        Me.TestNameLabel.Name = "TestNameLabel"
        Me.TestNameLabel.Size = New System.Drawing.Size(127, 51)
        Me.TestNameLabel.TabIndex = 2
        Me.TestNameLabel.Text = "Test Name"
        Me.TestNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectInstrument
        '
        Me.SelectInstrument.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectInstrument.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectInstrument.FormattingEnabled = True
        Me.SelectInstrument.Location = New System.Drawing.Point(136, 62)
        Me.SelectInstrument.Margin = New System.Windows.Forms.Padding(3, 3, 15, 3)
        Me.SelectInstrument.Name = "SelectInstrument"
        Me.SelectInstrument.Size = New System.Drawing.Size(182, 28)
        Me.SelectInstrument.TabIndex = 2
        Me.MeasurementTooltip.SetToolTip(Me.SelectInstrument, "Select instrument for measurement")
        '
        'TestNameEntry
        '
        Me.TestNameEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TestNameEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestNameEntry.Location = New System.Drawing.Point(136, 12)
        Me.TestNameEntry.Margin = New System.Windows.Forms.Padding(3, 3, 15, 3)
        Me.TestNameEntry.MaxLength = 50
        Me.TestNameEntry.Name = "TestNameEntry"
        Me.TestNameEntry.Size = New System.Drawing.Size(182, 27)
        Me.TestNameEntry.TabIndex = 1
        Me.MeasurementTooltip.SetToolTip(Me.TestNameEntry, "Enter test name")
        '
        'SampleNameLbl
        '
        Me.SampleNameLbl.AutoSize = True
        Me.SampleNameLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SampleNameLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleNameLbl.Location = New System.Drawing.Point(3, 102)
        Me.SampleNameLbl.Name = "SampleNameLbl"
        Me.SampleNameLbl.Size = New System.Drawing.Size(127, 51)
        Me.SampleNameLbl.TabIndex = 12
        Me.SampleNameLbl.Text = "Sample Name"
        Me.SampleNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BatchNoLbl
        '
        Me.BatchNoLbl.AutoSize = True
        Me.BatchNoLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BatchNoLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchNoLbl.Location = New System.Drawing.Point(3, 153)
        Me.BatchNoLbl.Name = "BatchNoLbl"
        Me.BatchNoLbl.Size = New System.Drawing.Size(127, 51)
        Me.BatchNoLbl.TabIndex = 13
        Me.BatchNoLbl.Text = "Batch No"
        Me.BatchNoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'JobRefLbl
        '
        Me.JobRefLbl.AutoSize = True
        Me.JobRefLbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JobRefLbl.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobRefLbl.Location = New System.Drawing.Point(3, 204)
        Me.JobRefLbl.Name = "JobRefLbl"
        Me.JobRefLbl.Size = New System.Drawing.Size(127, 51)
        Me.JobRefLbl.TabIndex = 14
        Me.JobRefLbl.Text = "Job Ref"
        Me.JobRefLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SampleNameEntry
        '
        Me.SampleNameEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SampleNameEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleNameEntry.Location = New System.Drawing.Point(136, 114)
        Me.SampleNameEntry.Margin = New System.Windows.Forms.Padding(3, 3, 15, 3)
        Me.SampleNameEntry.MaxLength = 50
        Me.SampleNameEntry.Name = "SampleNameEntry"
        Me.SampleNameEntry.Size = New System.Drawing.Size(182, 27)
        Me.SampleNameEntry.TabIndex = 3
        Me.MeasurementTooltip.SetToolTip(Me.SampleNameEntry, "Enter sample name")
        '
        'BatchNoEntry
        '
        Me.BatchNoEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BatchNoEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchNoEntry.Location = New System.Drawing.Point(136, 165)
        Me.BatchNoEntry.Margin = New System.Windows.Forms.Padding(3, 3, 15, 3)
        Me.BatchNoEntry.MaxLength = 50
        Me.BatchNoEntry.Name = "BatchNoEntry"
        Me.BatchNoEntry.Size = New System.Drawing.Size(182, 27)
        Me.BatchNoEntry.TabIndex = 4
        Me.MeasurementTooltip.SetToolTip(Me.BatchNoEntry, "Enter batch number")
        '
        'JobRefEntry
        '
        Me.JobRefEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JobRefEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobRefEntry.Location = New System.Drawing.Point(136, 216)
        Me.JobRefEntry.Margin = New System.Windows.Forms.Padding(3, 3, 15, 3)
        Me.JobRefEntry.MaxLength = 50
        Me.JobRefEntry.Name = "JobRefEntry"
        Me.JobRefEntry.Size = New System.Drawing.Size(182, 27)
        Me.JobRefEntry.TabIndex = 5
        Me.MeasurementTooltip.SetToolTip(Me.JobRefEntry, "Enter job reference")
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.SelScaleBtn, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.ZeroBtn, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.StartBtn, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.MeasureBtn, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.SinglePrint, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.PictureBox1, 0, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.Logout, 0, 6)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(897, 15)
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
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(111, 276)
        Me.TableLayoutPanel9.TabIndex = 1
        '
        'SinglePrint
        '
        Me.SinglePrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SinglePrint.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinglePrint.Location = New System.Drawing.Point(5, 0)
        Me.SinglePrint.Margin = New System.Windows.Forms.Padding(0)
        Me.SinglePrint.Name = "SinglePrint"
        Me.SinglePrint.Size = New System.Drawing.Size(100, 33)
        Me.SinglePrint.TabIndex = 6
        Me.SinglePrint.Text = "Report"
        Me.MeasurementTooltip.SetToolTip(Me.SinglePrint, "Generate single page report of selected readings")
        Me.SinglePrint.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 238)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(111, 38)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'Logout
        '
        Me.Logout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Logout.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Logout.Location = New System.Drawing.Point(5, 204)
        Me.Logout.Margin = New System.Windows.Forms.Padding(0)
        Me.Logout.Name = "Logout"
        Me.Logout.Size = New System.Drawing.Size(100, 33)
        Me.Logout.TabIndex = 20
        Me.Logout.Text = "Logout"
        Me.MeasurementTooltip.SetToolTip(Me.Logout, "Logout")
        Me.Logout.UseVisualStyleBackColor = True
        '
        'MeasurementsBindingSource
        '
        Me.MeasurementsBindingSource.DataMember = "Measurements"
        Me.MeasurementsBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MeasurementsTableAdapter
        '
        Me.MeasurementsTableAdapter.ClearBeforeFill = True
        '
        'MeasureBtn
        '
        Me.MeasureBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.MeasureBtn.BackColor = System.Drawing.Color.OrangeRed
        Me.MeasureBtn.Enabled = False
        Me.MeasureBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeasureBtn.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.MeasureBtn.Location = New System.Drawing.Point(5, 136)
        Me.MeasureBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureBtn.Name = "MeasureBtn"
        Me.MeasureBtn.Size = New System.Drawing.Size(100, 33)
        Me.MeasureBtn.TabIndex = 21
        Me.MeasureBtn.Text = "Measure"
        Me.MeasurementTooltip.SetToolTip(Me.MeasureBtn, "Generate single page report of selected readings")
        Me.MeasureBtn.UseVisualStyleBackColor = False
        Me.MeasureBtn.Visible = False
        '
        'StartBtn
        '
        Me.StartBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.StartBtn.BackColor = System.Drawing.Color.OrangeRed
        Me.StartBtn.Enabled = False
        Me.StartBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartBtn.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.StartBtn.Location = New System.Drawing.Point(5, 34)
        Me.StartBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.StartBtn.Name = "StartBtn"
        Me.StartBtn.Size = New System.Drawing.Size(100, 33)
        Me.StartBtn.TabIndex = 22
        Me.StartBtn.Text = "Initialize"
        Me.MeasurementTooltip.SetToolTip(Me.StartBtn, "Generate single page report of selected readings")
        Me.StartBtn.UseVisualStyleBackColor = False
        Me.StartBtn.Visible = False
        '
        'ZeroBtn
        '
        Me.ZeroBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ZeroBtn.BackColor = System.Drawing.Color.OrangeRed
        Me.ZeroBtn.Enabled = False
        Me.ZeroBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZeroBtn.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ZeroBtn.Location = New System.Drawing.Point(5, 102)
        Me.ZeroBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.ZeroBtn.Name = "ZeroBtn"
        Me.ZeroBtn.Size = New System.Drawing.Size(100, 33)
        Me.ZeroBtn.TabIndex = 23
        Me.ZeroBtn.Text = "Zero"
        Me.MeasurementTooltip.SetToolTip(Me.ZeroBtn, "Generate single page report of selected readings")
        Me.ZeroBtn.UseVisualStyleBackColor = False
        Me.ZeroBtn.Visible = False
        '
        'SelScaleBtn
        '
        Me.SelScaleBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SelScaleBtn.BackColor = System.Drawing.Color.OrangeRed
        Me.SelScaleBtn.Enabled = False
        Me.SelScaleBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelScaleBtn.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.SelScaleBtn.Location = New System.Drawing.Point(5, 68)
        Me.SelScaleBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.SelScaleBtn.Name = "SelScaleBtn"
        Me.SelScaleBtn.Size = New System.Drawing.Size(100, 33)
        Me.SelScaleBtn.TabIndex = 24
        Me.SelScaleBtn.Text = "Sel Scale"
        Me.MeasurementTooltip.SetToolTip(Me.SelScaleBtn, "Generate single page report of selected readings")
        Me.SelScaleBtn.UseVisualStyleBackColor = False
        Me.SelScaleBtn.Visible = False
        '
        'Measurements
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1008, 582)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Measurements"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Measurements"
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.DataDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MeasurementCM.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ReadingsPanel.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TestsSet.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MeasurementsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
