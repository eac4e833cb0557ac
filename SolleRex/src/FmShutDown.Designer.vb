<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmShutDown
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
        Me.LblInfoShutDown = New System.Windows.Forms.Label()
        Me.TmrShutDown = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LblInfoShutDown
        '
        Me.LblInfoShutDown.BackColor = System.Drawing.Color.Black
        Me.LblInfoShutDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfoShutDown.ForeColor = System.Drawing.Color.White
        Me.LblInfoShutDown.Location = New System.Drawing.Point(43, 142)
        Me.LblInfoShutDown.Name = "LblInfoShutDown"
        Me.LblInfoShutDown.Size = New System.Drawing.Size(412, 50)
        Me.LblInfoShutDown.TabIndex = 0
        Me.LblInfoShutDown.Text = "Komputer akan dishutdown"
        Me.LblInfoShutDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TmrShutDown
        '
        Me.TmrShutDown.Interval = 1000
        '
        'FmShutDown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(555, 281)
        Me.Controls.Add(Me.LblInfoShutDown)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmShutDown"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmShutDown"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblInfoShutDown As System.Windows.Forms.Label
    Friend WithEvents TmrShutDown As System.Windows.Forms.Timer
End Class
