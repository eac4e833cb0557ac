<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmFlag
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
        Me.PanelMenu = New System.Windows.Forms.Panel()
        Me.PnlShdMn = New System.Windows.Forms.Panel()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSeekBar = New System.Windows.Forms.Timer(Me.components)
        Me.TmrLive = New System.Windows.Forms.Timer(Me.components)
        Me.PanelMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMenu
        '
        Me.PanelMenu.BackColor = System.Drawing.Color.Black
        Me.PanelMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMenu.Controls.Add(Me.PnlShdMn)
        Me.PanelMenu.Location = New System.Drawing.Point(26, 12)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(106, 86)
        Me.PanelMenu.TabIndex = 0
        '
        'PnlShdMn
        '
        Me.PnlShdMn.BackColor = System.Drawing.Color.Transparent
        Me.PnlShdMn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlShdMn.Location = New System.Drawing.Point(27, 19)
        Me.PnlShdMn.Name = "PnlShdMn"
        Me.PnlShdMn.Size = New System.Drawing.Size(30, 37)
        Me.PnlShdMn.TabIndex = 35
        '
        'TimerNongol
        '
        '
        'TimerSeekBar
        '
        Me.TimerSeekBar.Interval = 1000
        '
        'TmrLive
        '
        Me.TmrLive.Interval = 33
        '
        'FmFlag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(694, 367)
        Me.Controls.Add(Me.PanelMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmFlag"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PanelMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMenu As System.Windows.Forms.Panel
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents PnlShdMn As System.Windows.Forms.Panel
    Friend WithEvents TimerSeekBar As System.Windows.Forms.Timer
    Friend WithEvents TmrLive As System.Windows.Forms.Timer
End Class
