Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackupFrm))
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Logout = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.AutoBackupTimeTB = New System.Windows.Forms.TextBox
        Me.BrowseResBtn = New System.Windows.Forms.Button
        Me.RestoreBtn = New System.Windows.Forms.Button
        Me.RestorePathTBox = New System.Windows.Forms.TextBox
        Me.BrowseBakBtn = New System.Windows.Forms.Button
        Me.BackupPathTBox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.AutobackupPathTB = New System.Windows.Forms.TextBox
        Me.BrowseAutobackup = New System.Windows.Forms.Button
        Me.BackupBtn = New System.Windows.Forms.Button
        Me.BackupToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowser1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TableLayoutPanel29.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.ColumnCount = 2
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.GroupBox6, 0, 0)
        Me.TableLayoutPanel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(8, 8)
        Me.TableLayoutPanel29.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 1
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(992, 566)
        Me.TableLayoutPanel29.TabIndex = 1
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Logout, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox1, 0, 7)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(882, 15)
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
        Me.TableLayoutPanel3.TabIndex = 10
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
        Me.BackupToolTip.SetToolTip(Me.Logout, "Logout")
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
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel28)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox6.Size = New System.Drawing.Size(872, 556)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Backup && Restore"
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.ColumnCount = 1
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(5, 25)
        Me.TableLayoutPanel28.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.Padding = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel28.RowCount = 1
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(862, 526)
        Me.TableLayoutPanel28.TabIndex = 8
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.AutoBackupTimeTB, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BrowseResBtn, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.RestoreBtn, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.RestorePathTBox, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.BrowseBakBtn, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BackupPathTBox, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.AutobackupPathTB, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BrowseAutobackup, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BackupBtn, 3, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(842, 506)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Autobackup Time In Days"
        '
        'AutoBackupTimeTB
        '
        Me.AutoBackupTimeTB.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoBackupTimeTB.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoBackupTimeTB.Location = New System.Drawing.Point(257, 19)
        Me.AutoBackupTimeTB.Margin = New System.Windows.Forms.Padding(5)
        Me.AutoBackupTimeTB.MaxLength = 3
        Me.AutoBackupTimeTB.Name = "AutoBackupTimeTB"
        Me.AutoBackupTimeTB.Size = New System.Drawing.Size(360, 27)
        Me.AutoBackupTimeTB.TabIndex = 7
        Me.BackupToolTip.SetToolTip(Me.AutoBackupTimeTB, "Enter Autobackup Time in Days")
        '
        'BrowseResBtn
        '
        Me.BrowseResBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseResBtn.Location = New System.Drawing.Point(630, 210)
        Me.BrowseResBtn.Margin = New System.Windows.Forms.Padding(8, 15, 8, 15)
        Me.BrowseResBtn.Name = "BrowseResBtn"
        Me.BrowseResBtn.Size = New System.Drawing.Size(93, 35)
        Me.BrowseResBtn.TabIndex = 5
        Me.BrowseResBtn.Text = "Browse"
        Me.BackupToolTip.SetToolTip(Me.BrowseResBtn, "Browse restore path")
        Me.BrowseResBtn.UseVisualStyleBackColor = True
        '
        'RestoreBtn
        '
        Me.RestoreBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.RestoreBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestoreBtn.Location = New System.Drawing.Point(739, 210)
        Me.RestoreBtn.Margin = New System.Windows.Forms.Padding(8, 15, 8, 15)
        Me.RestoreBtn.Name = "RestoreBtn"
        Me.RestoreBtn.Size = New System.Drawing.Size(95, 33)
        Me.RestoreBtn.TabIndex = 6
        Me.RestoreBtn.Text = "Restore"
        Me.BackupToolTip.SetToolTip(Me.RestoreBtn, "Restore backup from the entered directory")
        Me.RestoreBtn.UseVisualStyleBackColor = True
        '
        'RestorePathTBox
        '
        Me.RestorePathTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestorePathTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestorePathTBox.Location = New System.Drawing.Point(257, 214)
        Me.RestorePathTBox.Margin = New System.Windows.Forms.Padding(5)
        Me.RestorePathTBox.Name = "RestorePathTBox"
        Me.RestorePathTBox.Size = New System.Drawing.Size(360, 27)
        Me.RestorePathTBox.TabIndex = 4
        Me.BackupToolTip.SetToolTip(Me.RestorePathTBox, "Enter directory from which backup is to be restored")
        '
        'BrowseBakBtn
        '
        Me.BrowseBakBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseBakBtn.Location = New System.Drawing.Point(630, 145)
        Me.BrowseBakBtn.Margin = New System.Windows.Forms.Padding(8, 15, 8, 15)
        Me.BrowseBakBtn.Name = "BrowseBakBtn"
        Me.BrowseBakBtn.Size = New System.Drawing.Size(93, 35)
        Me.BrowseBakBtn.TabIndex = 2
        Me.BrowseBakBtn.Text = "Browse"
        Me.BackupToolTip.SetToolTip(Me.BrowseBakBtn, "Browse backup path")
        Me.BrowseBakBtn.UseVisualStyleBackColor = True
        '
        'BackupPathTBox
        '
        Me.BackupPathTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupPathTBox.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupPathTBox.Location = New System.Drawing.Point(257, 149)
        Me.BackupPathTBox.Margin = New System.Windows.Forms.Padding(5)
        Me.BackupPathTBox.Name = "BackupPathTBox"
        Me.BackupPathTBox.Size = New System.Drawing.Size(360, 27)
        Me.BackupPathTBox.TabIndex = 1
        Me.BackupToolTip.SetToolTip(Me.BackupPathTBox, "Enter directory to which backup is to be stored")
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 217)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(242, 20)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Restore From"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 152)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(242, 20)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Backup To"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 87)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(242, 20)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Autobackup Path"
        '
        'AutobackupPathTB
        '
        Me.AutobackupPathTB.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutobackupPathTB.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutobackupPathTB.Location = New System.Drawing.Point(257, 84)
        Me.AutobackupPathTB.Margin = New System.Windows.Forms.Padding(5)
        Me.AutobackupPathTB.MaxLength = 100
        Me.AutobackupPathTB.Name = "AutobackupPathTB"
        Me.AutobackupPathTB.Size = New System.Drawing.Size(360, 27)
        Me.AutobackupPathTB.TabIndex = 9
        Me.BackupToolTip.SetToolTip(Me.AutobackupPathTB, "Enter directory to which backup is to be stored automatically")
        '
        'BrowseAutobackup
        '
        Me.BrowseAutobackup.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseAutobackup.Location = New System.Drawing.Point(630, 80)
        Me.BrowseAutobackup.Margin = New System.Windows.Forms.Padding(8, 15, 8, 15)
        Me.BrowseAutobackup.Name = "BrowseAutobackup"
        Me.BrowseAutobackup.Size = New System.Drawing.Size(93, 35)
        Me.BrowseAutobackup.TabIndex = 10
        Me.BrowseAutobackup.Text = "Browse"
        Me.BackupToolTip.SetToolTip(Me.BrowseAutobackup, "Browse autobackup path")
        Me.BrowseAutobackup.UseVisualStyleBackColor = True
        '
        'BackupBtn
        '
        Me.BackupBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupBtn.Location = New System.Drawing.Point(739, 145)
        Me.BackupBtn.Margin = New System.Windows.Forms.Padding(8, 15, 8, 15)
        Me.BackupBtn.Name = "BackupBtn"
        Me.BackupBtn.Size = New System.Drawing.Size(95, 33)
        Me.BackupBtn.TabIndex = 3
        Me.BackupBtn.Text = "Backup"
        Me.BackupToolTip.SetToolTip(Me.BackupBtn, "Create backup to the entered directory")
        Me.BackupBtn.UseVisualStyleBackColor = True
        '
        'BackupFrm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1008, 582)
        Me.Controls.Add(Me.TableLayoutPanel29)
        Me.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "BackupFrm"
        Me.Padding = New System.Windows.Forms.Padding(8)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup & Restore"
        Me.TableLayoutPanel29.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel28.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel29 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel28 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BrowseBakBtn As System.Windows.Forms.Button
    Friend WithEvents BackupBtn As System.Windows.Forms.Button
    Friend WithEvents RestoreBtn As System.Windows.Forms.Button
    Friend WithEvents BrowseResBtn As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BackupPathTBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RestorePathTBox As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BackupToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents FolderBrowser1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Logout As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AutoBackupTimeTB As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents AutobackupPathTB As System.Windows.Forms.TextBox
    Friend WithEvents BrowseAutobackup As System.Windows.Forms.Button
End Class
