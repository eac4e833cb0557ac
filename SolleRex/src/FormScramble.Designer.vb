<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormScramble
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
        Me.PnlScramble = New DblBufferPanel()
        Me.PnlDalam = New System.Windows.Forms.Panel()
        Me.TmrScramble = New System.Windows.Forms.Timer(Me.components)
        Me.BGWScramble = New System.ComponentModel.BackgroundWorker()
        Me.PnlScramble.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlScramble
        '
        Me.PnlScramble.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PnlScramble.Controls.Add(Me.PnlDalam)
        Me.PnlScramble.Location = New System.Drawing.Point(79, 138)
        Me.PnlScramble.Name = "PnlScramble"
        Me.PnlScramble.Size = New System.Drawing.Size(215, 100)
        Me.PnlScramble.TabIndex = 0
        '
        'PnlDalam
        '
        Me.PnlDalam.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PnlDalam.Location = New System.Drawing.Point(0, 2)
        Me.PnlDalam.Name = "PnlDalam"
        Me.PnlDalam.Size = New System.Drawing.Size(20, 96)
        Me.PnlDalam.TabIndex = 1
        '
        'FormScramble
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(445, 420)
        Me.Controls.Add(Me.PnlScramble)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormScramble"
        Me.Opacity = 0.9R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlScramble.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlScramble As DblBufferPanel
    Friend WithEvents PnlDalam As System.Windows.Forms.Panel
    Friend WithEvents TmrScramble As System.Windows.Forms.Timer
    Friend WithEvents BGWScramble As System.ComponentModel.BackgroundWorker
End Class
