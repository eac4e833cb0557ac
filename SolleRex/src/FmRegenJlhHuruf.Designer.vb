<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmRegenJlhHuruf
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
        Me.LblProgres = New System.Windows.Forms.Label()
        Me.BGWRegen = New System.ComponentModel.BackgroundWorker()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.PnlPilihan = New System.Windows.Forms.Panel()
        Me.GBPeriode = New System.Windows.Forms.GroupBox()
        Me.DtpSd = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpDari = New System.Windows.Forms.DateTimePicker()
        Me.CBSemua = New System.Windows.Forms.CheckBox()
        Me.PnlPilihan.SuspendLayout()
        Me.GBPeriode.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblProgres
        '
        Me.LblProgres.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProgres.Location = New System.Drawing.Point(97, 120)
        Me.LblProgres.Name = "LblProgres"
        Me.LblProgres.Size = New System.Drawing.Size(364, 51)
        Me.LblProgres.TabIndex = 0
        Me.LblProgres.Text = "Regen jumlah karakter mandarin..."
        Me.LblProgres.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BGWRegen
        '
        Me.BGWRegen.WorkerReportsProgress = True
        '
        'BtnStart
        '
        Me.BtnStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStart.Location = New System.Drawing.Point(170, 190)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(189, 49)
        Me.BtnStart.TabIndex = 1
        Me.BtnStart.Text = "START"
        Me.BtnStart.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(504, 2)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(50, 50)
        Me.BtnExit.TabIndex = 2
        Me.BtnExit.Text = "X"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'PnlPilihan
        '
        Me.PnlPilihan.BackColor = System.Drawing.Color.Blue
        Me.PnlPilihan.Controls.Add(Me.GBPeriode)
        Me.PnlPilihan.Controls.Add(Me.CBSemua)
        Me.PnlPilihan.Location = New System.Drawing.Point(36, 259)
        Me.PnlPilihan.Name = "PnlPilihan"
        Me.PnlPilihan.Size = New System.Drawing.Size(621, 82)
        Me.PnlPilihan.TabIndex = 3
        '
        'GBPeriode
        '
        Me.GBPeriode.BackColor = System.Drawing.Color.Transparent
        Me.GBPeriode.Controls.Add(Me.DtpSd)
        Me.GBPeriode.Controls.Add(Me.Label1)
        Me.GBPeriode.Controls.Add(Me.DtpDari)
        Me.GBPeriode.Enabled = False
        Me.GBPeriode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBPeriode.ForeColor = System.Drawing.Color.White
        Me.GBPeriode.Location = New System.Drawing.Point(201, 8)
        Me.GBPeriode.Name = "GBPeriode"
        Me.GBPeriode.Size = New System.Drawing.Size(417, 63)
        Me.GBPeriode.TabIndex = 3
        Me.GBPeriode.TabStop = False
        Me.GBPeriode.Text = "Periode"
        '
        'DtpSd
        '
        Me.DtpSd.CustomFormat = "dd-MMM-yyyy"
        Me.DtpSd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpSd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpSd.Location = New System.Drawing.Point(253, 25)
        Me.DtpSd.Name = "DtpSd"
        Me.DtpSd.Size = New System.Drawing.Size(150, 26)
        Me.DtpSd.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(204, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "s/d"
        '
        'DtpDari
        '
        Me.DtpDari.CustomFormat = "dd-MMM-yyyy"
        Me.DtpDari.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDari.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDari.Location = New System.Drawing.Point(20, 25)
        Me.DtpDari.Name = "DtpDari"
        Me.DtpDari.Size = New System.Drawing.Size(158, 26)
        Me.DtpDari.TabIndex = 0
        '
        'CBSemua
        '
        Me.CBSemua.AutoSize = True
        Me.CBSemua.Checked = True
        Me.CBSemua.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSemua.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSemua.Location = New System.Drawing.Point(13, 25)
        Me.CBSemua.Name = "CBSemua"
        Me.CBSemua.Size = New System.Drawing.Size(182, 24)
        Me.CBSemua.TabIndex = 2
        Me.CBSemua.Text = "Semua dari tabel lagu"
        Me.CBSemua.UseVisualStyleBackColor = True
        '
        'FmRegenJlhHuruf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(669, 375)
        Me.Controls.Add(Me.PnlPilihan)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.LblProgres)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmRegenJlhHuruf"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmRegenJlhHuruf"
        Me.PnlPilihan.ResumeLayout(False)
        Me.PnlPilihan.PerformLayout()
        Me.GBPeriode.ResumeLayout(False)
        Me.GBPeriode.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblProgres As System.Windows.Forms.Label
    Friend WithEvents BGWRegen As System.ComponentModel.BackgroundWorker
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents PnlPilihan As System.Windows.Forms.Panel
    Friend WithEvents GBPeriode As System.Windows.Forms.GroupBox
    Friend WithEvents DtpSd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtpDari As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBSemua As System.Windows.Forms.CheckBox
End Class
