<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRT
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
        Me.LblScroll = New System.Windows.Forms.Label()
        Me.LblNowPlay = New System.Windows.Forms.Label()
        Me.LblNext = New System.Windows.Forms.Label()
        Me.TmrLiveRT = New System.Windows.Forms.Timer(Me.components)
        Me.TmrScroll = New System.Windows.Forms.Timer(Me.components)
        Me.TmrNongol = New System.Windows.Forms.Timer(Me.components)
        Me.TmrN1 = New System.Windows.Forms.Timer(Me.components)
        Me.TmrT1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LblScroll
        '
        Me.LblScroll.AutoSize = True
        Me.LblScroll.ForeColor = System.Drawing.Color.White
        Me.LblScroll.Location = New System.Drawing.Point(184, 65)
        Me.LblScroll.Name = "LblScroll"
        Me.LblScroll.Size = New System.Drawing.Size(66, 13)
        Me.LblScroll.TabIndex = 0
        Me.LblScroll.Text = "running Text"
        '
        'LblNowPlay
        '
        Me.LblNowPlay.AutoSize = True
        Me.LblNowPlay.ForeColor = System.Drawing.Color.White
        Me.LblNowPlay.Location = New System.Drawing.Point(41, 65)
        Me.LblNowPlay.Name = "LblNowPlay"
        Me.LblNowPlay.Size = New System.Drawing.Size(58, 13)
        Me.LblNowPlay.TabIndex = 1
        Me.LblNowPlay.Text = "Now Play :"
        '
        'LblNext
        '
        Me.LblNext.AutoSize = True
        Me.LblNext.ForeColor = System.Drawing.Color.White
        Me.LblNext.Location = New System.Drawing.Point(478, 77)
        Me.LblNext.Name = "LblNext"
        Me.LblNext.Size = New System.Drawing.Size(38, 13)
        Me.LblNext.TabIndex = 2
        Me.LblNext.Text = "Next : "
        '
        'TmrLiveRT
        '
        Me.TmrLiveRT.Interval = 2500
        '
        'TmrScroll
        '
        Me.TmrScroll.Interval = 1000
        '
        'FormRT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(615, 139)
        Me.Controls.Add(Me.LblNext)
        Me.Controls.Add(Me.LblNowPlay)
        Me.Controls.Add(Me.LblScroll)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormRT"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblScroll As System.Windows.Forms.Label
    Friend WithEvents LblNowPlay As System.Windows.Forms.Label
    Friend WithEvents LblNext As System.Windows.Forms.Label
    Friend WithEvents TmrLiveRT As System.Windows.Forms.Timer
    Friend WithEvents TmrScroll As System.Windows.Forms.Timer
    Friend WithEvents TmrNongol As System.Windows.Forms.Timer
    Friend WithEvents TmrN1 As System.Windows.Forms.Timer
    Friend WithEvents TmrT1 As System.Windows.Forms.Timer
End Class
