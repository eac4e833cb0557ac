<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormScroll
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
        Me.TmrKudatas = New System.Windows.Forms.Timer(Me.components)
        Me.TmrKuteruh = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNgilang = New System.Windows.Forms.Timer(Me.components)
        Me.TimerLive = New System.Windows.Forms.Timer(Me.components)
        Me.PnlScrollAll = New System.Windows.Forms.Panel()
        Me.BtnDown = New System.Windows.Forms.Button()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.BtnScroll = New System.Windows.Forms.Panel()
        Me.PnlScrollAll.SuspendLayout()
        Me.SuspendLayout()
        '
        'TmrKudatas
        '
        Me.TmrKudatas.Interval = 500
        '
        'TmrKuteruh
        '
        Me.TmrKuteruh.Interval = 500
        '
        'TimerNongol
        '
        '
        'TimerNgilang
        '
        '
        'TimerLive
        '
        Me.TimerLive.Interval = 1000
        '
        'PnlScrollAll
        '
        Me.PnlScrollAll.BackColor = System.Drawing.Color.Blue
        Me.PnlScrollAll.Controls.Add(Me.BtnDown)
        Me.PnlScrollAll.Controls.Add(Me.BtnUp)
        Me.PnlScrollAll.Controls.Add(Me.BtnScroll)
        Me.PnlScrollAll.Location = New System.Drawing.Point(68, 59)
        Me.PnlScrollAll.Name = "PnlScrollAll"
        Me.PnlScrollAll.Size = New System.Drawing.Size(200, 117)
        Me.PnlScrollAll.TabIndex = 30
        '
        'BtnDown
        '
        Me.BtnDown.BackColor = System.Drawing.Color.Blue
        Me.BtnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDown.ForeColor = System.Drawing.Color.White
        Me.BtnDown.Location = New System.Drawing.Point(52, 11)
        Me.BtnDown.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(31, 43)
        Me.BtnDown.TabIndex = 1
        Me.BtnDown.Text = "▼"
        Me.BtnDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnDown.UseVisualStyleBackColor = False
        '
        'BtnUp
        '
        Me.BtnUp.BackColor = System.Drawing.Color.Blue
        Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUp.ForeColor = System.Drawing.Color.White
        Me.BtnUp.Location = New System.Drawing.Point(8, 13)
        Me.BtnUp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(31, 43)
        Me.BtnUp.TabIndex = 0
        Me.BtnUp.Text = "▲"
        Me.BtnUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnUp.UseVisualStyleBackColor = False
        '
        'BtnScroll
        '
        Me.BtnScroll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BtnScroll.Location = New System.Drawing.Point(10, 71)
        Me.BtnScroll.Name = "BtnScroll"
        Me.BtnScroll.Size = New System.Drawing.Size(53, 33)
        Me.BtnScroll.TabIndex = 2
        '
        'FormScroll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(9, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(333, 348)
        Me.Controls.Add(Me.PnlScrollAll)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormScroll"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FormScroll"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(8, Byte), Integer), CType(CType(9, Byte), Integer))
        Me.PnlScrollAll.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnDown As System.Windows.Forms.Button
    Friend WithEvents BtnUp As System.Windows.Forms.Button
    Friend WithEvents TmrKudatas As System.Windows.Forms.Timer
    Friend WithEvents TmrKuteruh As System.Windows.Forms.Timer
    Friend WithEvents BtnScroll As System.Windows.Forms.Panel
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents TimerNgilang As System.Windows.Forms.Timer
    Friend WithEvents TimerLive As System.Windows.Forms.Timer
    Friend WithEvents PnlScrollAll As System.Windows.Forms.Panel
End Class
