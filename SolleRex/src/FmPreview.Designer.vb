<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmPreview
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
        Me.PanelBG2 = New System.Windows.Forms.Panel()
        Me.PBLoading = New System.Windows.Forms.PictureBox()
        Me.LblPreview = New System.Windows.Forms.Label()
        Me.PanelControl = New System.Windows.Forms.Panel()
        Me.PanelSeekBar = New System.Windows.Forms.Panel()
        Me.BtnPlayPause = New System.Windows.Forms.Button()
        Me.BtnAddToPlaylist = New System.Windows.Forms.Button()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNgilang = New System.Windows.Forms.Timer(Me.components)
        Me.TmrSeek = New System.Windows.Forms.Timer(Me.components)
        Me.PanelBG2.SuspendLayout()
        CType(Me.PBLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBG2
        '
        Me.PanelBG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PanelBG2.Controls.Add(Me.PBLoading)
        Me.PanelBG2.Controls.Add(Me.LblPreview)
        Me.PanelBG2.Controls.Add(Me.PanelControl)
        Me.PanelBG2.Location = New System.Drawing.Point(0, 0)
        Me.PanelBG2.Name = "PanelBG2"
        Me.PanelBG2.Size = New System.Drawing.Size(400, 100)
        Me.PanelBG2.TabIndex = 0
        '
        'PBLoading
        '
        Me.PBLoading.BackColor = System.Drawing.Color.Transparent
        Me.PBLoading.Location = New System.Drawing.Point(350, 10)
        Me.PBLoading.Name = "PBLoading"
        Me.PBLoading.Size = New System.Drawing.Size(40, 40)
        Me.PBLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBLoading.TabIndex = 2
        Me.PBLoading.TabStop = False
        Me.PBLoading.Visible = False
        '
        'LblPreview
        '
        Me.LblPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPreview.ForeColor = System.Drawing.Color.White
        Me.LblPreview.Location = New System.Drawing.Point(0, 10)
        Me.LblPreview.Name = "LblPreview"
        Me.LblPreview.Size = New System.Drawing.Size(400, 40)
        Me.LblPreview.TabIndex = 1
        Me.LblPreview.Text = "Preview"
        Me.LblPreview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblPreview.Visible = False
        '
        'PanelControl
        '
        Me.PanelControl.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl.Controls.Add(Me.PanelSeekBar)
        Me.PanelControl.Controls.Add(Me.BtnPlayPause)
        Me.PanelControl.Controls.Add(Me.BtnAddToPlaylist)
        Me.PanelControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(400, 100)
        Me.PanelControl.TabIndex = 0
        '
        'PanelSeekBar
        '
        Me.PanelSeekBar.BackColor = System.Drawing.Color.DimGray
        Me.PanelSeekBar.Location = New System.Drawing.Point(10, 60)
        Me.PanelSeekBar.Name = "PanelSeekBar"
        Me.PanelSeekBar.Size = New System.Drawing.Size(380, 20)
        Me.PanelSeekBar.TabIndex = 2
        '
        'BtnPlayPause
        '
        Me.BtnPlayPause.BackColor = System.Drawing.Color.Transparent
        Me.BtnPlayPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnPlayPause.FlatAppearance.BorderSize = 0
        Me.BtnPlayPause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlayPause.Location = New System.Drawing.Point(340, 10)
        Me.BtnPlayPause.Name = "BtnPlayPause"
        Me.BtnPlayPause.Size = New System.Drawing.Size(50, 40)
        Me.BtnPlayPause.TabIndex = 1
        Me.BtnPlayPause.UseVisualStyleBackColor = False
        '
        'BtnAddToPlaylist
        '
        Me.BtnAddToPlaylist.BackColor = System.Drawing.Color.Black
        Me.BtnAddToPlaylist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddToPlaylist.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddToPlaylist.ForeColor = System.Drawing.Color.White
        Me.BtnAddToPlaylist.Location = New System.Drawing.Point(10, 10)
        Me.BtnAddToPlaylist.Name = "BtnAddToPlaylist"
        Me.BtnAddToPlaylist.Size = New System.Drawing.Size(320, 40)
        Me.BtnAddToPlaylist.TabIndex = 0
        Me.BtnAddToPlaylist.Text = "ADD TO PLAYLIST"
        Me.BtnAddToPlaylist.UseVisualStyleBackColor = False
        '
        'TimerNongol
        '
        '
        'TimerNgilang
        '
        '
        'TmrSeek
        '
        Me.TmrSeek.Interval = 1000
        '
        'FmPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(400, 100)
        Me.Controls.Add(Me.PanelBG2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FmPreview"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Preview"
        Me.PanelBG2.ResumeLayout(False)
        CType(Me.PBLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBG2 As System.Windows.Forms.Panel
    Friend WithEvents PBLoading As System.Windows.Forms.PictureBox
    Friend WithEvents LblPreview As System.Windows.Forms.Label
    Friend WithEvents PanelControl As System.Windows.Forms.Panel
    Friend WithEvents PanelSeekBar As System.Windows.Forms.Panel
    Friend WithEvents BtnPlayPause As System.Windows.Forms.Button
    Friend WithEvents BtnAddToPlaylist As System.Windows.Forms.Button
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents TimerNgilang As System.Windows.Forms.Timer
    Friend WithEvents TmrSeek As System.Windows.Forms.Timer
End Class
