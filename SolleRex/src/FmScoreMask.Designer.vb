<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmScoreMask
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
        Me.lblSkor = New System.Windows.Forms.Label()
        Me.lblInfoSkor = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblSkor
        '
        Me.lblSkor.BackColor = System.Drawing.Color.Transparent
        Me.lblSkor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSkor.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkor.ForeColor = System.Drawing.Color.White
        Me.lblSkor.Location = New System.Drawing.Point(183, 45)
        Me.lblSkor.Name = "lblSkor"
        Me.lblSkor.Size = New System.Drawing.Size(216, 162)
        Me.lblSkor.TabIndex = 22
        Me.lblSkor.Text = "100"
        Me.lblSkor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfoSkor
        '
        Me.lblInfoSkor.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoSkor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInfoSkor.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoSkor.ForeColor = System.Drawing.Color.White
        Me.lblInfoSkor.Location = New System.Drawing.Point(-61, 223)
        Me.lblInfoSkor.Name = "lblInfoSkor"
        Me.lblInfoSkor.Size = New System.Drawing.Size(709, 116)
        Me.lblInfoSkor.TabIndex = 23
        Me.lblInfoSkor.Text = "Your Score"
        Me.lblInfoSkor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FmScoreMask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(730, 410)
        Me.Controls.Add(Me.lblSkor)
        Me.Controls.Add(Me.lblInfoSkor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmScoreMask"
        Me.Text = "FmScoreMask"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSkor As Label
    Friend WithEvents lblInfoSkor As Label
End Class
