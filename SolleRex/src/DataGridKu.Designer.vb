<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridKu
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.LabelAtas = New System.Windows.Forms.Label()
        Me.LabelBawah = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelAtas
        '
        Me.LabelAtas.Location = New System.Drawing.Point(41, 0)
        Me.LabelAtas.Name = "LabelAtas"
        Me.LabelAtas.Size = New System.Drawing.Size(100, 23)
        Me.LabelAtas.TabIndex = 0
        Me.LabelAtas.Text = "Judul"
        Me.LabelAtas.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'LabelBawah
        '
        Me.LabelBawah.Location = New System.Drawing.Point(114, 40)
        Me.LabelBawah.Name = "LabelBawah"
        Me.LabelBawah.Size = New System.Drawing.Size(100, 23)
        Me.LabelBawah.TabIndex = 1
        Me.LabelBawah.Text = "Penyanyi"
        Me.LabelBawah.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DataGridKu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.LabelBawah)
        Me.Controls.Add(Me.LabelAtas)
        Me.DoubleBuffered = True
        Me.MinimumSize = New System.Drawing.Size(200, 40)
        Me.Name = "DataGridKu"
        Me.Size = New System.Drawing.Size(387, 75)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelAtas As System.Windows.Forms.Label
    Friend WithEvents LabelBawah As System.Windows.Forms.Label

End Class
