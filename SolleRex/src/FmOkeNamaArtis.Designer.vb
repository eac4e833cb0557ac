<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmOkeNamaArtis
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
		Me.LblFilter = New System.Windows.Forms.Label()
		Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
		Me.LabelHalaman = New System.Windows.Forms.Label()
		Me.PanelAtas = New System.Windows.Forms.Panel()
		Me.BtnDn = New System.Windows.Forms.Button()
		Me.BtnUp = New System.Windows.Forms.Button()
		Me.PanelAtas.SuspendLayout()
		Me.SuspendLayout()
		'
		'LblFilter
		'
		Me.LblFilter.AutoSize = True
		Me.LblFilter.BackColor = System.Drawing.Color.Transparent
		Me.LblFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblFilter.ForeColor = System.Drawing.Color.White
		Me.LblFilter.Location = New System.Drawing.Point(3, 18)
		Me.LblFilter.Name = "LblFilter"
		Me.LblFilter.Size = New System.Drawing.Size(129, 55)
		Me.LblFilter.TabIndex = 3
		Me.LblFilter.Text = "Filter"
		Me.LblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TimerNongol
		'
		'
		'LabelHalaman
		'
		Me.LabelHalaman.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LabelHalaman.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelHalaman.ForeColor = System.Drawing.Color.White
		Me.LabelHalaman.Location = New System.Drawing.Point(252, 8)
		Me.LabelHalaman.Name = "LabelHalaman"
		Me.LabelHalaman.Size = New System.Drawing.Size(136, 57)
		Me.LabelHalaman.TabIndex = 4
		Me.LabelHalaman.Text = "PAGE 1/10000"
		Me.LabelHalaman.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PanelAtas
		'
		Me.PanelAtas.AutoSize = True
		Me.PanelAtas.BackColor = System.Drawing.Color.Transparent
		Me.PanelAtas.Controls.Add(Me.BtnDn)
		Me.PanelAtas.Controls.Add(Me.BtnUp)
		Me.PanelAtas.Controls.Add(Me.LblFilter)
		Me.PanelAtas.Controls.Add(Me.LabelHalaman)
		Me.PanelAtas.Location = New System.Drawing.Point(12, 36)
		Me.PanelAtas.Name = "PanelAtas"
		Me.PanelAtas.Size = New System.Drawing.Size(585, 73)
		Me.PanelAtas.TabIndex = 5
		'
		'BtnDn
		'
		Me.BtnDn.BackColor = System.Drawing.Color.Transparent
		Me.BtnDn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.BtnDn.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnDn.ForeColor = System.Drawing.Color.White
		Me.BtnDn.Location = New System.Drawing.Point(464, 8)
		Me.BtnDn.Name = "BtnDn"
		Me.BtnDn.Size = New System.Drawing.Size(63, 57)
		Me.BtnDn.TabIndex = 6
		Me.BtnDn.Text = "▼"
		Me.BtnDn.UseVisualStyleBackColor = False
		'
		'BtnUp
		'
		Me.BtnUp.BackColor = System.Drawing.Color.Transparent
		Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.BtnUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnUp.ForeColor = System.Drawing.Color.White
		Me.BtnUp.Location = New System.Drawing.Point(395, 8)
		Me.BtnUp.Name = "BtnUp"
		Me.BtnUp.Size = New System.Drawing.Size(63, 57)
		Me.BtnUp.TabIndex = 5
		Me.BtnUp.Text = "▲"
		Me.BtnUp.UseVisualStyleBackColor = False
		'
		'FmOkeNamaArtis
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Black
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ClientSize = New System.Drawing.Size(655, 338)
		Me.Controls.Add(Me.PanelAtas)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "FmOkeNamaArtis"
		Me.Opacity = 0R
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.Text = "FmOkeNamaArtis"
		Me.PanelAtas.ResumeLayout(False)
		Me.PanelAtas.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents LblFilter As Label
	Friend WithEvents TimerNongol As Timer
	Friend WithEvents LabelHalaman As Label
	Friend WithEvents PanelAtas As Panel
	Friend WithEvents BtnDn As Button
	Friend WithEvents BtnUp As Button
End Class
