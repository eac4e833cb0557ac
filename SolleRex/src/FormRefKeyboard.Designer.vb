<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRefKeyboard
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
        Me.LblReferensi = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblReferensi
        '
        Me.LblReferensi.BackColor = System.Drawing.Color.Transparent
        Me.LblReferensi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReferensi.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReferensi.ForeColor = System.Drawing.Color.White
        Me.LblReferensi.Location = New System.Drawing.Point(0, 0)
        Me.LblReferensi.Name = "LblReferensi"
        Me.LblReferensi.Padding = New System.Windows.Forms.Padding(20)
        Me.LblReferensi.Size = New System.Drawing.Size(560, 360)
        Me.LblReferensi.TabIndex = 0
        '
        'FormRefKeyboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(560, 360)
        Me.Controls.Add(Me.LblReferensi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormRefKeyboard"
        Me.Opacity = 0.9R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Keyboard"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents LblReferensi As System.Windows.Forms.Label
End Class
