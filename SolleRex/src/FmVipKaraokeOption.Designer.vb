<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmVipKaraokeOption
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
        Me.LblJudul = New System.Windows.Forms.Label()
        Me.CBTampilkanWaktu = New System.Windows.Forms.CheckBox()
        Me.CBSatuMonitor = New System.Windows.Forms.CheckBox()
        Me.LblDetik = New System.Windows.Forms.Label()
        Me.NUDDetikIklan = New System.Windows.Forms.NumericUpDown()
        Me.BtnSimpan = New System.Windows.Forms.Button()
        Me.BtnTutup = New System.Windows.Forms.Button()
        CType(Me.NUDDetikIklan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblJudul
        '
        Me.LblJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJudul.ForeColor = System.Drawing.Color.White
        Me.LblJudul.Location = New System.Drawing.Point(12, 9)
        Me.LblJudul.Name = "LblJudul"
        Me.LblJudul.Size = New System.Drawing.Size(376, 30)
        Me.LblJudul.TabIndex = 0
        Me.LblJudul.Text = "ROOM OPTION"
        Me.LblJudul.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBTampilkanWaktu
        '
        Me.CBTampilkanWaktu.AutoSize = True
        Me.CBTampilkanWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBTampilkanWaktu.ForeColor = System.Drawing.Color.White
        Me.CBTampilkanWaktu.Location = New System.Drawing.Point(20, 55)
        Me.CBTampilkanWaktu.Name = "CBTampilkanWaktu"
        Me.CBTampilkanWaktu.Size = New System.Drawing.Size(200, 24)
        Me.CBTampilkanWaktu.TabIndex = 1
        Me.CBTampilkanWaktu.Text = "Tampilkan sisa waktu"
        Me.CBTampilkanWaktu.UseVisualStyleBackColor = True
        '
        'CBSatuMonitor
        '
        Me.CBSatuMonitor.AutoSize = True
        Me.CBSatuMonitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSatuMonitor.ForeColor = System.Drawing.Color.White
        Me.CBSatuMonitor.Location = New System.Drawing.Point(20, 90)
        Me.CBSatuMonitor.Name = "CBSatuMonitor"
        Me.CBSatuMonitor.Size = New System.Drawing.Size(200, 24)
        Me.CBSatuMonitor.TabIndex = 2
        Me.CBSatuMonitor.Text = "Mode 1 monitor"
        Me.CBSatuMonitor.UseVisualStyleBackColor = True
        '
        'LblDetik
        '
        Me.LblDetik.AutoSize = True
        Me.LblDetik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetik.ForeColor = System.Drawing.Color.White
        Me.LblDetik.Location = New System.Drawing.Point(16, 127)
        Me.LblDetik.Name = "LblDetik"
        Me.LblDetik.Size = New System.Drawing.Size(160, 20)
        Me.LblDetik.TabIndex = 3
        Me.LblDetik.Text = "Iklan muncul (detik)"
        '
        'NUDDetikIklan
        '
        Me.NUDDetikIklan.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDDetikIklan.Location = New System.Drawing.Point(200, 125)
        Me.NUDDetikIklan.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.NUDDetikIklan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDDetikIklan.Name = "NUDDetikIklan"
        Me.NUDDetikIklan.Size = New System.Drawing.Size(120, 26)
        Me.NUDDetikIklan.TabIndex = 4
        Me.NUDDetikIklan.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'BtnSimpan
        '
        Me.BtnSimpan.BackColor = System.Drawing.Color.Black
        Me.BtnSimpan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSimpan.ForeColor = System.Drawing.Color.White
        Me.BtnSimpan.Location = New System.Drawing.Point(70, 175)
        Me.BtnSimpan.Name = "BtnSimpan"
        Me.BtnSimpan.Size = New System.Drawing.Size(120, 40)
        Me.BtnSimpan.TabIndex = 5
        Me.BtnSimpan.Text = "SAVE"
        Me.BtnSimpan.UseVisualStyleBackColor = False
        '
        'BtnTutup
        '
        Me.BtnTutup.BackColor = System.Drawing.Color.Black
        Me.BtnTutup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTutup.ForeColor = System.Drawing.Color.White
        Me.BtnTutup.Location = New System.Drawing.Point(210, 175)
        Me.BtnTutup.Name = "BtnTutup"
        Me.BtnTutup.Size = New System.Drawing.Size(120, 40)
        Me.BtnTutup.TabIndex = 6
        Me.BtnTutup.Text = "CANCEL"
        Me.BtnTutup.UseVisualStyleBackColor = False
        '
        'FmVipKaraokeOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(400, 230)
        Me.Controls.Add(Me.BtnTutup)
        Me.Controls.Add(Me.BtnSimpan)
        Me.Controls.Add(Me.NUDDetikIklan)
        Me.Controls.Add(Me.LblDetik)
        Me.Controls.Add(Me.CBSatuMonitor)
        Me.Controls.Add(Me.CBTampilkanWaktu)
        Me.Controls.Add(Me.LblJudul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmVipKaraokeOption"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Room Option"
        Me.TopMost = True
        CType(Me.NUDDetikIklan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LblJudul As System.Windows.Forms.Label
    Friend WithEvents CBTampilkanWaktu As System.Windows.Forms.CheckBox
    Friend WithEvents CBSatuMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents LblDetik As System.Windows.Forms.Label
    Friend WithEvents NUDDetikIklan As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnSimpan As System.Windows.Forms.Button
    Friend WithEvents BtnTutup As System.Windows.Forms.Button
End Class
