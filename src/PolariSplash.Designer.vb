<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PolariSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PolariSplash))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplashClose = New System.Windows.Forms.Button
        Me.Version = New System.Windows.Forms.Label
        Me.PolariLogo = New System.Windows.Forms.PictureBox
        Me.ForgotPasswordBtn = New System.Windows.Forms.CheckBox
        Me.UsernameEntry = New System.Windows.Forms.TextBox
        Me.PasswordEntry = New System.Windows.Forms.MaskedTextBox
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.LoginBtn = New System.Windows.Forms.Button
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.PolariPicture = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SplashToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PolariLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PolariPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.SplashClose)
        Me.Panel1.Controls.Add(Me.Version)
        Me.Panel1.Controls.Add(Me.PolariLogo)
        Me.Panel1.Controls.Add(Me.ForgotPasswordBtn)
        Me.Panel1.Controls.Add(Me.UsernameEntry)
        Me.Panel1.Controls.Add(Me.PasswordEntry)
        Me.Panel1.Controls.Add(Me.UsernameLabel)
        Me.Panel1.Controls.Add(Me.LoginBtn)
        Me.Panel1.Controls.Add(Me.PasswordLabel)
        Me.Panel1.Location = New System.Drawing.Point(410, 10)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(280, 360)
        Me.Panel1.TabIndex = 9
        '
        'SplashClose
        '
        Me.SplashClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplashClose.BackColor = System.Drawing.Color.Transparent
        Me.SplashClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SplashClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.SplashClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SplashClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SplashClose.Font = New System.Drawing.Font("Book Antiqua", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplashClose.ForeColor = System.Drawing.Color.White
        Me.SplashClose.Location = New System.Drawing.Point(231, 335)
        Me.SplashClose.Margin = New System.Windows.Forms.Padding(0)
        Me.SplashClose.Name = "SplashClose"
        Me.SplashClose.Size = New System.Drawing.Size(48, 24)
        Me.SplashClose.TabIndex = 17
        Me.SplashClose.Text = "Close"
        Me.SplashToolTip.SetToolTip(Me.SplashClose, "Close")
        Me.SplashClose.UseVisualStyleBackColor = False
        Me.SplashClose.Visible = False
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Location = New System.Drawing.Point(227, 69)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(0, 20)
        Me.Version.TabIndex = 15
        '
        'PolariLogo
        '
        Me.PolariLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PolariLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PolariLogo.ErrorImage = Nothing
        Me.PolariLogo.Image = CType(resources.GetObject("PolariLogo.Image"), System.Drawing.Image)
        Me.PolariLogo.InitialImage = Nothing
        Me.PolariLogo.Location = New System.Drawing.Point(6, 3)
        Me.PolariLogo.Name = "PolariLogo"
        Me.PolariLogo.Size = New System.Drawing.Size(267, 61)
        Me.PolariLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PolariLogo.TabIndex = 14
        Me.PolariLogo.TabStop = False
        '
        'ForgotPasswordBtn
        '
        Me.ForgotPasswordBtn.AutoSize = True
        Me.ForgotPasswordBtn.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForgotPasswordBtn.ForeColor = System.Drawing.Color.White
        Me.ForgotPasswordBtn.Location = New System.Drawing.Point(58, 268)
        Me.ForgotPasswordBtn.Name = "ForgotPasswordBtn"
        Me.ForgotPasswordBtn.Size = New System.Drawing.Size(149, 24)
        Me.ForgotPasswordBtn.TabIndex = 13
        Me.ForgotPasswordBtn.Text = "Forgot Password"
        Me.SplashToolTip.SetToolTip(Me.ForgotPasswordBtn, "Tick if password is forgotten")
        Me.ForgotPasswordBtn.UseVisualStyleBackColor = True
        '
        'UsernameEntry
        '
        Me.UsernameEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UsernameEntry.BackColor = System.Drawing.SystemColors.Window
        Me.UsernameEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsernameEntry.Font = New System.Drawing.Font("Book Antiqua", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameEntry.Location = New System.Drawing.Point(57, 107)
        Me.UsernameEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UsernameEntry.MaxLength = 50
        Me.UsernameEntry.Name = "UsernameEntry"
        Me.UsernameEntry.Size = New System.Drawing.Size(177, 26)
        Me.UsernameEntry.TabIndex = 8
        Me.SplashToolTip.SetToolTip(Me.UsernameEntry, "Enter electronic signature(login name)")
        '
        'PasswordEntry
        '
        Me.PasswordEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordEntry.AsciiOnly = True
        Me.PasswordEntry.BackColor = System.Drawing.SystemColors.Window
        Me.PasswordEntry.BeepOnError = True
        Me.PasswordEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PasswordEntry.Font = New System.Drawing.Font("Book Antiqua", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordEntry.Location = New System.Drawing.Point(57, 171)
        Me.PasswordEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PasswordEntry.Name = "PasswordEntry"
        Me.PasswordEntry.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordEntry.Size = New System.Drawing.Size(177, 26)
        Me.PasswordEntry.TabIndex = 10
        Me.SplashToolTip.SetToolTip(Me.PasswordEntry, "Enter password")
        Me.PasswordEntry.UseSystemPasswordChar = True
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UsernameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsernameLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameLabel.ForeColor = System.Drawing.Color.White
        Me.UsernameLabel.Location = New System.Drawing.Point(53, 83)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(182, 20)
        Me.UsernameLabel.TabIndex = 9
        Me.UsernameLabel.Text = "Electronic Signature"
        '
        'LoginBtn
        '
        Me.LoginBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoginBtn.BackColor = System.Drawing.Color.Gainsboro
        Me.LoginBtn.Font = New System.Drawing.Font("Book Antiqua", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginBtn.ForeColor = System.Drawing.Color.Black
        Me.LoginBtn.Location = New System.Drawing.Point(147, 210)
        Me.LoginBtn.Margin = New System.Windows.Forms.Padding(1)
        Me.LoginBtn.Name = "LoginBtn"
        Me.LoginBtn.Size = New System.Drawing.Size(88, 44)
        Me.LoginBtn.TabIndex = 11
        Me.LoginBtn.Text = "Login"
        Me.SplashToolTip.SetToolTip(Me.LoginBtn, "Click here to login")
        Me.LoginBtn.UseVisualStyleBackColor = False
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.PasswordLabel.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.ForeColor = System.Drawing.Color.White
        Me.PasswordLabel.Location = New System.Drawing.Point(53, 147)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(79, 20)
        Me.PasswordLabel.TabIndex = 12
        Me.PasswordLabel.Text = "Password"
        '
        'PolariPicture
        '
        Me.PolariPicture.BackColor = System.Drawing.Color.Transparent
        Me.PolariPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PolariPicture.ErrorImage = Nothing
        Me.PolariPicture.Image = CType(resources.GetObject("PolariPicture.Image"), System.Drawing.Image)
        Me.PolariPicture.InitialImage = Nothing
        Me.PolariPicture.Location = New System.Drawing.Point(10, 10)
        Me.PolariPicture.Margin = New System.Windows.Forms.Padding(0)
        Me.PolariPicture.Name = "PolariPicture"
        Me.PolariPicture.Size = New System.Drawing.Size(400, 360)
        Me.PolariPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PolariPicture.TabIndex = 10
        Me.PolariPicture.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(419, 328)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(180, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'PolariSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(698, 378)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PolariPicture)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PolariSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PolariLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PolariPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents PolariLogo As System.Windows.Forms.PictureBox
    Friend WithEvents ForgotPasswordBtn As System.Windows.Forms.CheckBox
    Friend WithEvents UsernameEntry As System.Windows.Forms.TextBox
    Friend WithEvents PasswordEntry As System.Windows.Forms.MaskedTextBox
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents LoginBtn As System.Windows.Forms.Button
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents PolariPicture As System.Windows.Forms.PictureBox
    Friend WithEvents SplashClose As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SplashToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LoginDisableTimer As System.Windows.Forms.Timer
End Class
