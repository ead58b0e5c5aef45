<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserFrm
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
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserFrm))
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.UserDGV = New System.Windows.Forms.DataGridView
        Me.UserCM = New System.Windows.Forms.ContextMenuStrip(Me.components)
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
        Me.ApplyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet2 = New CalteMex.DataSet2
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.AddUserBtn = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Logout = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.PasswordResetAnsTBox = New System.Windows.Forms.TextBox
        Me.PasswordResetHintTBox = New System.Windows.Forms.TextBox
        Me.LocationEntry = New System.Windows.Forms.TextBox
        Me.FullNameEntry = New System.Windows.Forms.TextBox
        Me.UserConfirmPasswordTBox = New System.Windows.Forms.TextBox
        Me.UserPasswordTBox = New System.Windows.Forms.TextBox
        Me.UserNameCBox = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel
        Me.ForceUpdateCB = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel
        Me.PassRenewalTimeTBox = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.MinPassLengthTBox = New System.Windows.Forms.TextBox
        Me.AutoLogoutTimeTBox = New System.Windows.Forms.TextBox
        Me.ClearAtemptsCB = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OperatorCB = New System.Windows.Forms.CheckBox
        Me.AdminCB = New System.Windows.Forms.CheckBox
        Me.ReviewerCB = New System.Windows.Forms.CheckBox
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.DeleteBtn = New System.Windows.Forms.Button
        Me.UserSaveBtn = New System.Windows.Forms.Button
        Me.UserInfoTableAdapter = New CalteMex.DataSet2TableAdapters.UserInfoTableAdapter
        Me.UsrNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsrOperatorDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UsrReviewerDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UsrAdminDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsrPasswordChangeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserFullNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserLocationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserHintDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserAnswerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserChangePasswordDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.UserPasswordExpiryDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserMinimumCharDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserLogoutTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.UserDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UserCM.SuspendLayout()
        CType(Me.UserInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.UserDGV, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(1008, 582)
        Me.TableLayoutPanel6.TabIndex = 2
        '
        'UserDGV
        '
        Me.UserDGV.AllowUserToAddRows = False
        Me.UserDGV.AllowUserToDeleteRows = False
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.UserDGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle31
        Me.UserDGV.AutoGenerateColumns = False
        Me.UserDGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.UserDGV.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.UserDGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.UserDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.UserDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UsrNameDataGridViewTextBoxColumn, Me.UsrOperatorDataGridViewCheckBoxColumn, Me.UsrReviewerDataGridViewCheckBoxColumn, Me.UsrAdminDataGridViewCheckBoxColumn, Me.UsrFailedlAtemptsDataGridViewTextBoxColumn, Me.UsrPasswordChangeDataGridViewTextBoxColumn, Me.UserFullNameDataGridViewTextBoxColumn, Me.UserLocationDataGridViewTextBoxColumn, Me.UserHintDataGridViewTextBoxColumn, Me.UserAnswerDataGridViewTextBoxColumn, Me.UserChangePasswordDataGridViewCheckBoxColumn, Me.UserPasswordExpiryDataGridViewTextBoxColumn, Me.UserMinimumCharDataGridViewTextBoxColumn, Me.UserLogoutTimeDataGridViewTextBoxColumn})
        Me.UserDGV.ContextMenuStrip = Me.UserCM
        Me.UserDGV.DataSource = Me.UserInfoBindingSource
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.UserDGV.DefaultCellStyle = DataGridViewCellStyle33
        Me.UserDGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserDGV.Location = New System.Drawing.Point(3, 294)
        Me.UserDGV.Name = "UserDGV"
        Me.UserDGV.ReadOnly = True
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.UserDGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle34
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.UserDGV.RowsDefaultCellStyle = DataGridViewCellStyle35
        Me.UserDGV.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
        Me.UserDGV.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserDGV.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UserDGV.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.UserDGV.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.UserDGV.Size = New System.Drawing.Size(1002, 285)
        Me.UserDGV.TabIndex = 19
        '
        'UserCM
        '
        Me.UserCM.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserCM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMItem1, Me.TSMItem2, Me.TSMItem3, Me.TSMItem4, Me.TSMItem5, Me.TSMItem6, Me.TSMItem7, Me.TSMItem8, Me.TSMItem9, Me.TSMItem10, Me.TSMItem11, Me.TSMItem12, Me.TSMItem13, Me.ApplyToolStripMenuItem})
        Me.UserCM.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.UserCM.Name = "MeasurementCM"
        Me.UserCM.ShowCheckMargin = True
        Me.UserCM.ShowImageMargin = False
        Me.UserCM.Size = New System.Drawing.Size(198, 368)
        '
        'TSMItem1
        '
        Me.TSMItem1.CheckOnClick = True
        Me.TSMItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem1.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem1.Name = "TSMItem1"
        Me.TSMItem1.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem1.Text = "Operator"
        '
        'TSMItem2
        '
        Me.TSMItem2.CheckOnClick = True
        Me.TSMItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem2.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem2.Name = "TSMItem2"
        Me.TSMItem2.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem2.Text = "Reviewer"
        '
        'TSMItem3
        '
        Me.TSMItem3.CheckOnClick = True
        Me.TSMItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem3.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem3.Name = "TSMItem3"
        Me.TSMItem3.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem3.Text = "Admin"
        '
        'TSMItem4
        '
        Me.TSMItem4.CheckOnClick = True
        Me.TSMItem4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem4.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem4.Name = "TSMItem4"
        Me.TSMItem4.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem4.Text = "Failed attempts"
        '
        'TSMItem5
        '
        Me.TSMItem5.CheckOnClick = True
        Me.TSMItem5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem5.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem5.Name = "TSMItem5"
        Me.TSMItem5.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem5.Text = "Password changed"
        '
        'TSMItem6
        '
        Me.TSMItem6.CheckOnClick = True
        Me.TSMItem6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem6.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem6.Name = "TSMItem6"
        Me.TSMItem6.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem6.Text = "Full name"
        '
        'TSMItem7
        '
        Me.TSMItem7.CheckOnClick = True
        Me.TSMItem7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem7.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem7.Name = "TSMItem7"
        Me.TSMItem7.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem7.Text = "Location"
        '
        'TSMItem8
        '
        Me.TSMItem8.CheckOnClick = True
        Me.TSMItem8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem8.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem8.Name = "TSMItem8"
        Me.TSMItem8.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem8.Text = "Hint"
        '
        'TSMItem9
        '
        Me.TSMItem9.CheckOnClick = True
        Me.TSMItem9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem9.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem9.Name = "TSMItem9"
        Me.TSMItem9.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem9.Text = "Answer"
        '
        'TSMItem10
        '
        Me.TSMItem10.CheckOnClick = True
        Me.TSMItem10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem10.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem10.Name = "TSMItem10"
        Me.TSMItem10.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem10.Text = "Force Update"
        '
        'TSMItem11
        '
        Me.TSMItem11.CheckOnClick = True
        Me.TSMItem11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem11.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem11.Name = "TSMItem11"
        Me.TSMItem11.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem11.Text = "Expiry"
        '
        'TSMItem12
        '
        Me.TSMItem12.CheckOnClick = True
        Me.TSMItem12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem12.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem12.Name = "TSMItem12"
        Me.TSMItem12.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem12.Text = "Min Charactors"
        '
        'TSMItem13
        '
        Me.TSMItem13.CheckOnClick = True
        Me.TSMItem13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSMItem13.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSMItem13.Name = "TSMItem13"
        Me.TSMItem13.Size = New System.Drawing.Size(197, 26)
        Me.TSMItem13.Text = "Autologout time"
        '
        'ApplyToolStripMenuItem
        '
        Me.ApplyToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.ApplyToolStripMenuItem.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyToolStripMenuItem.Name = "ApplyToolStripMenuItem"
        Me.ApplyToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.ApplyToolStripMenuItem.Text = "Apply"
        '
        'UserInfoBindingSource
        '
        Me.UserInfoBindingSource.DataMember = "UserInfo"
        Me.UserInfoBindingSource.DataSource = Me.DataSet2
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "DataSet2"
        Me.DataSet2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1008, 291)
        Me.TableLayoutPanel2.TabIndex = 20
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox1, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.AddUserBtn, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Button2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Logout, 0, 6)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(898, 15)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0, 15, 0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(110, 276)
        Me.TableLayoutPanel3.TabIndex = 9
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
        'AddUserBtn
        '
        Me.AddUserBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.AddUserBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddUserBtn.Location = New System.Drawing.Point(5, 0)
        Me.AddUserBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.AddUserBtn.Name = "AddUserBtn"
        Me.AddUserBtn.Size = New System.Drawing.Size(100, 33)
        Me.AddUserBtn.TabIndex = 16
        Me.AddUserBtn.Text = "Add"
        Me.ToolTip.SetToolTip(Me.AddUserBtn, "Add new user")
        Me.AddUserBtn.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(5, 34)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 33)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Save"
        Me.ToolTip.SetToolTip(Me.Button2, "Save changes in existing user")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Logout
        '
        Me.Logout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Logout.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Logout.Location = New System.Drawing.Point(5, 204)
        Me.Logout.Margin = New System.Windows.Forms.Padding(0)
        Me.Logout.Name = "Logout"
        Me.Logout.Size = New System.Drawing.Size(100, 33)
        Me.Logout.TabIndex = 21
        Me.Logout.Text = "Logout"
        Me.ToolTip.SetToolTip(Me.Logout, "Logout")
        Me.Logout.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(892, 285)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "User Details"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel9, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel24, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(886, 259)
        Me.TableLayoutPanel7.TabIndex = 4
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.PasswordResetAnsTBox, 1, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.PasswordResetHintTBox, 1, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.LocationEntry, 1, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.FullNameEntry, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.UserConfirmPasswordTBox, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.UserPasswordTBox, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.UserNameCBox, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label15, 0, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.Label14, 0, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label12, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label13, 0, 4)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.Padding = New System.Windows.Forms.Padding(3)
        Me.TableLayoutPanel9.RowCount = 7
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(433, 249)
        Me.TableLayoutPanel9.TabIndex = 10
        '
        'PasswordResetAnsTBox
        '
        Me.PasswordResetAnsTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordResetAnsTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordResetAnsTBox.Location = New System.Drawing.Point(219, 213)
        Me.PasswordResetAnsTBox.Name = "PasswordResetAnsTBox"
        Me.PasswordResetAnsTBox.Size = New System.Drawing.Size(208, 27)
        Me.PasswordResetAnsTBox.TabIndex = 7
        Me.ToolTip.SetToolTip(Me.PasswordResetAnsTBox, "Answer for password reset question. On correct answer password is reset")
        Me.PasswordResetAnsTBox.UseSystemPasswordChar = True
        '
        'PasswordResetHintTBox
        '
        Me.PasswordResetHintTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordResetHintTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordResetHintTBox.Location = New System.Drawing.Point(219, 176)
        Me.PasswordResetHintTBox.Name = "PasswordResetHintTBox"
        Me.PasswordResetHintTBox.Size = New System.Drawing.Size(208, 27)
        Me.PasswordResetHintTBox.TabIndex = 6
        Me.ToolTip.SetToolTip(Me.PasswordResetHintTBox, "Enter question relating personal information which is known to you only, this is " & _
                "used to authenticate user")
        '
        'LocationEntry
        '
        Me.LocationEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationEntry.Location = New System.Drawing.Point(219, 142)
        Me.LocationEntry.Name = "LocationEntry"
        Me.LocationEntry.Size = New System.Drawing.Size(208, 27)
        Me.LocationEntry.TabIndex = 5
        Me.ToolTip.SetToolTip(Me.LocationEntry, "Enter location (used in reports)")
        '
        'FullNameEntry
        '
        Me.FullNameEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FullNameEntry.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FullNameEntry.Location = New System.Drawing.Point(219, 108)
        Me.FullNameEntry.Name = "FullNameEntry"
        Me.FullNameEntry.Size = New System.Drawing.Size(208, 27)
        Me.FullNameEntry.TabIndex = 4
        Me.ToolTip.SetToolTip(Me.FullNameEntry, "Enter full name (used in reports)")
        '
        'UserConfirmPasswordTBox
        '
        Me.UserConfirmPasswordTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserConfirmPasswordTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserConfirmPasswordTBox.Location = New System.Drawing.Point(219, 74)
        Me.UserConfirmPasswordTBox.Name = "UserConfirmPasswordTBox"
        Me.UserConfirmPasswordTBox.Size = New System.Drawing.Size(208, 27)
        Me.UserConfirmPasswordTBox.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.UserConfirmPasswordTBox, "Repeat password or secret code for confirmation")
        Me.UserConfirmPasswordTBox.UseSystemPasswordChar = True
        '
        'UserPasswordTBox
        '
        Me.UserPasswordTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserPasswordTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserPasswordTBox.Location = New System.Drawing.Point(219, 40)
        Me.UserPasswordTBox.Name = "UserPasswordTBox"
        Me.UserPasswordTBox.Size = New System.Drawing.Size(208, 27)
        Me.UserPasswordTBox.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.UserPasswordTBox, "Enter password or secret code")
        Me.UserPasswordTBox.UseSystemPasswordChar = True
        '
        'UserNameCBox
        '
        Me.UserNameCBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserNameCBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserNameCBox.FormattingEnabled = True
        Me.UserNameCBox.Location = New System.Drawing.Point(219, 6)
        Me.UserNameCBox.Name = "UserNameCBox"
        Me.UserNameCBox.Size = New System.Drawing.Size(208, 28)
        Me.UserNameCBox.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.UserNameCBox, "Update existing user or create new user")
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 216)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(207, 20)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Password Reset Answer"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 180)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(207, 20)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Password Reset Question"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(207, 34)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "User Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(207, 34)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Password"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(207, 34)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Confirm Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(207, 34)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Full Name"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 139)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(207, 34)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Location"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableLayoutPanel24.ColumnCount = 1
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.ForceUpdateCB, 0, 2)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel13, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.ClearAtemptsCB, 0, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel1, 0, 3)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(448, 5)
        Me.TableLayoutPanel24.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 4
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(433, 249)
        Me.TableLayoutPanel24.TabIndex = 4
        '
        'ForceUpdateCB
        '
        Me.ForceUpdateCB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ForceUpdateCB.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ForceUpdateCB.FlatAppearance.BorderSize = 2
        Me.ForceUpdateCB.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.ForceUpdateCB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ForceUpdateCB.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.ForceUpdateCB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ForceUpdateCB.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForceUpdateCB.Location = New System.Drawing.Point(40, 161)
        Me.ForceUpdateCB.Margin = New System.Windows.Forms.Padding(40, 0, 0, 0)
        Me.ForceUpdateCB.Name = "ForceUpdateCB"
        Me.ForceUpdateCB.Size = New System.Drawing.Size(393, 37)
        Me.ForceUpdateCB.TabIndex = 15
        Me.ForceUpdateCB.Text = "Change Details On Next Login"
        Me.ForceUpdateCB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.ForceUpdateCB, "Opens personal settings page on next login")
        Me.ForceUpdateCB.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.PassRenewalTimeTBox, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label19, 0, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.Label11, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label18, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.MinPassLengthTBox, 1, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.AutoLogoutTimeTBox, 1, 2)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 3
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(433, 121)
        Me.TableLayoutPanel13.TabIndex = 26
        '
        'PassRenewalTimeTBox
        '
        Me.PassRenewalTimeTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PassRenewalTimeTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PassRenewalTimeTBox.Location = New System.Drawing.Point(241, 6)
        Me.PassRenewalTimeTBox.Name = "PassRenewalTimeTBox"
        Me.PassRenewalTimeTBox.Size = New System.Drawing.Size(189, 27)
        Me.PassRenewalTimeTBox.TabIndex = 8
        Me.ToolTip.SetToolTip(Me.PassRenewalTimeTBox, "After these many days the password expires")
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(3, 90)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(232, 20)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Auto Logout Time (Minutes)"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(232, 40)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Password Renewal Time (Days)"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(3, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(232, 40)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Minimum Password Length (Characters)"
        '
        'MinPassLengthTBox
        '
        Me.MinPassLengthTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MinPassLengthTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinPassLengthTBox.Location = New System.Drawing.Point(241, 46)
        Me.MinPassLengthTBox.Name = "MinPassLengthTBox"
        Me.MinPassLengthTBox.Size = New System.Drawing.Size(189, 27)
        Me.MinPassLengthTBox.TabIndex = 9
        Me.ToolTip.SetToolTip(Me.MinPassLengthTBox, "Minimum number of password characters")
        '
        'AutoLogoutTimeTBox
        '
        Me.AutoLogoutTimeTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoLogoutTimeTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoLogoutTimeTBox.Location = New System.Drawing.Point(241, 87)
        Me.AutoLogoutTimeTBox.Name = "AutoLogoutTimeTBox"
        Me.AutoLogoutTimeTBox.Size = New System.Drawing.Size(189, 27)
        Me.AutoLogoutTimeTBox.TabIndex = 10
        Me.ToolTip.SetToolTip(Me.AutoLogoutTimeTBox, "After these many minutes of idle state, software logs off automatically")
        '
        'ClearAtemptsCB
        '
        Me.ClearAtemptsCB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClearAtemptsCB.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClearAtemptsCB.FlatAppearance.BorderSize = 2
        Me.ClearAtemptsCB.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.ClearAtemptsCB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClearAtemptsCB.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.ClearAtemptsCB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearAtemptsCB.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearAtemptsCB.Location = New System.Drawing.Point(40, 124)
        Me.ClearAtemptsCB.Margin = New System.Windows.Forms.Padding(40, 0, 0, 0)
        Me.ClearAtemptsCB.Name = "ClearAtemptsCB"
        Me.ClearAtemptsCB.Size = New System.Drawing.Size(393, 37)
        Me.ClearAtemptsCB.TabIndex = 14
        Me.ClearAtemptsCB.Text = "Clear Failed Attempts"
        Me.ClearAtemptsCB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.ClearAtemptsCB, "Reset counter of unsuccessful logins")
        Me.ClearAtemptsCB.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.14286!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.14286!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.71429!))
        Me.TableLayoutPanel1.Controls.Add(Me.OperatorCB, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.AdminCB, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ReviewerCB, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 201)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(427, 45)
        Me.TableLayoutPanel1.TabIndex = 27
        '
        'OperatorCB
        '
        Me.OperatorCB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OperatorCB.BackColor = System.Drawing.Color.Transparent
        Me.OperatorCB.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.OperatorCB.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.OperatorCB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OperatorCB.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.OperatorCB.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OperatorCB.Location = New System.Drawing.Point(8, 8)
        Me.OperatorCB.Margin = New System.Windows.Forms.Padding(8)
        Me.OperatorCB.Name = "OperatorCB"
        Me.OperatorCB.Size = New System.Drawing.Size(121, 29)
        Me.OperatorCB.TabIndex = 27
        Me.OperatorCB.Text = "Operator"
        Me.OperatorCB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OperatorCB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip.SetToolTip(Me.OperatorCB, "Click to allow this user to take measurements")
        Me.OperatorCB.UseVisualStyleBackColor = False
        '
        'AdminCB
        '
        Me.AdminCB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdminCB.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.AdminCB.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.AdminCB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AdminCB.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.AdminCB.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdminCB.Location = New System.Drawing.Point(282, 8)
        Me.AdminCB.Margin = New System.Windows.Forms.Padding(8)
        Me.AdminCB.Name = "AdminCB"
        Me.AdminCB.Size = New System.Drawing.Size(137, 29)
        Me.AdminCB.TabIndex = 13
        Me.AdminCB.Text = "Administrator"
        Me.AdminCB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.AdminCB, "Click to allow this user to have administration rights")
        Me.AdminCB.UseVisualStyleBackColor = True
        '
        'ReviewerCB
        '
        Me.ReviewerCB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReviewerCB.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ReviewerCB.FlatAppearance.CheckedBackColor = System.Drawing.Color.Silver
        Me.ReviewerCB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ReviewerCB.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GrayText
        Me.ReviewerCB.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReviewerCB.Location = New System.Drawing.Point(145, 8)
        Me.ReviewerCB.Margin = New System.Windows.Forms.Padding(8)
        Me.ReviewerCB.Name = "ReviewerCB"
        Me.ReviewerCB.Size = New System.Drawing.Size(121, 29)
        Me.ReviewerCB.TabIndex = 12
        Me.ReviewerCB.Text = "Reviewer"
        Me.ReviewerCB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.ReviewerCB, "Click to allow the user to access previous data")
        Me.ReviewerCB.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.Controls.Add(Me.DeleteBtn, 2, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'DeleteBtn
        '
        Me.DeleteBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DeleteBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteBtn.Location = New System.Drawing.Point(135, 3)
        Me.DeleteBtn.Name = "DeleteBtn"
        Me.DeleteBtn.Size = New System.Drawing.Size(62, 94)
        Me.DeleteBtn.TabIndex = 18
        Me.DeleteBtn.Text = "Delete"
        Me.DeleteBtn.UseVisualStyleBackColor = True
        '
        'UserSaveBtn
        '
        Me.UserSaveBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserSaveBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserSaveBtn.Location = New System.Drawing.Point(305, 3)
        Me.UserSaveBtn.Name = "UserSaveBtn"
        Me.UserSaveBtn.Size = New System.Drawing.Size(296, 198)
        Me.UserSaveBtn.TabIndex = 17
        Me.UserSaveBtn.Text = "Save"
        Me.UserSaveBtn.UseVisualStyleBackColor = True
        '
        'UserInfoTableAdapter
        '
        Me.UserInfoTableAdapter.ClearBeforeFill = True
        '
        'UsrNameDataGridViewTextBoxColumn
        '
        Me.UsrNameDataGridViewTextBoxColumn.DataPropertyName = "UsrName"
        Me.UsrNameDataGridViewTextBoxColumn.HeaderText = "User Name"
        Me.UsrNameDataGridViewTextBoxColumn.Name = "UsrNameDataGridViewTextBoxColumn"
        Me.UsrNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.UsrNameDataGridViewTextBoxColumn.Width = 114
        '
        'UsrOperatorDataGridViewCheckBoxColumn
        '
        Me.UsrOperatorDataGridViewCheckBoxColumn.DataPropertyName = "UsrOperator"
        Me.UsrOperatorDataGridViewCheckBoxColumn.HeaderText = "Is Operator"
        Me.UsrOperatorDataGridViewCheckBoxColumn.Name = "UsrOperatorDataGridViewCheckBoxColumn"
        Me.UsrOperatorDataGridViewCheckBoxColumn.ReadOnly = True
        Me.UsrOperatorDataGridViewCheckBoxColumn.Width = 96
        '
        'UsrReviewerDataGridViewCheckBoxColumn
        '
        Me.UsrReviewerDataGridViewCheckBoxColumn.DataPropertyName = "UsrReviewer"
        Me.UsrReviewerDataGridViewCheckBoxColumn.HeaderText = "Is Reviewer"
        Me.UsrReviewerDataGridViewCheckBoxColumn.Name = "UsrReviewerDataGridViewCheckBoxColumn"
        Me.UsrReviewerDataGridViewCheckBoxColumn.ReadOnly = True
        Me.UsrReviewerDataGridViewCheckBoxColumn.Width = 99
        '
        'UsrAdminDataGridViewCheckBoxColumn
        '
        Me.UsrAdminDataGridViewCheckBoxColumn.DataPropertyName = "UsrAdmin"
        Me.UsrAdminDataGridViewCheckBoxColumn.HeaderText = "Is Admin"
        Me.UsrAdminDataGridViewCheckBoxColumn.Name = "UsrAdminDataGridViewCheckBoxColumn"
        Me.UsrAdminDataGridViewCheckBoxColumn.ReadOnly = True
        Me.UsrAdminDataGridViewCheckBoxColumn.Width = 81
        '
        'UsrFailedlAtemptsDataGridViewTextBoxColumn
        '
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.DataPropertyName = "UsrFailedlAtempts"
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.HeaderText = "Failed Attempts /Blocked"
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.Name = "UsrFailedlAtemptsDataGridViewTextBoxColumn"
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.ReadOnly = True
        Me.UsrFailedlAtemptsDataGridViewTextBoxColumn.Width = 201
        '
        'UsrPasswordChangeDataGridViewTextBoxColumn
        '
        Me.UsrPasswordChangeDataGridViewTextBoxColumn.DataPropertyName = "UsrPasswordChange"
        Me.UsrPasswordChangeDataGridViewTextBoxColumn.HeaderText = "Password Changed On"
        Me.UsrPasswordChangeDataGridViewTextBoxColumn.Name = "UsrPasswordChangeDataGridViewTextBoxColumn"
        Me.UsrPasswordChangeDataGridViewTextBoxColumn.ReadOnly = True
        Me.UsrPasswordChangeDataGridViewTextBoxColumn.Width = 160
        '
        'UserFullNameDataGridViewTextBoxColumn
        '
        Me.UserFullNameDataGridViewTextBoxColumn.DataPropertyName = "UserFullName"
        Me.UserFullNameDataGridViewTextBoxColumn.HeaderText = "Full Name"
        Me.UserFullNameDataGridViewTextBoxColumn.Name = "UserFullNameDataGridViewTextBoxColumn"
        Me.UserFullNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.UserFullNameDataGridViewTextBoxColumn.Width = 101
        '
        'UserLocationDataGridViewTextBoxColumn
        '
        Me.UserLocationDataGridViewTextBoxColumn.DataPropertyName = "UserLocation"
        Me.UserLocationDataGridViewTextBoxColumn.HeaderText = "Location"
        Me.UserLocationDataGridViewTextBoxColumn.Name = "UserLocationDataGridViewTextBoxColumn"
        Me.UserLocationDataGridViewTextBoxColumn.ReadOnly = True
        Me.UserLocationDataGridViewTextBoxColumn.Width = 96
        '
        'UserHintDataGridViewTextBoxColumn
        '
        Me.UserHintDataGridViewTextBoxColumn.DataPropertyName = "UserHint"
        Me.UserHintDataGridViewTextBoxColumn.HeaderText = "Hint"
        Me.UserHintDataGridViewTextBoxColumn.Name = "UserHintDataGridViewTextBoxColumn"
        Me.UserHintDataGridViewTextBoxColumn.ReadOnly = True
        Me.UserHintDataGridViewTextBoxColumn.Width = 66
        '
        'UserAnswerDataGridViewTextBoxColumn
        '
        Me.UserAnswerDataGridViewTextBoxColumn.DataPropertyName = "UserAnswer"
        Me.UserAnswerDataGridViewTextBoxColumn.HeaderText = "Answer"
        Me.UserAnswerDataGridViewTextBoxColumn.Name = "UserAnswerDataGridViewTextBoxColumn"
        Me.UserAnswerDataGridViewTextBoxColumn.ReadOnly = True
        Me.UserAnswerDataGridViewTextBoxColumn.Width = 89
        '
        'UserChangePasswordDataGridViewCheckBoxColumn
        '
        Me.UserChangePasswordDataGridViewCheckBoxColumn.DataPropertyName = "UserChangePassword"
        Me.UserChangePasswordDataGridViewCheckBoxColumn.HeaderText = "Change Password"
        Me.UserChangePasswordDataGridViewCheckBoxColumn.Name = "UserChangePasswordDataGridViewCheckBoxColumn"
        Me.UserChangePasswordDataGridViewCheckBoxColumn.ReadOnly = True
        Me.UserChangePasswordDataGridViewCheckBoxColumn.Width = 129
        '
        'UserPasswordExpiryDataGridViewTextBoxColumn
        '
        Me.UserPasswordExpiryDataGridViewTextBoxColumn.DataPropertyName = "UserPasswordExpiry"
        Me.UserPasswordExpiryDataGridViewTextBoxColumn.HeaderText = "Password Expiry"
        Me.UserPasswordExpiryDataGridViewTextBoxColumn.Name = "UserPasswordExpiryDataGridViewTextBoxColumn"
        Me.UserPasswordExpiryDataGridViewTextBoxColumn.ReadOnly = True
        Me.UserPasswordExpiryDataGridViewTextBoxColumn.Width = 142
        '
        'UserMinimumCharDataGridViewTextBoxColumn
        '
        Me.UserMinimumCharDataGridViewTextBoxColumn.DataPropertyName = "UserMinimumChar"
        Me.UserMinimumCharDataGridViewTextBoxColumn.HeaderText = "Minimum Char"
        Me.UserMinimumCharDataGridViewTextBoxColumn.Name = "UserMinimumCharDataGridViewTextBoxColumn"
        Me.UserMinimumCharDataGridViewTextBoxColumn.ReadOnly = True
        Me.UserMinimumCharDataGridViewTextBoxColumn.Width = 132
        '
        'UserLogoutTimeDataGridViewTextBoxColumn
        '
        Me.UserLogoutTimeDataGridViewTextBoxColumn.DataPropertyName = "UserLogoutTime"
        Me.UserLogoutTimeDataGridViewTextBoxColumn.HeaderText = "Logout Time"
        Me.UserLogoutTimeDataGridViewTextBoxColumn.Name = "UserLogoutTimeDataGridViewTextBoxColumn"
        Me.UserLogoutTimeDataGridViewTextBoxColumn.ReadOnly = True
        Me.UserLogoutTimeDataGridViewTextBoxColumn.Width = 116
        '
        'UserFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1008, 582)
        Me.Controls.Add(Me.TableLayoutPanel6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UserFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Accounts"
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.UserDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UserCM.ResumeLayout(False)
        CType(Me.UserInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserDGV As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PasswordResetAnsTBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordResetHintTBox As System.Windows.Forms.TextBox
    Friend WithEvents LocationEntry As System.Windows.Forms.TextBox
    Friend WithEvents FullNameEntry As System.Windows.Forms.TextBox
    Friend WithEvents UserConfirmPasswordTBox As System.Windows.Forms.TextBox
    Friend WithEvents UserPasswordTBox As System.Windows.Forms.TextBox
    Friend WithEvents UserNameCBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel24 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PassRenewalTimeTBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MinPassLengthTBox As System.Windows.Forms.TextBox
    Friend WithEvents AutoLogoutTimeTBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents AddUserBtn As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DeleteBtn As System.Windows.Forms.Button
    Friend WithEvents UserSaveBtn As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ForceUpdateCB As System.Windows.Forms.CheckBox
    Friend WithEvents ClearAtemptsCB As System.Windows.Forms.CheckBox
    Friend WithEvents OperatorCB As System.Windows.Forms.CheckBox
    Friend WithEvents AdminCB As System.Windows.Forms.CheckBox
    Friend WithEvents ReviewerCB As System.Windows.Forms.CheckBox
    Friend WithEvents UserCM As System.Windows.Forms.ContextMenuStrip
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
    Friend WithEvents TSMItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Logout As System.Windows.Forms.Button
    Friend WithEvents DataSet2 As CalteMex.DataSet2
    Friend WithEvents UserInfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UserInfoTableAdapter As CalteMex.DataSet2TableAdapters.UserInfoTableAdapter
    Friend WithEvents UsrNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsrOperatorDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UsrReviewerDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UsrAdminDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UsrFailedlAtemptsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsrPasswordChangeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserFullNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserLocationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserHintDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserAnswerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserChangePasswordDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents UserPasswordExpiryDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserMinimumCharDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserLogoutTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdleTimer As System.Windows.Forms.Timer
End Class
