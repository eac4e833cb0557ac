<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmRemoveDuplicateEntry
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
        Me.TimerCekMulti = New System.Windows.Forms.Timer(Me.components)
        Me.BGW9 = New System.ComponentModel.BackgroundWorker()
        Me.BGW8 = New System.ComponentModel.BackgroundWorker()
        Me.BGW7 = New System.ComponentModel.BackgroundWorker()
        Me.BGW6 = New System.ComponentModel.BackgroundWorker()
        Me.BGW5 = New System.ComponentModel.BackgroundWorker()
        Me.BGW4 = New System.ComponentModel.BackgroundWorker()
        Me.BGW3 = New System.ComponentModel.BackgroundWorker()
        Me.BGW2 = New System.ComponentModel.BackgroundWorker()
        Me.BGW1 = New System.ComponentModel.BackgroundWorker()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.BGWScanning = New System.ComponentModel.BackgroundWorker()
        Me.LblPersen = New System.Windows.Forms.Label()
        Me.LabelJudul = New System.Windows.Forms.Label()
        Me.LblProgres = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BGW10 = New System.ComponentModel.BackgroundWorker()
        Me.PanelBG = New System.Windows.Forms.Panel()
        Me.BGWMerge = New System.ComponentModel.BackgroundWorker()
        Me.TimerCron = New System.Windows.Forms.Timer(Me.components)
        Me.PanelBG.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerCekMulti
        '
        Me.TimerCekMulti.Interval = 200
        '
        'BGWScanning
        '
        Me.BGWScanning.WorkerReportsProgress = True
        '
        'LblPersen
        '
        Me.LblPersen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPersen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPersen.ForeColor = System.Drawing.Color.White
        Me.LblPersen.Location = New System.Drawing.Point(218, 3)
        Me.LblPersen.Name = "LblPersen"
        Me.LblPersen.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblPersen.Size = New System.Drawing.Size(194, 52)
        Me.LblPersen.TabIndex = 34
        Me.LblPersen.Text = "0/100"
        Me.LblPersen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelJudul
        '
        Me.LabelJudul.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelJudul.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJudul.ForeColor = System.Drawing.Color.White
        Me.LabelJudul.Location = New System.Drawing.Point(119, 3)
        Me.LabelJudul.Name = "LabelJudul"
        Me.LabelJudul.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelJudul.Size = New System.Drawing.Size(93, 52)
        Me.LabelJudul.TabIndex = 33
        Me.LabelJudul.Text = "Remove duplicate entry"
        Me.LabelJudul.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProgres
        '
        Me.LblProgres.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProgres.ForeColor = System.Drawing.Color.White
        Me.LblProgres.Location = New System.Drawing.Point(72, 116)
        Me.LblProgres.Name = "LblProgres"
        Me.LblProgres.Size = New System.Drawing.Size(140, 31)
        Me.LblProgres.TabIndex = 0
        Me.LblProgres.Text = "scanning..."
        Me.LblProgres.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.Color.Blue
        Me.BtnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.ForeColor = System.Drawing.Color.White
        Me.BtnCancel.Location = New System.Drawing.Point(3, 3)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(100, 69)
        Me.BtnCancel.TabIndex = 32
        Me.BtnCancel.Text = "CLOSE"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'PanelBG
        '
        Me.PanelBG.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelBG.Controls.Add(Me.LblPersen)
        Me.PanelBG.Controls.Add(Me.LabelJudul)
        Me.PanelBG.Controls.Add(Me.LblProgres)
        Me.PanelBG.Controls.Add(Me.BtnCancel)
        Me.PanelBG.Location = New System.Drawing.Point(84, 79)
        Me.PanelBG.Name = "PanelBG"
        Me.PanelBG.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.PanelBG.Size = New System.Drawing.Size(420, 162)
        Me.PanelBG.TabIndex = 2
        '
        'BGWMerge
        '
        Me.BGWMerge.WorkerReportsProgress = True
        '
        'FmRemoveDuplicateEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(589, 320)
        Me.Controls.Add(Me.PanelBG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmRemoveDuplicateEntry"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmRemoveDuplicateEntry"
        Me.PanelBG.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerCekMulti As System.Windows.Forms.Timer
    Friend WithEvents BGW9 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW8 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW7 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW6 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW5 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGW1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents BGWScanning As System.ComponentModel.BackgroundWorker
    Friend WithEvents LblPersen As System.Windows.Forms.Label
    Friend WithEvents LabelJudul As System.Windows.Forms.Label
    Friend WithEvents LblProgres As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BGW10 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelBG As System.Windows.Forms.Panel
    Friend WithEvents BGWMerge As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerCron As System.Windows.Forms.Timer
End Class
