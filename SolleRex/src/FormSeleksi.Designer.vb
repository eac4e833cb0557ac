<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSeleksi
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
        Me.PanelProses = New System.Windows.Forms.Panel()
        Me.LabelScanning = New System.Windows.Forms.Label()
        Me.LabelReport = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.LabelProses = New System.Windows.Forms.Label()
        Me.ProgressBarProses = New System.Windows.Forms.ProgressBar()
        Me.TimerPreProses = New System.Windows.Forms.Timer(Me.components)
        Me.BGWProses = New System.ComponentModel.BackgroundWorker()
        Me.PanelProses.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelProses
        '
        Me.PanelProses.BackColor = System.Drawing.Color.Black
        Me.PanelProses.Controls.Add(Me.LabelScanning)
        Me.PanelProses.Controls.Add(Me.LabelReport)
        Me.PanelProses.Controls.Add(Me.ButtonCancel)
        Me.PanelProses.Controls.Add(Me.LabelProses)
        Me.PanelProses.Controls.Add(Me.ProgressBarProses)
        Me.PanelProses.Location = New System.Drawing.Point(90, 160)
        Me.PanelProses.Name = "PanelProses"
        Me.PanelProses.Size = New System.Drawing.Size(447, 113)
        Me.PanelProses.TabIndex = 1
        '
        'LabelScanning
        '
        Me.LabelScanning.AutoSize = True
        Me.LabelScanning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScanning.Location = New System.Drawing.Point(19, 32)
        Me.LabelScanning.Name = "LabelScanning"
        Me.LabelScanning.Size = New System.Drawing.Size(71, 16)
        Me.LabelScanning.TabIndex = 5
        Me.LabelScanning.Text = "scanning..."
        Me.LabelScanning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelReport
        '
        Me.LabelReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReport.Location = New System.Drawing.Point(135, 64)
        Me.LabelReport.Name = "LabelReport"
        Me.LabelReport.Size = New System.Drawing.Size(225, 29)
        Me.LabelReport.TabIndex = 3
        Me.LabelReport.Text = "0/0"
        Me.LabelReport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonCancel
        '
        Me.ButtonCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCancel.Location = New System.Drawing.Point(369, 5)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "CANCEL"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'LabelProses
        '
        Me.LabelProses.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProses.Location = New System.Drawing.Point(123, 18)
        Me.LabelProses.Name = "LabelProses"
        Me.LabelProses.Size = New System.Drawing.Size(168, 29)
        Me.LabelProses.TabIndex = 1
        Me.LabelProses.Text = "Proses"
        Me.LabelProses.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBarProses
        '
        Me.ProgressBarProses.Location = New System.Drawing.Point(22, 51)
        Me.ProgressBarProses.Name = "ProgressBarProses"
        Me.ProgressBarProses.Size = New System.Drawing.Size(422, 10)
        Me.ProgressBarProses.TabIndex = 0
        '
        'TimerPreProses
        '
        '
        'BGWProses
        '
        Me.BGWProses.WorkerReportsProgress = True
        '
        'FormSeleksi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(627, 432)
        Me.Controls.Add(Me.PanelProses)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormSeleksi"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.PanelProses.ResumeLayout(False)
        Me.PanelProses.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelProses As System.Windows.Forms.Panel
    Friend WithEvents LabelScanning As System.Windows.Forms.Label
    Friend WithEvents LabelReport As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents LabelProses As System.Windows.Forms.Label
    Friend WithEvents ProgressBarProses As System.Windows.Forms.ProgressBar
    Friend WithEvents TimerPreProses As System.Windows.Forms.Timer
    Friend WithEvents BGWProses As System.ComponentModel.BackgroundWorker
End Class
