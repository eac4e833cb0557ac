<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmIdleVhl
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
        Me.TmrNongol = New System.Windows.Forms.Timer(Me.components)
        Me.TmrSS = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TmrSS
        '
        Me.TmrSS.Interval = 33
        '
        'FmIdleVhl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(386, 232)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmIdleVhl"
        Me.Opacity = 0R
        Me.Text = "FmIdleVhl"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TmrNongol As System.Windows.Forms.Timer
    Friend WithEvents TmrSS As System.Windows.Forms.Timer
End Class
