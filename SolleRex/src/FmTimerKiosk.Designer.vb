<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmTimerKiosk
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
        Me.lblWaktu = New System.Windows.Forms.Label()
        Me.tmrKiosk = New System.Windows.Forms.Timer(Me.components)
        Me.lblAltTime = New System.Windows.Forms.Label()
        Me.lblAltText = New System.Windows.Forms.Label()
        Me.pnlAlternate = New System.Windows.Forms.Panel()
        Me.tmrBlink = New System.Windows.Forms.Timer(Me.components)
        Me.pnlAlternate.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblWaktu
        '
        Me.lblWaktu.BackColor = System.Drawing.Color.Black
        Me.lblWaktu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWaktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaktu.ForeColor = System.Drawing.Color.White
        Me.lblWaktu.Location = New System.Drawing.Point(4, 1)
        Me.lblWaktu.Name = "lblWaktu"
        Me.lblWaktu.Size = New System.Drawing.Size(235, 42)
        Me.lblWaktu.TabIndex = 4
        Me.lblWaktu.Text = "00:00:00"
        Me.lblWaktu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrKiosk
        '
        Me.tmrKiosk.Interval = 500
        '
        'lblAltTime
        '
        Me.lblAltTime.BackColor = System.Drawing.Color.Transparent
        Me.lblAltTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltTime.ForeColor = System.Drawing.Color.White
        Me.lblAltTime.Location = New System.Drawing.Point(109, 0)
        Me.lblAltTime.Name = "lblAltTime"
        Me.lblAltTime.Size = New System.Drawing.Size(122, 39)
        Me.lblAltTime.TabIndex = 1
        Me.lblAltTime.Text = "00:00:00"
        Me.lblAltTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAltText
        '
        Me.lblAltText.BackColor = System.Drawing.Color.Transparent
        Me.lblAltText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltText.ForeColor = System.Drawing.Color.White
        Me.lblAltText.Location = New System.Drawing.Point(0, 0)
        Me.lblAltText.Name = "lblAltText"
        Me.lblAltText.Size = New System.Drawing.Size(108, 39)
        Me.lblAltText.TabIndex = 2
        Me.lblAltText.Text = "Alt Time"
        Me.lblAltText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAlternate
        '
        Me.pnlAlternate.BackColor = System.Drawing.Color.Black
        Me.pnlAlternate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAlternate.Controls.Add(Me.lblAltTime)
        Me.pnlAlternate.Controls.Add(Me.lblAltText)
        Me.pnlAlternate.Location = New System.Drawing.Point(245, 1)
        Me.pnlAlternate.Name = "pnlAlternate"
        Me.pnlAlternate.Size = New System.Drawing.Size(235, 42)
        Me.pnlAlternate.TabIndex = 5
        '
        'tmrBlink
        '
        Me.tmrBlink.Interval = 500
        '
        'FmTimerKiosk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(484, 45)
        Me.Controls.Add(Me.lblWaktu)
        Me.Controls.Add(Me.pnlAlternate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmTimerKiosk"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmTimerKiosk"
        Me.pnlAlternate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWaktu As System.Windows.Forms.Label
    Friend WithEvents tmrKiosk As System.Windows.Forms.Timer
    Friend WithEvents lblAltTime As System.Windows.Forms.Label
    Friend WithEvents lblAltText As System.Windows.Forms.Label
    Friend WithEvents pnlAlternate As System.Windows.Forms.Panel
    Friend WithEvents tmrBlink As System.Windows.Forms.Timer
End Class
