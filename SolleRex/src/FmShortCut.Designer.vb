<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmShortCut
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
        Me.PanelUtama = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNgilang = New System.Windows.Forms.Timer(Me.components)
        Me.PanelUtama.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelUtama
        '
        Me.PanelUtama.BackColor = System.Drawing.Color.Transparent
        Me.PanelUtama.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelUtama.Controls.Add(Me.Label1)
        Me.PanelUtama.Location = New System.Drawing.Point(10, 10)
        Me.PanelUtama.Name = "PanelUtama"
        Me.PanelUtama.Size = New System.Drawing.Size(300, 80)
        Me.PanelUtama.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 60)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Vol+"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerNongol
        '
        '
        'TimerNgilang
        '
        '
        'FmShortCut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(4, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(320, 100)
        Me.Controls.Add(Me.PanelUtama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmShortCut"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FmShortCut"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(4, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.PanelUtama.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelUtama As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents TimerNgilang As System.Windows.Forms.Timer
End Class
