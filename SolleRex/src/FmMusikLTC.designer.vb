<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmMusikLTC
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
        Me.PanelVid = New System.Windows.Forms.Panel()
        Me.TimerRende = New System.Windows.Forms.Timer(Me.components)
        Me.BGWPlayVideo = New System.ComponentModel.BackgroundWorker()
        Me.BGWCekIndeksLagu = New System.ComponentModel.BackgroundWorker()
        Me.PanelAud = New System.Windows.Forms.Panel()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.PanelAud2 = New System.Windows.Forms.Panel()
        Me.BGWUpdateFavCountVIP = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'PanelVid
        '
        Me.PanelVid.BackColor = System.Drawing.Color.Transparent
        Me.PanelVid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelVid.Location = New System.Drawing.Point(40, 48)
        Me.PanelVid.Name = "PanelVid"
        Me.PanelVid.Size = New System.Drawing.Size(124, 99)
        Me.PanelVid.TabIndex = 0
        '
        'TimerRende
        '
        Me.TimerRende.Interval = 1000
        '
        'PanelAud
        '
        Me.PanelAud.BackColor = System.Drawing.Color.Transparent
        Me.PanelAud.Enabled = False
        Me.PanelAud.Location = New System.Drawing.Point(225, 48)
        Me.PanelAud.Name = "PanelAud"
        Me.PanelAud.Size = New System.Drawing.Size(124, 99)
        Me.PanelAud.TabIndex = 1
        Me.PanelAud.Visible = False
        '
        'PanelAud2
        '
        Me.PanelAud2.BackColor = System.Drawing.Color.Transparent
        Me.PanelAud2.Enabled = False
        Me.PanelAud2.Location = New System.Drawing.Point(225, 174)
        Me.PanelAud2.Name = "PanelAud2"
        Me.PanelAud2.Size = New System.Drawing.Size(124, 99)
        Me.PanelAud2.TabIndex = 3
        Me.PanelAud2.Visible = False
        '
        'FmMusikLTC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(501, 364)
        Me.Controls.Add(Me.PanelAud2)
        Me.Controls.Add(Me.PanelAud)
        Me.Controls.Add(Me.PanelVid)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmMusikLTC"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelVid As System.Windows.Forms.Panel
    Friend WithEvents TimerRende As System.Windows.Forms.Timer
    Friend WithEvents BGWPlayVideo As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWCekIndeksLagu As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerNgilang As System.Windows.Forms.Timer
    Friend WithEvents PanelAud As System.Windows.Forms.Panel
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents PanelAud2 As System.Windows.Forms.Panel
    Friend WithEvents BGWUpdateFavCountVIP As System.ComponentModel.BackgroundWorker
End Class
