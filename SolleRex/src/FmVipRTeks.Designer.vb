<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmVipRTeks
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
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.LabelRT = New System.Windows.Forms.Label()
        Me.TimerRT = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TimerNongol
        '
        '
        'LabelRT
        '
        Me.LabelRT.AutoSize = True
        Me.LabelRT.ForeColor = System.Drawing.Color.White
        Me.LabelRT.Location = New System.Drawing.Point(12, 21)
        Me.LabelRT.Name = "LabelRT"
        Me.LabelRT.Size = New System.Drawing.Size(39, 13)
        Me.LabelRT.TabIndex = 0
        Me.LabelRT.Text = "Label1"
        '
        'TimerRT
        '
        Me.TimerRT.Interval = 33
        '
        'FmVipRTeks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(777, 67)
        Me.Controls.Add(Me.LabelRT)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmVipRTeks"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmVipRTeks"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents LabelRT As System.Windows.Forms.Label
    Friend WithEvents TimerRT As System.Windows.Forms.Timer
End Class
