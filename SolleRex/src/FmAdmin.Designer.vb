<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAdmin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FmAdmin2 = New System.Windows.Forms.Panel()
        Me.GBBoom = New System.Windows.Forms.GroupBox()
        Me.LblPathBoom = New System.Windows.Forms.Label()
        Me.BtnBrowse = New System.Windows.Forms.Button()
        Me.CBBoomEnable = New System.Windows.Forms.CheckBox()
        Me.CBCloneView = New System.Windows.Forms.CheckBox()
        Me.BtnKioskModeSetup = New System.Windows.Forms.Button()
        Me.PanelPassword = New System.Windows.Forms.Panel()
        Me.TBPassword = New System.Windows.Forms.TextBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.BtnOption = New System.Windows.Forms.Button()
        Me.BtnLisensi = New System.Windows.Forms.Button()
        Me.BtnDatabase = New System.Windows.Forms.Button()
        Me.BtnCloseJaldaLia = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.TmrNongol = New System.Windows.Forms.Timer(Me.components)
        Me.FmAdmin2.SuspendLayout()
        Me.GBBoom.SuspendLayout()
        Me.PanelPassword.SuspendLayout()
        Me.SuspendLayout()
        '
        'FmAdmin2
        '
        Me.FmAdmin2.BackColor = System.Drawing.Color.Transparent
        Me.FmAdmin2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FmAdmin2.Controls.Add(Me.GBBoom)
        Me.FmAdmin2.Controls.Add(Me.CBCloneView)
        Me.FmAdmin2.Controls.Add(Me.BtnKioskModeSetup)
        Me.FmAdmin2.Controls.Add(Me.PanelPassword)
        Me.FmAdmin2.Controls.Add(Me.BtnOption)
        Me.FmAdmin2.Controls.Add(Me.BtnLisensi)
        Me.FmAdmin2.Controls.Add(Me.BtnDatabase)
        Me.FmAdmin2.Controls.Add(Me.BtnCloseJaldaLia)
        Me.FmAdmin2.Location = New System.Drawing.Point(12, 12)
        Me.FmAdmin2.Name = "FmAdmin2"
        Me.FmAdmin2.Size = New System.Drawing.Size(514, 317)
        Me.FmAdmin2.TabIndex = 13
        '
        'GBBoom
        '
        Me.GBBoom.Controls.Add(Me.LblPathBoom)
        Me.GBBoom.Controls.Add(Me.BtnBrowse)
        Me.GBBoom.Controls.Add(Me.CBBoomEnable)
        Me.GBBoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBBoom.ForeColor = System.Drawing.Color.White
        Me.GBBoom.Location = New System.Drawing.Point(36, 235)
        Me.GBBoom.Name = "GBBoom"
        Me.GBBoom.Size = New System.Drawing.Size(396, 66)
        Me.GBBoom.TabIndex = 34
        Me.GBBoom.TabStop = False
        Me.GBBoom.Text = "Video Boom"
        Me.GBBoom.Visible = False
        '
        'LblPathBoom
        '
        Me.LblPathBoom.AutoSize = True
        Me.LblPathBoom.Location = New System.Drawing.Point(86, 26)
        Me.LblPathBoom.Name = "LblPathBoom"
        Me.LblPathBoom.Size = New System.Drawing.Size(57, 20)
        Me.LblPathBoom.TabIndex = 2
        Me.LblPathBoom.Text = "Label1"
        '
        'BtnBrowse
        '
        Me.BtnBrowse.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.BtnBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.BtnBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBrowse.Location = New System.Drawing.Point(297, 16)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(93, 41)
        Me.BtnBrowse.TabIndex = 1
        Me.BtnBrowse.Text = "BROWSE"
        Me.BtnBrowse.UseVisualStyleBackColor = True
        '
        'CBBoomEnable
        '
        Me.CBBoomEnable.AutoSize = True
        Me.CBBoomEnable.Location = New System.Drawing.Point(6, 25)
        Me.CBBoomEnable.Name = "CBBoomEnable"
        Me.CBBoomEnable.Size = New System.Drawing.Size(78, 24)
        Me.CBBoomEnable.TabIndex = 0
        Me.CBBoomEnable.Text = "Enable"
        Me.CBBoomEnable.UseVisualStyleBackColor = True
        '
        'CBCloneView
        '
        Me.CBCloneView.AutoSize = True
        Me.CBCloneView.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBCloneView.ForeColor = System.Drawing.Color.White
        Me.CBCloneView.Location = New System.Drawing.Point(283, 194)
        Me.CBCloneView.Name = "CBCloneView"
        Me.CBCloneView.Size = New System.Drawing.Size(203, 35)
        Me.CBCloneView.TabIndex = 33
        Me.CBCloneView.Text = "CLONE VIEW"
        Me.CBCloneView.UseVisualStyleBackColor = True
        Me.CBCloneView.Visible = False
        '
        'BtnKioskModeSetup
        '
        Me.BtnKioskModeSetup.BackColor = System.Drawing.Color.Black
        Me.BtnKioskModeSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnKioskModeSetup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnKioskModeSetup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnKioskModeSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnKioskModeSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnKioskModeSetup.ForeColor = System.Drawing.Color.White
        Me.BtnKioskModeSetup.Location = New System.Drawing.Point(325, 148)
        Me.BtnKioskModeSetup.Name = "BtnKioskModeSetup"
        Me.BtnKioskModeSetup.Size = New System.Drawing.Size(143, 40)
        Me.BtnKioskModeSetup.TabIndex = 32
        Me.BtnKioskModeSetup.TabStop = False
        Me.BtnKioskModeSetup.Text = "KIOSK MODE SETUP"
        Me.BtnKioskModeSetup.UseVisualStyleBackColor = False
        '
        'PanelPassword
        '
        Me.PanelPassword.BackColor = System.Drawing.Color.DarkBlue
        Me.PanelPassword.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelPassword.Controls.Add(Me.TBPassword)
        Me.PanelPassword.Controls.Add(Me.LabelPassword)
        Me.PanelPassword.Location = New System.Drawing.Point(203, 12)
        Me.PanelPassword.Name = "PanelPassword"
        Me.PanelPassword.Size = New System.Drawing.Size(159, 94)
        Me.PanelPassword.TabIndex = 31
        '
        'TBPassword
        '
        Me.TBPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBPassword.Location = New System.Drawing.Point(28, 38)
        Me.TBPassword.Name = "TBPassword"
        Me.TBPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBPassword.Size = New System.Drawing.Size(100, 31)
        Me.TBPassword.TabIndex = 1
        Me.TBPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPassword.ForeColor = System.Drawing.Color.White
        Me.LabelPassword.Location = New System.Drawing.Point(23, 10)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(134, 25)
        Me.LabelPassword.TabIndex = 0
        Me.LabelPassword.Text = "PASSWORD"
        '
        'BtnOption
        '
        Me.BtnOption.BackColor = System.Drawing.Color.Black
        Me.BtnOption.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnOption.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOption.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnOption.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOption.ForeColor = System.Drawing.Color.White
        Me.BtnOption.Location = New System.Drawing.Point(36, 58)
        Me.BtnOption.Name = "BtnOption"
        Me.BtnOption.Size = New System.Drawing.Size(143, 40)
        Me.BtnOption.TabIndex = 30
        Me.BtnOption.TabStop = False
        Me.BtnOption.Text = "OPTION"
        Me.BtnOption.UseVisualStyleBackColor = False
        '
        'BtnLisensi
        '
        Me.BtnLisensi.BackColor = System.Drawing.Color.Black
        Me.BtnLisensi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnLisensi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLisensi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLisensi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLisensi.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLisensi.ForeColor = System.Drawing.Color.White
        Me.BtnLisensi.Location = New System.Drawing.Point(36, 104)
        Me.BtnLisensi.Name = "BtnLisensi"
        Me.BtnLisensi.Size = New System.Drawing.Size(143, 40)
        Me.BtnLisensi.TabIndex = 29
        Me.BtnLisensi.TabStop = False
        Me.BtnLisensi.Text = "LISENSI"
        Me.BtnLisensi.UseVisualStyleBackColor = False
        '
        'BtnDatabase
        '
        Me.BtnDatabase.BackColor = System.Drawing.Color.Black
        Me.BtnDatabase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnDatabase.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDatabase.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDatabase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDatabase.ForeColor = System.Drawing.Color.White
        Me.BtnDatabase.Location = New System.Drawing.Point(36, 12)
        Me.BtnDatabase.Name = "BtnDatabase"
        Me.BtnDatabase.Size = New System.Drawing.Size(143, 40)
        Me.BtnDatabase.TabIndex = 28
        Me.BtnDatabase.TabStop = False
        Me.BtnDatabase.Text = "DATABASE"
        Me.BtnDatabase.UseVisualStyleBackColor = False
        '
        'BtnCloseJaldaLia
        '
        Me.BtnCloseJaldaLia.BackColor = System.Drawing.Color.Black
        Me.BtnCloseJaldaLia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnCloseJaldaLia.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCloseJaldaLia.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCloseJaldaLia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseJaldaLia.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCloseJaldaLia.ForeColor = System.Drawing.Color.White
        Me.BtnCloseJaldaLia.Location = New System.Drawing.Point(18, 150)
        Me.BtnCloseJaldaLia.Name = "BtnCloseJaldaLia"
        Me.BtnCloseJaldaLia.Size = New System.Drawing.Size(261, 40)
        Me.BtnCloseJaldaLia.TabIndex = 27
        Me.BtnCloseJaldaLia.TabStop = False
        Me.BtnCloseJaldaLia.Text = "CLOSE JALDALIA"
        Me.BtnCloseJaldaLia.UseVisualStyleBackColor = False
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.Black
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.White
        Me.BtnClose.Location = New System.Drawing.Point(483, 36)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(60, 60)
        Me.BtnClose.TabIndex = 28
        Me.BtnClose.TabStop = False
        Me.BtnClose.Text = "X"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'TmrNongol
        '
        '
        'FmAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(626, 341)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.FmAdmin2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmAdmin"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.FmAdmin2.ResumeLayout(False)
        Me.FmAdmin2.PerformLayout()
        Me.GBBoom.ResumeLayout(False)
        Me.GBBoom.PerformLayout()
        Me.PanelPassword.ResumeLayout(False)
        Me.PanelPassword.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FmAdmin2 As System.Windows.Forms.Panel
    Friend WithEvents BtnCloseJaldaLia As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TmrNongol As Timer
    Friend WithEvents BtnDatabase As System.Windows.Forms.Button
    Friend WithEvents BtnLisensi As System.Windows.Forms.Button
    Friend WithEvents BtnOption As System.Windows.Forms.Button
    Friend WithEvents PanelPassword As System.Windows.Forms.Panel
    Friend WithEvents TBPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents BtnKioskModeSetup As System.Windows.Forms.Button
    Friend WithEvents CBCloneView As CheckBox
    Friend WithEvents GBBoom As GroupBox
    Friend WithEvents BtnBrowse As Button
    Friend WithEvents CBBoomEnable As CheckBox
    Friend WithEvents LblPathBoom As Label
End Class
