<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmTeksLock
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
        Me.PanelAtas = New System.Windows.Forms.Panel()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.PanelAtas.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelAtas
        '
        Me.PanelAtas.BackColor = System.Drawing.Color.Transparent
        Me.PanelAtas.Controls.Add(Me.LabelStatus)
        Me.PanelAtas.Location = New System.Drawing.Point(113, 0)
        Me.PanelAtas.Name = "PanelAtas"
        Me.PanelAtas.Size = New System.Drawing.Size(513, 80)
        Me.PanelAtas.TabIndex = 4
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatus.ForeColor = System.Drawing.Color.White
        Me.LabelStatus.Location = New System.Drawing.Point(24, 11)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(457, 55)
        Me.LabelStatus.TabIndex = 1
        Me.LabelStatus.Text = "PLEASE CHECK-IN"
        Me.LabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerNongol
        '
        '
        'FmTeksLock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(738, 80)
        Me.Controls.Add(Me.PanelAtas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmTeksLock"
        Me.Opacity = 0R
        Me.Text = "FmTeksLock"
        Me.PanelAtas.ResumeLayout(False)
        Me.PanelAtas.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelAtas As System.Windows.Forms.Panel
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
End Class
