<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmSpinner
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
        Me.TimerLive = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.TmrNgilang = New System.Windows.Forms.Timer(Me.components)
        Me.PBLoading = New System.Windows.Forms.PictureBox()
        Me.LabelInfo = New System.Windows.Forms.Label()
        CType(Me.PBLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerLive
        '
        Me.TimerLive.Interval = 1000
        '
        'PBLoading
        '
        Me.PBLoading.Location = New System.Drawing.Point(142, 50)
        Me.PBLoading.Name = "PBLoading"
        Me.PBLoading.Size = New System.Drawing.Size(100, 100)
        Me.PBLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBLoading.TabIndex = 0
        Me.PBLoading.TabStop = False
        '
        'LabelInfo
        '
        Me.LabelInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo.ForeColor = System.Drawing.Color.White
        Me.LabelInfo.Location = New System.Drawing.Point(137, 162)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(128, 35)
        Me.LabelInfo.TabIndex = 1
        Me.LabelInfo.Text = "..."
        Me.LabelInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FmSpinner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(459, 314)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.PBLoading)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmSpinner"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FmSpinner"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Black
        CType(Me.PBLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerLive As System.Windows.Forms.Timer
    Friend WithEvents PBLoading As System.Windows.Forms.PictureBox
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents TmrNgilang As System.Windows.Forms.Timer
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
End Class
