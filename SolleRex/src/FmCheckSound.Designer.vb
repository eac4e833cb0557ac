<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmCheckSound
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
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LblInfo
        '
        Me.LblInfo.BackColor = System.Drawing.Color.Transparent
        Me.LblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo.ForeColor = System.Drawing.Color.White
        Me.LblInfo.Location = New System.Drawing.Point(0, 0)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(738, 80)
        Me.LblInfo.TabIndex = 0
        Me.LblInfo.Text = "ROOM : CHECK SOUND"
        Me.LblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerNongol
        '
        '
        'FmCheckSound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(738, 80)
        Me.Controls.Add(Me.LblInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmCheckSound"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FmCheckSound"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
End Class
