<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmVersion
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
        Me.LblKet1 = New System.Windows.Forms.Label()
        Me.LblExt1 = New System.Windows.Forms.Label()
        Me.LblExt2 = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnUtama = New System.Windows.Forms.Button()
        Me.BtnE1 = New System.Windows.Forms.Button()
        Me.LblVUtama = New System.Windows.Forms.Label()
        Me.LblVE1 = New System.Windows.Forms.Label()
        Me.LblVE2 = New System.Windows.Forms.Label()
        Me.BtnE2 = New System.Windows.Forms.Button()
        Me.BGWBacaVersi = New System.ComponentModel.BackgroundWorker()
        Me.BGWE1 = New System.ComponentModel.BackgroundWorker()
        Me.BGWE2 = New System.ComponentModel.BackgroundWorker()
        Me.BGWUtama = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'LblKet1
        '
        Me.LblKet1.AutoSize = True
        Me.LblKet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKet1.ForeColor = System.Drawing.Color.White
        Me.LblKet1.Location = New System.Drawing.Point(12, 21)
        Me.LblKet1.Name = "LblKet1"
        Me.LblKet1.Size = New System.Drawing.Size(158, 25)
        Me.LblKet1.TabIndex = 0
        Me.LblKet1.Text = "Program utama"
        '
        'LblExt1
        '
        Me.LblExt1.AutoSize = True
        Me.LblExt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExt1.ForeColor = System.Drawing.Color.White
        Me.LblExt1.Location = New System.Drawing.Point(12, 69)
        Me.LblExt1.Name = "LblExt1"
        Me.LblExt1.Size = New System.Drawing.Size(61, 25)
        Me.LblExt1.TabIndex = 1
        Me.LblExt1.Text = "Ext 1"
        '
        'LblExt2
        '
        Me.LblExt2.AutoSize = True
        Me.LblExt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExt2.ForeColor = System.Drawing.Color.White
        Me.LblExt2.Location = New System.Drawing.Point(12, 117)
        Me.LblExt2.Name = "LblExt2"
        Me.LblExt2.Size = New System.Drawing.Size(61, 25)
        Me.LblExt2.TabIndex = 2
        Me.LblExt2.Text = "Ext 2"
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(318, 196)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(112, 38)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnUtama
        '
        Me.BtnUtama.Location = New System.Drawing.Point(176, 24)
        Me.BtnUtama.Name = "BtnUtama"
        Me.BtnUtama.Size = New System.Drawing.Size(112, 25)
        Me.BtnUtama.TabIndex = 4
        Me.BtnUtama.Text = "UPDATE"
        Me.BtnUtama.UseVisualStyleBackColor = True
        Me.BtnUtama.Visible = False
        '
        'BtnE1
        '
        Me.BtnE1.Location = New System.Drawing.Point(176, 73)
        Me.BtnE1.Name = "BtnE1"
        Me.BtnE1.Size = New System.Drawing.Size(112, 25)
        Me.BtnE1.TabIndex = 5
        Me.BtnE1.Text = "UPDATE"
        Me.BtnE1.UseVisualStyleBackColor = True
        Me.BtnE1.Visible = False
        '
        'LblVUtama
        '
        Me.LblVUtama.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVUtama.ForeColor = System.Drawing.Color.White
        Me.LblVUtama.Location = New System.Drawing.Point(294, 25)
        Me.LblVUtama.Name = "LblVUtama"
        Me.LblVUtama.Size = New System.Drawing.Size(383, 48)
        Me.LblVUtama.TabIndex = 6
        Me.LblVUtama.Text = "..."
        '
        'LblVE1
        '
        Me.LblVE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVE1.ForeColor = System.Drawing.Color.White
        Me.LblVE1.Location = New System.Drawing.Point(294, 73)
        Me.LblVE1.Name = "LblVE1"
        Me.LblVE1.Size = New System.Drawing.Size(402, 60)
        Me.LblVE1.TabIndex = 7
        Me.LblVE1.Text = "..."
        '
        'LblVE2
        '
        Me.LblVE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVE2.ForeColor = System.Drawing.Color.White
        Me.LblVE2.Location = New System.Drawing.Point(294, 122)
        Me.LblVE2.Name = "LblVE2"
        Me.LblVE2.Size = New System.Drawing.Size(402, 48)
        Me.LblVE2.TabIndex = 8
        Me.LblVE2.Text = "..."
        '
        'BtnE2
        '
        Me.BtnE2.Location = New System.Drawing.Point(176, 120)
        Me.BtnE2.Name = "BtnE2"
        Me.BtnE2.Size = New System.Drawing.Size(112, 25)
        Me.BtnE2.TabIndex = 9
        Me.BtnE2.Text = "UPDATE"
        Me.BtnE2.UseVisualStyleBackColor = True
        Me.BtnE2.Visible = False
        '
        'BGWBacaVersi
        '
        '
        'BGWE1
        '
        '
        'BGWE2
        '
        '
        'BGWUtama
        '
        '
        'FmVersion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(708, 246)
        Me.Controls.Add(Me.BtnE2)
        Me.Controls.Add(Me.LblVE2)
        Me.Controls.Add(Me.LblVE1)
        Me.Controls.Add(Me.LblVUtama)
        Me.Controls.Add(Me.BtnE1)
        Me.Controls.Add(Me.BtnUtama)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.LblExt2)
        Me.Controls.Add(Me.LblExt1)
        Me.Controls.Add(Me.LblKet1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FmVersion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JaldaLia Updater"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblKet1 As System.Windows.Forms.Label
    Friend WithEvents LblExt1 As System.Windows.Forms.Label
    Friend WithEvents LblExt2 As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnUtama As System.Windows.Forms.Button
    Friend WithEvents BtnE1 As System.Windows.Forms.Button
    Friend WithEvents LblVUtama As System.Windows.Forms.Label
    Friend WithEvents LblVE1 As System.Windows.Forms.Label
    Friend WithEvents LblVE2 As System.Windows.Forms.Label
    Friend WithEvents BtnE2 As System.Windows.Forms.Button
    Friend WithEvents BGWBacaVersi As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWE1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWE2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWUtama As System.ComponentModel.BackgroundWorker
End Class
