<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageSelection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PageSelection))
        Me.InstruBtn = New System.Windows.Forms.Button()
        Me.BackupBtn = New System.Windows.Forms.Button()
        Me.AuditTrailBtn = New System.Windows.Forms.Button()
        Me.MeasurementBtn = New System.Windows.Forms.Button()
        Me.ReviewBtn = New System.Windows.Forms.Button()
        Me.UserBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'InstruBtn
        '
        Me.InstruBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.InstruBtn.Enabled = False
        Me.InstruBtn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.InstruBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.InstruBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.InstruBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.InstruBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.InstruBtn.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstruBtn.ForeColor = System.Drawing.Color.Black
        Me.InstruBtn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.InstruBtn.ImageIndex = 4
        Me.InstruBtn.Location = New System.Drawing.Point(200, 110)
        Me.InstruBtn.Name = "InstruBtn"
        Me.InstruBtn.Size = New System.Drawing.Size(150, 60)
        Me.InstruBtn.TabIndex = 27
        Me.InstruBtn.Text = "Instruments"
        Me.InstruBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.InstruBtn.UseVisualStyleBackColor = False
        '
        'BackupBtn
        '
        Me.BackupBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BackupBtn.Enabled = False
        Me.BackupBtn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BackupBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.BackupBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.BackupBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.BackupBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BackupBtn.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupBtn.ForeColor = System.Drawing.Color.Black
        Me.BackupBtn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BackupBtn.ImageIndex = 5
        Me.BackupBtn.Location = New System.Drawing.Point(375, 110)
        Me.BackupBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.BackupBtn.Name = "BackupBtn"
        Me.BackupBtn.Size = New System.Drawing.Size(150, 60)
        Me.BackupBtn.TabIndex = 29
        Me.BackupBtn.Text = "Backup"
        Me.BackupBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.BackupBtn.UseVisualStyleBackColor = False
        '
        'AuditTrailBtn
        '
        Me.AuditTrailBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.AuditTrailBtn.Enabled = False
        Me.AuditTrailBtn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.AuditTrailBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.AuditTrailBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.AuditTrailBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.AuditTrailBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AuditTrailBtn.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AuditTrailBtn.ForeColor = System.Drawing.Color.Black
        Me.AuditTrailBtn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AuditTrailBtn.ImageIndex = 2
        Me.AuditTrailBtn.Location = New System.Drawing.Point(375, 25)
        Me.AuditTrailBtn.Name = "AuditTrailBtn"
        Me.AuditTrailBtn.Size = New System.Drawing.Size(150, 60)
        Me.AuditTrailBtn.TabIndex = 28
        Me.AuditTrailBtn.Text = "Audit Trail"
        Me.AuditTrailBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.AuditTrailBtn.UseVisualStyleBackColor = False
        '
        'MeasurementBtn
        '
        Me.MeasurementBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.MeasurementBtn.Enabled = False
        Me.MeasurementBtn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MeasurementBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.MeasurementBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.MeasurementBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.MeasurementBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.MeasurementBtn.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeasurementBtn.ForeColor = System.Drawing.Color.Black
        Me.MeasurementBtn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MeasurementBtn.ImageIndex = 0
        Me.MeasurementBtn.Location = New System.Drawing.Point(25, 25)
        Me.MeasurementBtn.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasurementBtn.Name = "MeasurementBtn"
        Me.MeasurementBtn.Size = New System.Drawing.Size(150, 60)
        Me.MeasurementBtn.TabIndex = 24
        Me.MeasurementBtn.Text = "Measurement"
        Me.MeasurementBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.MeasurementBtn.UseVisualStyleBackColor = False
        '
        'ReviewBtn
        '
        Me.ReviewBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ReviewBtn.Enabled = False
        Me.ReviewBtn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ReviewBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.ReviewBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.ReviewBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.ReviewBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ReviewBtn.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReviewBtn.ForeColor = System.Drawing.Color.Black
        Me.ReviewBtn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ReviewBtn.ImageIndex = 1
        Me.ReviewBtn.Location = New System.Drawing.Point(200, 25)
        Me.ReviewBtn.Name = "ReviewBtn"
        Me.ReviewBtn.Size = New System.Drawing.Size(150, 60)
        Me.ReviewBtn.TabIndex = 26
        Me.ReviewBtn.Text = "Review"
        Me.ReviewBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ReviewBtn.UseVisualStyleBackColor = False
        '
        'UserBtn
        '
        Me.UserBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.UserBtn.Enabled = False
        Me.UserBtn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.UserBtn.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.UserBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.UserBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Olive
        Me.UserBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.UserBtn.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserBtn.ForeColor = System.Drawing.Color.Black
        Me.UserBtn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.UserBtn.ImageIndex = 3
        Me.UserBtn.Location = New System.Drawing.Point(25, 110)
        Me.UserBtn.Name = "UserBtn"
        Me.UserBtn.Size = New System.Drawing.Size(150, 60)
        Me.UserBtn.TabIndex = 25
        Me.UserBtn.Text = "User Accounts"
        Me.UserBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.UserBtn.UseVisualStyleBackColor = False
        '
        'PageSelection
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(550, 200)
        Me.Controls.Add(Me.InstruBtn)
        Me.Controls.Add(Me.BackupBtn)
        Me.Controls.Add(Me.AuditTrailBtn)
        Me.Controls.Add(Me.MeasurementBtn)
        Me.Controls.Add(Me.ReviewBtn)
        Me.Controls.Add(Me.UserBtn)
        Me.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.Name = "PageSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Menu"
        Me.TransparencyKey = System.Drawing.Color.Crimson
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InstruBtn As System.Windows.Forms.Button
    Friend WithEvents BackupBtn As System.Windows.Forms.Button
    Friend WithEvents AuditTrailBtn As System.Windows.Forms.Button
    Friend WithEvents MeasurementBtn As System.Windows.Forms.Button
    Friend WithEvents ReviewBtn As System.Windows.Forms.Button
    Friend WithEvents UserBtn As System.Windows.Forms.Button
    Private EventsTrailTableAdapter1 As New DataSet2TableAdapters.EventsTrailTableAdapter
End Class
