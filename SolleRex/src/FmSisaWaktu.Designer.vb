<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmSisaWaktu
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
        Me.LblWaktu = New System.Windows.Forms.Label()
        Me.TmrBlinkBlink = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LblWaktu
        '
        Me.LblWaktu.BackColor = System.Drawing.Color.Transparent
        Me.LblWaktu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWaktu.ForeColor = System.Drawing.Color.White
        Me.LblWaktu.Location = New System.Drawing.Point(0, 0)
        Me.LblWaktu.Name = "LblWaktu"
        Me.LblWaktu.Size = New System.Drawing.Size(300, 40)
        Me.LblWaktu.TabIndex = 0
        Me.LblWaktu.Text = "00:00"
        Me.LblWaktu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TmrBlinkBlink
        '
        '
        'FmSisaWaktu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(300, 40)
        Me.Controls.Add(Me.LblWaktu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmSisaWaktu"
        Me.Opacity = 0.8R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Waktu"
        Me.TransparencyKey = System.Drawing.Color.Black
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblWaktu As System.Windows.Forms.Label
    Friend WithEvents TmrBlinkBlink As System.Windows.Forms.Timer
End Class
