<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmOke86Lv0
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
        Me.PanelMenuUtama = New System.Windows.Forms.Panel()
        Me.PanelJudulMenu = New System.Windows.Forms.Panel()
        Me.LblJudul = New System.Windows.Forms.Label()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.PanelJudulMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMenuUtama
        '
        Me.PanelMenuUtama.BackColor = System.Drawing.Color.Transparent
        Me.PanelMenuUtama.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMenuUtama.Location = New System.Drawing.Point(142, 187)
        Me.PanelMenuUtama.Name = "PanelMenuUtama"
        Me.PanelMenuUtama.Size = New System.Drawing.Size(200, 100)
        Me.PanelMenuUtama.TabIndex = 1
        '
        'PanelJudulMenu
        '
        Me.PanelJudulMenu.BackColor = System.Drawing.Color.Crimson
        Me.PanelJudulMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelJudulMenu.Controls.Add(Me.LblJudul)
        Me.PanelJudulMenu.Location = New System.Drawing.Point(33, 12)
        Me.PanelJudulMenu.Name = "PanelJudulMenu"
        Me.PanelJudulMenu.Size = New System.Drawing.Size(439, 98)
        Me.PanelJudulMenu.TabIndex = 3
        '
        'LblJudul
        '
        Me.LblJudul.AutoSize = True
        Me.LblJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJudul.ForeColor = System.Drawing.Color.White
        Me.LblJudul.Location = New System.Drawing.Point(16, 31)
        Me.LblJudul.Name = "LblJudul"
        Me.LblJudul.Size = New System.Drawing.Size(209, 33)
        Me.LblJudul.TabIndex = 0
        Me.LblJudul.Text = "MENU UTAMA"
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.Transparent
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnBack.FlatAppearance.BorderSize = 0
        Me.BtnBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBack.Location = New System.Drawing.Point(21, 116)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(93, 64)
        Me.BtnBack.TabIndex = 4
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'FmOke86Lv0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(878, 299)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.PanelJudulMenu)
        Me.Controls.Add(Me.PanelMenuUtama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmOke86Lv0"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmOke86Lv0"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.PanelJudulMenu.ResumeLayout(False)
        Me.PanelJudulMenu.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMenuUtama As System.Windows.Forms.Panel
    Friend WithEvents PanelJudulMenu As System.Windows.Forms.Panel
    Friend WithEvents LblJudul As System.Windows.Forms.Label
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
End Class
