Partial Class ReviewFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it with the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReviewFrm))
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel
        Me.ReviewDGV = New System.Windows.Forms.DataGridView
        Me.DGVSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVSampleName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVBatchNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVJobRef = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVTestName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVRotation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVISS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVISSTC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVS_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVConc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVPurity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVPol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVTemp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVLength = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVWavelength = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVDtTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVAccept = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVOperator = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVTag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVLocation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReviewCM = New System.Windows.Forms.ContextMenuStrip(Me.components)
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
        Me.TSMItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ApplyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.Logout = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ReviewerPrint = New System.Windows.Forms.Button
        Me.AcceptBtn = New System.Windows.Forms.Button
        Me.RejectBtn = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel
        Me.SearchOperator = New System.Windows.Forms.ComboBox
        Me.EndDateTimePick = New System.Windows.Forms.DateTimePicker
        Me.SearchLocation = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SearchTag = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.StartDateTimePick = New System.Windows.Forms.DateTimePicker
        Me.SearchSampleCBox = New System.Windows.Forms.ComboBox
        Me.SearchBatchCBox = New System.Windows.Forms.ComboBox
        Me.MeasurementsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New CalteMex.DataSet2
        Me.ReviewToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MeasurementsTableAdapter2 = New CalteMex.DataSet2TableAdapters.MeasurementsTableAdapter
        Me.SinglePageReport = New System.Windows.Forms.Button
        Me.TableLayoutPanel23.SuspendLayout()
        CType(Me.ReviewDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReviewCM.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        CType(Me.MeasurementsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel23.ColumnCount = 1
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.ReviewDGV, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 2
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(1008, 582)
        Me.TableLayoutPanel23.TabIndex = 4
        '
        'ReviewDGV
        '
        Me.ReviewDGV.AllowUserToAddRows = False
        Me.ReviewDGV.AllowUserToDeleteRows = False
        Me.ReviewDGV.AllowUserToOrderColumns = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.ReviewDGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReviewDGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.ReviewDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ReviewDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGVSrNo, Me.DGVSampleName, Me.DGVBatchNo, Me.DGVJobRef, Me.DGVTestName, Me.DGVRotation, Me.DGVISS, Me.DGVISSTC, Me.DGVS_R, Me.DGVConc, Me.DGVPurity, Me.DGVPol, Me.DGVTemp, Me.DGVLength, Me.DGVWavelength, Me.DGVDtTime, Me.DGVAccept, Me.DGVOperator, Me.DGVTag, Me.DGVLocation})
        Me.ReviewDGV.ContextMenuStrip = Me.ReviewCM
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ReviewDGV.DefaultCellStyle = DataGridViewCellStyle15
        Me.ReviewDGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReviewDGV.Location = New System.Drawing.Point(3, 294)
        Me.ReviewDGV.Name = "ReviewDGV"
        Me.ReviewDGV.ReadOnly = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReviewDGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.ReviewDGV.RowTemplate.Height = 24
        Me.ReviewDGV.Size = New System.Drawing.Size(1002, 285)
        Me.ReviewDGV.TabIndex = 12
        '
        'DGVSrNo
        '
        Me.DGVSrNo.DataPropertyName = "DGVRecId"
        Me.DGVSrNo.Frozen = True
        Me.DGVSrNo.HeaderText = "Sr No"
        Me.DGVSrNo.Name = "DGVSrNo"
        Me.DGVSrNo.ReadOnly = True
        Me.DGVSrNo.ToolTipText = "Serial number of record"
        '
        'DGVSampleName
        '
        Me.DGVSampleName.DataPropertyName = "SampleName"
        Me.DGVSampleName.HeaderText = "Sample"
        Me.DGVSampleName.Name = "DGVSampleName"
        Me.DGVSampleName.ReadOnly = True
        Me.DGVSampleName.ToolTipText = "Name of the sample recorded"
        '
        'DGVBatchNo
        '
        Me.DGVBatchNo.DataPropertyName = "BatchNo"
        Me.DGVBatchNo.HeaderText = "Batch No"
        Me.DGVBatchNo.Name = "DGVBatchNo"
        Me.DGVBatchNo.ReadOnly = True
        Me.DGVBatchNo.ToolTipText = "Batch number of sample recorded"
        '
        'DGVJobRef
        '
        Me.DGVJobRef.DataPropertyName = "JobRef"
        Me.DGVJobRef.HeaderText = "Job Ref"
        Me.DGVJobRef.Name = "DGVJobRef"
        Me.DGVJobRef.ReadOnly = True
        Me.DGVJobRef.ToolTipText = "Job reference of sample recorded"
        '
        'DGVTestName
        '
        Me.DGVTestName.DataPropertyName = "TestName"
        Me.DGVTestName.HeaderText = "Test Name"
        Me.DGVTestName.Name = "DGVTestName"
        Me.DGVTestName.ReadOnly = True
        Me.DGVTestName.ToolTipText = "Test name of the record"
        Me.DGVTestName.Visible = False
        '
        'DGVRotation
        '
        Me.DGVRotation.DataPropertyName = "Rotation"
        Me.DGVRotation.HeaderText = "Angle of Rotation"
        Me.DGVRotation.Name = "DGVRotation"
        Me.DGVRotation.ReadOnly = True
        Me.DGVRotation.ToolTipText = "Angle of rotation of the recorded measurement"
        '
        'DGVISS
        '
        Me.DGVISS.DataPropertyName = "ISS"
        Me.DGVISS.HeaderText = "ISS"
        Me.DGVISS.Name = "DGVISS"
        Me.DGVISS.ReadOnly = True
        Me.DGVISS.ToolTipText = "Value on International Sugar Scale"
        Me.DGVISS.Visible = False
        '
        'DGVISSTC
        '
        Me.DGVISSTC.DataPropertyName = "ISS(TC)"
        Me.DGVISSTC.HeaderText = "ISS(TC)"
        Me.DGVISSTC.Name = "DGVISSTC"
        Me.DGVISSTC.ReadOnly = True
        Me.DGVISSTC.ToolTipText = "Temperature compensated value on International Sugar Scale"
        Me.DGVISSTC.Visible = False
        '
        'DGVS_R
        '
        Me.DGVS_R.DataPropertyName = "S_R"
        Me.DGVS_R.HeaderText = "S R"
        Me.DGVS_R.Name = "DGVS_R"
        Me.DGVS_R.ReadOnly = True
        Me.DGVS_R.ToolTipText = "Value indicating specific angle of rotation"
        Me.DGVS_R.Visible = False
        '
        'DGVConc
        '
        Me.DGVConc.HeaderText = "Conc."
        Me.DGVConc.Name = "DGVConc"
        Me.DGVConc.ReadOnly = True
        Me.DGVConc.ToolTipText = "Concentration of the sample"
        Me.DGVConc.Visible = False
        '
        'DGVPurity
        '
        Me.DGVPurity.HeaderText = "Purity"
        Me.DGVPurity.Name = "DGVPurity"
        Me.DGVPurity.ReadOnly = True
        Me.DGVPurity.ToolTipText = "Purity of the sample"
        Me.DGVPurity.Visible = False
        '
        'DGVPol
        '
        Me.DGVPol.HeaderText = "Pol"
        Me.DGVPol.Name = "DGVPol"
        Me.DGVPol.ReadOnly = True
        Me.DGVPol.ToolTipText = "Recorded Pol value of the sample"
        Me.DGVPol.Visible = False
        '
        'DGVTemp
        '
        Me.DGVTemp.DataPropertyName = "Temp"
        Me.DGVTemp.HeaderText = "Temp."
        Me.DGVTemp.Name = "DGVTemp"
        Me.DGVTemp.ReadOnly = True
        Me.DGVTemp.ToolTipText = "Temperature measured while recording"
        Me.DGVTemp.Visible = False
        '
        'DGVLength
        '
        Me.DGVLength.HeaderText = "Length"
        Me.DGVLength.Name = "DGVLength"
        Me.DGVLength.ReadOnly = True
        Me.DGVLength.ToolTipText = "Tube length of the sample"
        '
        'DGVWavelength
        '
        Me.DGVWavelength.HeaderText = "Wavelength"
        Me.DGVWavelength.Name = "DGVWavelength"
        Me.DGVWavelength.ReadOnly = True
        Me.DGVWavelength.ToolTipText = "Wavelength of the measurement"
        Me.DGVWavelength.Visible = False
        '
        'DGVDtTime
        '
        Me.DGVDtTime.DataPropertyName = "DateTime"
        Me.DGVDtTime.HeaderText = "Date Time"
        Me.DGVDtTime.Name = "DGVDtTime"
        Me.DGVDtTime.ReadOnly = True
        Me.DGVDtTime.ToolTipText = "Date & time stamp of the record"
        '
        'DGVAccept
        '
        Me.DGVAccept.DataPropertyName = "Accept"
        Me.DGVAccept.HeaderText = "Accept"
        Me.DGVAccept.Name = "DGVAccept"
        Me.DGVAccept.ReadOnly = True
        Me.DGVAccept.ToolTipText = "Review status"
        '
        'DGVOperator
        '
        Me.DGVOperator.DataPropertyName = "UserName"
        Me.DGVOperator.HeaderText = "Operator"
        Me.DGVOperator.Name = "DGVOperator"
        Me.DGVOperator.ReadOnly = True
        Me.DGVOperator.ToolTipText = "Owner of the record"
        '
        'DGVTag
        '
        Me.DGVTag.DataPropertyName = "ProdTag"
        Me.DGVTag.HeaderText = "M/c Tag"
        Me.DGVTag.Name = "DGVTag"
        Me.DGVTag.ReadOnly = True
        Me.DGVTag.ToolTipText = "Polarimeter identification"
        Me.DGVTag.Visible = False
        '
        'DGVLocation
        '
        Me.DGVLocation.DataPropertyName = "ProdLocation"
        Me.DGVLocation.HeaderText = "M/c Location"
        Me.DGVLocation.Name = "DGVLocation"
        Me.DGVLocation.ReadOnly = True
        Me.DGVLocation.ToolTipText = "Location where the polarimeter is kept"
        Me.DGVLocation.Visible = False
        '
        'ReviewCM
        '
        Me.ReviewCM.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReviewCM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMItem1, Me.TSMItem2, Me.TSMItem3, Me.TSMItem4, Me.TSMItem5, Me.TSMItem6, Me.TSMItem7, Me.TSMItem8, Me.TSMItem9, Me.TSMItem10, Me.TSMItem11, Me.TSMItem12, Me.TSMItem13, Me.TSMItem14, Me.TSMItem15, Me.TSMItem16, Me.ApplyToolStripMenuItem})
        Me.ReviewCM.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ReviewCM.Name = "MeasurementCM"
        Me.ReviewCM.ShowCheckMargin = True
        Me.ReviewCM.ShowImageMargin = False
        Me.ReviewCM.Size = New System.Drawing.Size(168, 446)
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
        Me.TSMItem14.Text = "M/c Tag"
        '
        'TSMItem15
        '
        Me.TSMItem15.CheckOnClick = True
        Me.TSMItem15.Name = "TSMItem15"
        Me.TSMItem15.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem15.Text = "User"
        '
        'TSMItem16
        '
        Me.TSMItem16.CheckOnClick = True
        Me.TSMItem16.Name = "TSMItem16"
        Me.TSMItem16.Size = New System.Drawing.Size(167, 26)
        Me.TSMItem16.Text = "M/c Location"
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
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel9, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox4, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1008, 291)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.SinglePageReport, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Logout, 0, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.PictureBox1, 0, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.ReviewerPrint, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.AcceptBtn, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.RejectBtn, 0, 2)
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
        Me.TableLayoutPanel9.TabIndex = 4
        '
        'Logout
        '
        Me.Logout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Logout.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Logout.Location = New System.Drawing.Point(5, 204)
        Me.Logout.Margin = New System.Windows.Forms.Padding(0)
        Me.Logout.Name = "Logout"
        Me.Logout.Size = New System.Drawing.Size(100, 33)
        Me.Logout.TabIndex = 22
        Me.Logout.Text = "Logout"
        Me.ReviewToolTip.SetToolTip(Me.Logout, "Logout")
        Me.Logout.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 238)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 38)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'ReviewerPrint
        '
        Me.ReviewerPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ReviewerPrint.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReviewerPrint.Location = New System.Drawing.Point(5, 0)
        Me.ReviewerPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.ReviewerPrint.Name = "ReviewerPrint"
        Me.ReviewerPrint.Size = New System.Drawing.Size(100, 33)
        Me.ReviewerPrint.TabIndex = 11
        Me.ReviewerPrint.Text = "Print"
        Me.ReviewToolTip.SetToolTip(Me.ReviewerPrint, "Print the selected rows")
        Me.ReviewerPrint.UseVisualStyleBackColor = True
        '
        'AcceptBtn
        '
        Me.AcceptBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.AcceptBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcceptBtn.Location = New System.Drawing.Point(5, 34)
        Me.AcceptBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.AcceptBtn.Name = "AcceptBtn"
        Me.AcceptBtn.Size = New System.Drawing.Size(100, 33)
        Me.AcceptBtn.TabIndex = 5
        Me.AcceptBtn.Text = "Accept"
        Me.ReviewToolTip.SetToolTip(Me.AcceptBtn, "Accept or authenticate the records")
        Me.AcceptBtn.UseVisualStyleBackColor = True
        '
        'RejectBtn
        '
        Me.RejectBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.RejectBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RejectBtn.Location = New System.Drawing.Point(5, 68)
        Me.RejectBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.RejectBtn.Name = "RejectBtn"
        Me.RejectBtn.Size = New System.Drawing.Size(100, 33)
        Me.RejectBtn.TabIndex = 6
        Me.RejectBtn.Text = "Reject"
        Me.ReviewToolTip.SetToolTip(Me.RejectBtn, "Reject the un-reliable record")
        Me.RejectBtn.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel19)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox4.Size = New System.Drawing.Size(888, 281)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Search for"
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableLayoutPanel19.ColumnCount = 4
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.SearchOperator, 3, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.EndDateTimePick, 3, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.SearchLocation, 1, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel19.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.SearchTag, 1, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.Label8, 2, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.Label9, 2, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label10, 2, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.StartDateTimePick, 3, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.SearchSampleCBox, 1, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.SearchBatchCBox, 1, 3)
        Me.TableLayoutPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(5, 25)
        Me.TableLayoutPanel19.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 4
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(878, 251)
        Me.TableLayoutPanel19.TabIndex = 0
        '
        'SearchOperator
        '
        Me.SearchOperator.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchOperator.AutoCompleteCustomSource.AddRange(New String() {"Any"})
        Me.SearchOperator.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchOperator.FormattingEnabled = True
        Me.SearchOperator.Items.AddRange(New Object() {" "})
        Me.SearchOperator.Location = New System.Drawing.Point(660, 141)
        Me.SearchOperator.Name = "SearchOperator"
        Me.SearchOperator.Size = New System.Drawing.Size(215, 28)
        Me.SearchOperator.TabIndex = 9
        Me.ReviewToolTip.SetToolTip(Me.SearchOperator, "Get records created by specific operator")
        '
        'EndDateTimePick
        '
        Me.EndDateTimePick.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EndDateTimePick.CustomFormat = "dd MMM yyyy"
        Me.EndDateTimePick.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDateTimePick.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EndDateTimePick.Location = New System.Drawing.Point(660, 79)
        Me.EndDateTimePick.Name = "EndDateTimePick"
        Me.EndDateTimePick.Size = New System.Drawing.Size(215, 27)
        Me.EndDateTimePick.TabIndex = 8
        Me.ReviewToolTip.SetToolTip(Me.EndDateTimePick, "Get records between start date and end date")
        '
        'SearchLocation
        '
        Me.SearchLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchLocation.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLocation.FormattingEnabled = True
        Me.SearchLocation.Items.AddRange(New Object() {" "})
        Me.SearchLocation.Location = New System.Drawing.Point(222, 79)
        Me.SearchLocation.Name = "SearchLocation"
        Me.SearchLocation.Size = New System.Drawing.Size(213, 28)
        Me.SearchLocation.TabIndex = 2
        Me.ReviewToolTip.SetToolTip(Me.SearchLocation, "Get the records for selected location of instrument")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(213, 65)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Batch No"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 62)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Sample Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(213, 62)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Location"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(213, 62)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Instrument Tag / ID"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SearchTag
        '
        Me.SearchTag.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchTag.BackColor = System.Drawing.SystemColors.Window
        Me.SearchTag.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchTag.FormattingEnabled = True
        Me.SearchTag.Location = New System.Drawing.Point(222, 17)
        Me.SearchTag.Name = "SearchTag"
        Me.SearchTag.Size = New System.Drawing.Size(213, 28)
        Me.SearchTag.TabIndex = 1
        Me.ReviewToolTip.SetToolTip(Me.SearchTag, "Enter or select Polarimeter of interest")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(441, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(213, 62)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Start Date"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(441, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(213, 62)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "End Date"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(441, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(213, 62)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Operator"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StartDateTimePick
        '
        Me.StartDateTimePick.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartDateTimePick.CustomFormat = "dd MMM yyyy"
        Me.StartDateTimePick.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDateTimePick.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDateTimePick.Location = New System.Drawing.Point(660, 17)
        Me.StartDateTimePick.Name = "StartDateTimePick"
        Me.StartDateTimePick.Size = New System.Drawing.Size(215, 27)
        Me.StartDateTimePick.TabIndex = 7
        Me.ReviewToolTip.SetToolTip(Me.StartDateTimePick, "Get records between start date and end date")
        '
        'SearchSampleCBox
        '
        Me.SearchSampleCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchSampleCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchSampleCBox.FormattingEnabled = True
        Me.SearchSampleCBox.Location = New System.Drawing.Point(222, 141)
        Me.SearchSampleCBox.Name = "SearchSampleCBox"
        Me.SearchSampleCBox.Size = New System.Drawing.Size(213, 28)
        Me.SearchSampleCBox.TabIndex = 3
        Me.ReviewToolTip.SetToolTip(Me.SearchSampleCBox, "Get the records of particular sample name")
        '
        'SearchBatchCBox
        '
        Me.SearchBatchCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchBatchCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchBatchCBox.FormattingEnabled = True
        Me.SearchBatchCBox.Location = New System.Drawing.Point(222, 204)
        Me.SearchBatchCBox.Name = "SearchBatchCBox"
        Me.SearchBatchCBox.Size = New System.Drawing.Size(213, 28)
        Me.SearchBatchCBox.TabIndex = 4
        Me.ReviewToolTip.SetToolTip(Me.SearchBatchCBox, "Get the records of particular batch number")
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
        'MeasurementsTableAdapter2
        '
        Me.MeasurementsTableAdapter2.ClearBeforeFill = True
        '
        'SinglePageReport
        '
        Me.SinglePageReport.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SinglePageReport.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinglePageReport.Location = New System.Drawing.Point(5, 102)
        Me.SinglePageReport.Margin = New System.Windows.Forms.Padding(0)
        Me.SinglePageReport.Name = "SinglePageReport"
        Me.SinglePageReport.Size = New System.Drawing.Size(100, 33)
        Me.SinglePageReport.TabIndex = 23
        Me.SinglePageReport.Text = "Report"
        Me.ReviewToolTip.SetToolTip(Me.SinglePageReport, "Print the selected rows")
        Me.SinglePageReport.UseVisualStyleBackColor = True
        '
        'ReviewFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1008, 582)
        Me.Controls.Add(Me.TableLayoutPanel23)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ReviewFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Review"
        Me.TableLayoutPanel23.ResumeLayout(False)
        CType(Me.ReviewDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReviewCM.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel19.PerformLayout()
        CType(Me.MeasurementsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
