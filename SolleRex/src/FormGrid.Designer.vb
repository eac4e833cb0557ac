Partial Class FormGrid
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGrid))
        Me.PanelTabelPlayList = New System.Windows.Forms.Panel()
        Me.PanelTabelLagu = New System.Windows.Forms.Panel()
        Me.PanelTombol = New System.Windows.Forms.Panel()
        Me.TimerScroll = New System.Windows.Forms.Timer(Me.components)
        Me.PanelAtas = New System.Windows.Forms.Panel()
        Me.PanelKeyboard = New System.Windows.Forms.Panel()
        Me.PanelPencarian = New System.Windows.Forms.Panel()
        Me.PanelTombolPlayList = New System.Windows.Forms.Panel()
        Me.TimerScrollPL = New System.Windows.Forms.Timer(Me.components)
        Me.BGWFilter = New System.ComponentModel.BackgroundWorker()
        Me.BGWNextFilter = New System.ComponentModel.BackgroundWorker()
        Me.PanelControl = New System.Windows.Forms.Panel()
        Me.PanelPreview = New System.Windows.Forms.Panel()
        Me.PnlScrollAll = New System.Windows.Forms.Panel()
        Me.PnlKibodKitik = New System.Windows.Forms.Panel()
        Me.TmrIdle = New System.Windows.Forms.Timer(Me.components)
        Me.BGWLoadDaftarUpdate = New System.ComponentModel.BackgroundWorker()
        Me.BGwCariYT = New System.ComponentModel.BackgroundWorker()
        Me.PanelTombolCircle = New System.Windows.Forms.Panel()
        Me.BtnControl = New System.Windows.Forms.Button()
        Me.BtnPreview = New System.Windows.Forms.Button()
        Me.BtnFileExplore = New System.Windows.Forms.Button()
        Me.BtnSavePL = New System.Windows.Forms.Button()
        Me.BtnCloud = New System.Windows.Forms.Button()
        Me.BtnLokal = New System.Windows.Forms.Button()
        Me.PnlCtrlCircle = New System.Windows.Forms.Panel()
        Me.PnlMore = New System.Windows.Forms.Panel()
        Me.LabelVidLength = New System.Windows.Forms.Label()
        Me.LabelTimePos = New System.Windows.Forms.Label()
        Me.BtnRM90 = New System.Windows.Forms.Button()
        Me.BtnR90 = New System.Windows.Forms.Button()
        Me.SBBalance = New System.Windows.Forms.Panel()
        Me.SBSeek = New System.Windows.Forms.Panel()
        Me.PnlBalance = New System.Windows.Forms.Panel()
        Me.PnlSBSeek = New System.Windows.Forms.Panel()
        Me.PnlPitch = New System.Windows.Forms.Panel()
        Me.LblPitch = New System.Windows.Forms.Label()
        Me.BtnPitchDn = New System.Windows.Forms.Button()
        Me.BtnPitchUp = New System.Windows.Forms.Button()
        Me.PnlVolume = New System.Windows.Forms.Panel()
        Me.LblVolume = New System.Windows.Forms.Label()
        Me.BtnVolMin = New System.Windows.Forms.Button()
        Me.BtnVolUp = New System.Windows.Forms.Button()
        Me.BtnVocal = New System.Windows.Forms.Button()
        Me.BtnIP = New System.Windows.Forms.Button()
        Me.BtnSoundEffect = New System.Windows.Forms.Button()
        Me.BtnSkor = New System.Windows.Forms.Button()
        Me.BtnRepeatC = New System.Windows.Forms.Button()
        Me.BtnNextC = New System.Windows.Forms.Button()
        Me.BtnPlayC = New System.Windows.Forms.Button()
        Me.PnlIPBarCode = New System.Windows.Forms.Panel()
        Me.PBQRCode = New System.Windows.Forms.PictureBox()
        Me.LblIP = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TimerPreviewCircle = New System.Windows.Forms.Timer(Me.components)
        Me.CMSPlayList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BGWCWVIP = New System.ComponentModel.BackgroundWorker()
        Me.PanelTblMenu = New System.Windows.Forms.Panel()
        Me.PanelHelp = New System.Windows.Forms.Panel()
        Me.GridSeret = New SolleRex.DataGridKu()
        Me.PnlUserVhl = New System.Windows.Forms.Panel()
        Me.PnlLblKaraokeVhl = New System.Windows.Forms.Panel()
        Me.PnlLblSearchVhl = New System.Windows.Forms.Panel()
        Me.PanelTombolCircle.SuspendLayout()
        Me.PnlCtrlCircle.SuspendLayout()
        Me.PnlMore.SuspendLayout()
        Me.PnlPitch.SuspendLayout()
        Me.PnlVolume.SuspendLayout()
        Me.PnlIPBarCode.SuspendLayout()
        CType(Me.PBQRCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSPlayList.SuspendLayout()
        Me.PnlUserVhl.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTabelPlayList
        '
        Me.PanelTabelPlayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTabelPlayList.Location = New System.Drawing.Point(432, 222)
        Me.PanelTabelPlayList.Name = "PanelTabelPlayList"
        Me.PanelTabelPlayList.Size = New System.Drawing.Size(54, 35)
        Me.PanelTabelPlayList.TabIndex = 9
        '
        'PanelTabelLagu
        '
        Me.PanelTabelLagu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTabelLagu.Location = New System.Drawing.Point(24, 97)
        Me.PanelTabelLagu.Name = "PanelTabelLagu"
        Me.PanelTabelLagu.Size = New System.Drawing.Size(237, 160)
        Me.PanelTabelLagu.TabIndex = 12
        '
        'PanelTombol
        '
        Me.PanelTombol.BackColor = System.Drawing.Color.Transparent
        Me.PanelTombol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTombol.Location = New System.Drawing.Point(353, 97)
        Me.PanelTombol.Name = "PanelTombol"
        Me.PanelTombol.Size = New System.Drawing.Size(58, 49)
        Me.PanelTombol.TabIndex = 14
        '
        'PanelAtas
        '
        Me.PanelAtas.BackColor = System.Drawing.Color.Transparent
        Me.PanelAtas.Location = New System.Drawing.Point(12, 12)
        Me.PanelAtas.Name = "PanelAtas"
        Me.PanelAtas.Size = New System.Drawing.Size(659, 55)
        Me.PanelAtas.TabIndex = 19
        '
        'PanelKeyboard
        '
        Me.PanelKeyboard.BackColor = System.Drawing.Color.Transparent
        Me.PanelKeyboard.Location = New System.Drawing.Point(716, 191)
        Me.PanelKeyboard.Name = "PanelKeyboard"
        Me.PanelKeyboard.Size = New System.Drawing.Size(58, 56)
        Me.PanelKeyboard.TabIndex = 20
        '
        'PanelPencarian
        '
        Me.PanelPencarian.BackColor = System.Drawing.Color.Transparent
        Me.PanelPencarian.Location = New System.Drawing.Point(230, 262)
        Me.PanelPencarian.Name = "PanelPencarian"
        Me.PanelPencarian.Size = New System.Drawing.Size(134, 54)
        Me.PanelPencarian.TabIndex = 21
        '
        'PanelTombolPlayList
        '
        Me.PanelTombolPlayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTombolPlayList.Location = New System.Drawing.Point(642, 109)
        Me.PanelTombolPlayList.Name = "PanelTombolPlayList"
        Me.PanelTombolPlayList.Size = New System.Drawing.Size(85, 37)
        Me.PanelTombolPlayList.TabIndex = 22
        '
        'PanelControl
        '
        Me.PanelControl.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl.Location = New System.Drawing.Point(398, 279)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(63, 41)
        Me.PanelControl.TabIndex = 23
        '
        'PanelPreview
        '
        Me.PanelPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.PanelPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPreview.Location = New System.Drawing.Point(451, 73)
        Me.PanelPreview.Name = "PanelPreview"
        Me.PanelPreview.Size = New System.Drawing.Size(129, 73)
        Me.PanelPreview.TabIndex = 28
        '
        'PnlScrollAll
        '
        Me.PnlScrollAll.BackColor = System.Drawing.Color.Transparent
        Me.PnlScrollAll.Location = New System.Drawing.Point(226, 384)
        Me.PnlScrollAll.Name = "PnlScrollAll"
        Me.PnlScrollAll.Size = New System.Drawing.Size(50, 56)
        Me.PnlScrollAll.TabIndex = 29
        '
        'PnlKibodKitik
        '
        Me.PnlKibodKitik.BackColor = System.Drawing.Color.Transparent
        Me.PnlKibodKitik.Location = New System.Drawing.Point(303, 212)
        Me.PnlKibodKitik.Name = "PnlKibodKitik"
        Me.PnlKibodKitik.Size = New System.Drawing.Size(99, 35)
        Me.PnlKibodKitik.TabIndex = 30
        Me.PnlKibodKitik.Visible = False
        '
        'TmrIdle
        '
        Me.TmrIdle.Interval = 1000
        '
        'PanelTombolCircle
        '
        Me.PanelTombolCircle.BackColor = System.Drawing.Color.Transparent
        Me.PanelTombolCircle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTombolCircle.Controls.Add(Me.BtnControl)
        Me.PanelTombolCircle.Controls.Add(Me.BtnPreview)
        Me.PanelTombolCircle.Controls.Add(Me.BtnFileExplore)
        Me.PanelTombolCircle.Controls.Add(Me.BtnSavePL)
        Me.PanelTombolCircle.Controls.Add(Me.BtnCloud)
        Me.PanelTombolCircle.Controls.Add(Me.BtnLokal)
        Me.PanelTombolCircle.Location = New System.Drawing.Point(285, 164)
        Me.PanelTombolCircle.Name = "PanelTombolCircle"
        Me.PanelTombolCircle.Size = New System.Drawing.Size(330, 26)
        Me.PanelTombolCircle.TabIndex = 31
        '
        'BtnControl
        '
        Me.BtnControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnControl.FlatAppearance.BorderSize = 0
        Me.BtnControl.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnControl.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnControl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnControl.Location = New System.Drawing.Point(232, 3)
        Me.BtnControl.Name = "BtnControl"
        Me.BtnControl.Size = New System.Drawing.Size(35, 19)
        Me.BtnControl.TabIndex = 5
        Me.BtnControl.Text = "Control"
        Me.BtnControl.UseVisualStyleBackColor = True
        '
        'BtnPreview
        '
        Me.BtnPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPreview.FlatAppearance.BorderSize = 0
        Me.BtnPreview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnPreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreview.Location = New System.Drawing.Point(166, 3)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(35, 19)
        Me.BtnPreview.TabIndex = 4
        Me.BtnPreview.Text = "Preview"
        Me.BtnPreview.UseVisualStyleBackColor = True
        '
        'BtnFileExplore
        '
        Me.BtnFileExplore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnFileExplore.FlatAppearance.BorderSize = 0
        Me.BtnFileExplore.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnFileExplore.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnFileExplore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFileExplore.Location = New System.Drawing.Point(126, 3)
        Me.BtnFileExplore.Name = "BtnFileExplore"
        Me.BtnFileExplore.Size = New System.Drawing.Size(35, 19)
        Me.BtnFileExplore.TabIndex = 3
        Me.BtnFileExplore.Text = "File explore"
        Me.BtnFileExplore.UseVisualStyleBackColor = True
        '
        'BtnSavePL
        '
        Me.BtnSavePL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSavePL.FlatAppearance.BorderSize = 0
        Me.BtnSavePL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnSavePL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnSavePL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSavePL.Location = New System.Drawing.Point(85, 3)
        Me.BtnSavePL.Name = "BtnSavePL"
        Me.BtnSavePL.Size = New System.Drawing.Size(35, 19)
        Me.BtnSavePL.TabIndex = 2
        Me.BtnSavePL.Text = "Save PL"
        Me.BtnSavePL.UseVisualStyleBackColor = True
        '
        'BtnCloud
        '
        Me.BtnCloud.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnCloud.FlatAppearance.BorderSize = 0
        Me.BtnCloud.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnCloud.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnCloud.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloud.Location = New System.Drawing.Point(44, 3)
        Me.BtnCloud.Name = "BtnCloud"
        Me.BtnCloud.Size = New System.Drawing.Size(35, 19)
        Me.BtnCloud.TabIndex = 1
        Me.BtnCloud.Text = "Cloud"
        Me.BtnCloud.UseVisualStyleBackColor = True
        '
        'BtnLokal
        '
        Me.BtnLokal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnLokal.FlatAppearance.BorderSize = 0
        Me.BtnLokal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnLokal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnLokal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLokal.Location = New System.Drawing.Point(3, 3)
        Me.BtnLokal.Name = "BtnLokal"
        Me.BtnLokal.Size = New System.Drawing.Size(35, 19)
        Me.BtnLokal.TabIndex = 0
        Me.BtnLokal.Text = "Local"
        Me.BtnLokal.UseVisualStyleBackColor = True
        '
        'PnlCtrlCircle
        '
        Me.PnlCtrlCircle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlCtrlCircle.Controls.Add(Me.PnlMore)
        Me.PnlCtrlCircle.Controls.Add(Me.PnlPitch)
        Me.PnlCtrlCircle.Controls.Add(Me.PnlVolume)
        Me.PnlCtrlCircle.Controls.Add(Me.BtnVocal)
        Me.PnlCtrlCircle.Controls.Add(Me.BtnIP)
        Me.PnlCtrlCircle.Controls.Add(Me.BtnSoundEffect)
        Me.PnlCtrlCircle.Controls.Add(Me.BtnSkor)
        Me.PnlCtrlCircle.Controls.Add(Me.BtnRepeatC)
        Me.PnlCtrlCircle.Controls.Add(Me.BtnNextC)
        Me.PnlCtrlCircle.Controls.Add(Me.BtnPlayC)
        Me.PnlCtrlCircle.Location = New System.Drawing.Point(342, 339)
        Me.PnlCtrlCircle.Name = "PnlCtrlCircle"
        Me.PnlCtrlCircle.Size = New System.Drawing.Size(385, 101)
        Me.PnlCtrlCircle.TabIndex = 32
        Me.PnlCtrlCircle.Visible = False
        '
        'PnlMore
        '
        Me.PnlMore.BackColor = System.Drawing.Color.Transparent
        Me.PnlMore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlMore.Controls.Add(Me.LabelVidLength)
        Me.PnlMore.Controls.Add(Me.LabelTimePos)
        Me.PnlMore.Controls.Add(Me.BtnRM90)
        Me.PnlMore.Controls.Add(Me.BtnR90)
        Me.PnlMore.Controls.Add(Me.SBBalance)
        Me.PnlMore.Controls.Add(Me.SBSeek)
        Me.PnlMore.Controls.Add(Me.PnlBalance)
        Me.PnlMore.Controls.Add(Me.PnlSBSeek)
        Me.PnlMore.Location = New System.Drawing.Point(104, 55)
        Me.PnlMore.Name = "PnlMore"
        Me.PnlMore.Size = New System.Drawing.Size(180, 43)
        Me.PnlMore.TabIndex = 37
        '
        'LabelVidLength
        '
        Me.LabelVidLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVidLength.ForeColor = System.Drawing.Color.White
        Me.LabelVidLength.Location = New System.Drawing.Point(126, 27)
        Me.LabelVidLength.Name = "LabelVidLength"
        Me.LabelVidLength.Size = New System.Drawing.Size(68, 24)
        Me.LabelVidLength.TabIndex = 41
        Me.LabelVidLength.Text = "00:00:00"
        Me.LabelVidLength.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTimePos
        '
        Me.LabelTimePos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTimePos.ForeColor = System.Drawing.Color.White
        Me.LabelTimePos.Location = New System.Drawing.Point(130, 5)
        Me.LabelTimePos.Name = "LabelTimePos"
        Me.LabelTimePos.Size = New System.Drawing.Size(68, 24)
        Me.LabelTimePos.TabIndex = 40
        Me.LabelTimePos.Text = "00:00:00"
        Me.LabelTimePos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnRM90
        '
        Me.BtnRM90.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnRM90.FlatAppearance.BorderSize = 0
        Me.BtnRM90.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRM90.ForeColor = System.Drawing.Color.White
        Me.BtnRM90.Location = New System.Drawing.Point(129, 30)
        Me.BtnRM90.Name = "BtnRM90"
        Me.BtnRM90.Size = New System.Drawing.Size(37, 24)
        Me.BtnRM90.TabIndex = 39
        Me.BtnRM90.TabStop = False
        Me.BtnRM90.UseVisualStyleBackColor = True
        '
        'BtnR90
        '
        Me.BtnR90.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnR90.FlatAppearance.BorderSize = 0
        Me.BtnR90.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnR90.ForeColor = System.Drawing.Color.White
        Me.BtnR90.Location = New System.Drawing.Point(129, 4)
        Me.BtnR90.Name = "BtnR90"
        Me.BtnR90.Size = New System.Drawing.Size(37, 20)
        Me.BtnR90.TabIndex = 38
        Me.BtnR90.TabStop = False
        Me.BtnR90.UseVisualStyleBackColor = True
        '
        'SBBalance
        '
        Me.SBBalance.BackColor = System.Drawing.Color.White
        Me.SBBalance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SBBalance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SBBalance.Enabled = False
        Me.SBBalance.Location = New System.Drawing.Point(74, 27)
        Me.SBBalance.Name = "SBBalance"
        Me.SBBalance.Size = New System.Drawing.Size(49, 11)
        Me.SBBalance.TabIndex = 37
        '
        'SBSeek
        '
        Me.SBSeek.BackColor = System.Drawing.Color.Transparent
        Me.SBSeek.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SBSeek.Enabled = False
        Me.SBSeek.Location = New System.Drawing.Point(3, 27)
        Me.SBSeek.Name = "SBSeek"
        Me.SBSeek.Size = New System.Drawing.Size(49, 11)
        Me.SBSeek.TabIndex = 36
        '
        'PnlBalance
        '
        Me.PnlBalance.BackColor = System.Drawing.Color.Transparent
        Me.PnlBalance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlBalance.Location = New System.Drawing.Point(67, 5)
        Me.PnlBalance.Name = "PnlBalance"
        Me.PnlBalance.Size = New System.Drawing.Size(56, 16)
        Me.PnlBalance.TabIndex = 34
        '
        'PnlSBSeek
        '
        Me.PnlSBSeek.BackColor = System.Drawing.Color.Transparent
        Me.PnlSBSeek.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlSBSeek.Location = New System.Drawing.Point(3, 5)
        Me.PnlSBSeek.Name = "PnlSBSeek"
        Me.PnlSBSeek.Size = New System.Drawing.Size(56, 16)
        Me.PnlSBSeek.TabIndex = 32
        '
        'PnlPitch
        '
        Me.PnlPitch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlPitch.Controls.Add(Me.LblPitch)
        Me.PnlPitch.Controls.Add(Me.BtnPitchDn)
        Me.PnlPitch.Controls.Add(Me.BtnPitchUp)
        Me.PnlPitch.Location = New System.Drawing.Point(169, 3)
        Me.PnlPitch.Name = "PnlPitch"
        Me.PnlPitch.Size = New System.Drawing.Size(58, 42)
        Me.PnlPitch.TabIndex = 14
        '
        'LblPitch
        '
        Me.LblPitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPitch.Location = New System.Drawing.Point(28, 9)
        Me.LblPitch.Name = "LblPitch"
        Me.LblPitch.Size = New System.Drawing.Size(23, 20)
        Me.LblPitch.TabIndex = 18
        Me.LblPitch.Text = "0"
        Me.LblPitch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPitchDn
        '
        Me.BtnPitchDn.BackColor = System.Drawing.Color.Transparent
        Me.BtnPitchDn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPitchDn.FlatAppearance.BorderSize = 0
        Me.BtnPitchDn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnPitchDn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnPitchDn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPitchDn.Location = New System.Drawing.Point(11, 20)
        Me.BtnPitchDn.Name = "BtnPitchDn"
        Me.BtnPitchDn.Size = New System.Drawing.Size(43, 19)
        Me.BtnPitchDn.TabIndex = 17
        Me.BtnPitchDn.Text = "P-"
        Me.BtnPitchDn.UseVisualStyleBackColor = False
        '
        'BtnPitchUp
        '
        Me.BtnPitchUp.BackColor = System.Drawing.Color.Transparent
        Me.BtnPitchUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPitchUp.FlatAppearance.BorderSize = 0
        Me.BtnPitchUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnPitchUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnPitchUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPitchUp.Location = New System.Drawing.Point(0, 3)
        Me.BtnPitchUp.Name = "BtnPitchUp"
        Me.BtnPitchUp.Size = New System.Drawing.Size(50, 28)
        Me.BtnPitchUp.TabIndex = 16
        Me.BtnPitchUp.Text = "P+"
        Me.BtnPitchUp.UseVisualStyleBackColor = False
        '
        'PnlVolume
        '
        Me.PnlVolume.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlVolume.Controls.Add(Me.LblVolume)
        Me.PnlVolume.Controls.Add(Me.BtnVolMin)
        Me.PnlVolume.Controls.Add(Me.BtnVolUp)
        Me.PnlVolume.Location = New System.Drawing.Point(277, 3)
        Me.PnlVolume.Name = "PnlVolume"
        Me.PnlVolume.Size = New System.Drawing.Size(94, 42)
        Me.PnlVolume.TabIndex = 13
        '
        'LblVolume
        '
        Me.LblVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVolume.Location = New System.Drawing.Point(34, 4)
        Me.LblVolume.Name = "LblVolume"
        Me.LblVolume.Size = New System.Drawing.Size(54, 20)
        Me.LblVolume.TabIndex = 15
        Me.LblVolume.Text = "100"
        Me.LblVolume.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnVolMin
        '
        Me.BtnVolMin.BackColor = System.Drawing.Color.Transparent
        Me.BtnVolMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnVolMin.FlatAppearance.BorderSize = 0
        Me.BtnVolMin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnVolMin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnVolMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnVolMin.Location = New System.Drawing.Point(22, 20)
        Me.BtnVolMin.Name = "BtnVolMin"
        Me.BtnVolMin.Size = New System.Drawing.Size(43, 19)
        Me.BtnVolMin.TabIndex = 14
        Me.BtnVolMin.Text = "Vol -"
        Me.BtnVolMin.UseVisualStyleBackColor = False
        '
        'BtnVolUp
        '
        Me.BtnVolUp.BackColor = System.Drawing.Color.Transparent
        Me.BtnVolUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnVolUp.FlatAppearance.BorderSize = 0
        Me.BtnVolUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnVolUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnVolUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnVolUp.Location = New System.Drawing.Point(3, 14)
        Me.BtnVolUp.Name = "BtnVolUp"
        Me.BtnVolUp.Size = New System.Drawing.Size(50, 28)
        Me.BtnVolUp.TabIndex = 13
        Me.BtnVolUp.Text = "Vol +"
        Me.BtnVolUp.UseVisualStyleBackColor = False
        '
        'BtnVocal
        '
        Me.BtnVocal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnVocal.FlatAppearance.BorderSize = 0
        Me.BtnVocal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnVocal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnVocal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnVocal.Location = New System.Drawing.Point(14, 62)
        Me.BtnVocal.Name = "BtnVocal"
        Me.BtnVocal.Size = New System.Drawing.Size(35, 19)
        Me.BtnVocal.TabIndex = 12
        Me.BtnVocal.Text = "Vocal Off"
        Me.BtnVocal.UseVisualStyleBackColor = True
        '
        'BtnIP
        '
        Me.BtnIP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnIP.FlatAppearance.BorderSize = 0
        Me.BtnIP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnIP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnIP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnIP.Location = New System.Drawing.Point(119, 37)
        Me.BtnIP.Name = "BtnIP"
        Me.BtnIP.Size = New System.Drawing.Size(35, 19)
        Me.BtnIP.TabIndex = 11
        Me.BtnIP.Text = "IP"
        Me.BtnIP.UseVisualStyleBackColor = True
        '
        'BtnSoundEffect
        '
        Me.BtnSoundEffect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSoundEffect.FlatAppearance.BorderSize = 0
        Me.BtnSoundEffect.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnSoundEffect.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnSoundEffect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSoundEffect.Location = New System.Drawing.Point(63, 37)
        Me.BtnSoundEffect.Name = "BtnSoundEffect"
        Me.BtnSoundEffect.Size = New System.Drawing.Size(35, 19)
        Me.BtnSoundEffect.TabIndex = 10
        Me.BtnSoundEffect.Text = "Sound effect"
        Me.BtnSoundEffect.UseVisualStyleBackColor = True
        '
        'BtnSkor
        '
        Me.BtnSkor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSkor.FlatAppearance.BorderSize = 0
        Me.BtnSkor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnSkor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnSkor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSkor.Location = New System.Drawing.Point(14, 37)
        Me.BtnSkor.Name = "BtnSkor"
        Me.BtnSkor.Size = New System.Drawing.Size(35, 19)
        Me.BtnSkor.TabIndex = 9
        Me.BtnSkor.Text = "Score"
        Me.BtnSkor.UseVisualStyleBackColor = True
        '
        'BtnRepeatC
        '
        Me.BtnRepeatC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnRepeatC.FlatAppearance.BorderSize = 0
        Me.BtnRepeatC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnRepeatC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnRepeatC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRepeatC.Location = New System.Drawing.Point(119, 12)
        Me.BtnRepeatC.Name = "BtnRepeatC"
        Me.BtnRepeatC.Size = New System.Drawing.Size(35, 19)
        Me.BtnRepeatC.TabIndex = 8
        Me.BtnRepeatC.Text = "Repeat"
        Me.BtnRepeatC.UseVisualStyleBackColor = True
        '
        'BtnNextC
        '
        Me.BtnNextC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnNextC.FlatAppearance.BorderSize = 0
        Me.BtnNextC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnNextC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnNextC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNextC.Location = New System.Drawing.Point(55, 12)
        Me.BtnNextC.Name = "BtnNextC"
        Me.BtnNextC.Size = New System.Drawing.Size(35, 19)
        Me.BtnNextC.TabIndex = 7
        Me.BtnNextC.Text = "Next"
        Me.BtnNextC.UseVisualStyleBackColor = True
        '
        'BtnPlayC
        '
        Me.BtnPlayC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPlayC.FlatAppearance.BorderSize = 0
        Me.BtnPlayC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Purple
        Me.BtnPlayC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Navy
        Me.BtnPlayC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlayC.Location = New System.Drawing.Point(14, 12)
        Me.BtnPlayC.Name = "BtnPlayC"
        Me.BtnPlayC.Size = New System.Drawing.Size(35, 19)
        Me.BtnPlayC.TabIndex = 6
        Me.BtnPlayC.Text = "Play"
        Me.BtnPlayC.UseVisualStyleBackColor = True
        '
        'PnlIPBarCode
        '
        Me.PnlIPBarCode.BackColor = System.Drawing.Color.Indigo
        Me.PnlIPBarCode.Controls.Add(Me.PBQRCode)
        Me.PnlIPBarCode.Controls.Add(Me.LblIP)
        Me.PnlIPBarCode.Controls.Add(Me.Label1)
        Me.PnlIPBarCode.Location = New System.Drawing.Point(511, 222)
        Me.PnlIPBarCode.Name = "PnlIPBarCode"
        Me.PnlIPBarCode.Size = New System.Drawing.Size(202, 98)
        Me.PnlIPBarCode.TabIndex = 33
        Me.PnlIPBarCode.Visible = False
        '
        'PBQRCode
        '
        Me.PBQRCode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PBQRCode.Location = New System.Drawing.Point(95, 57)
        Me.PBQRCode.Name = "PBQRCode"
        Me.PBQRCode.Size = New System.Drawing.Size(34, 28)
        Me.PBQRCode.TabIndex = 2
        Me.PBQRCode.TabStop = False
        '
        'LblIP
        '
        Me.LblIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIP.Location = New System.Drawing.Point(3, 35)
        Me.LblIP.Name = "LblIP"
        Me.LblIP.Size = New System.Drawing.Size(199, 20)
        Me.LblIP.TabIndex = 1
        Me.LblIP.Text = "192.168.1.1"
        Me.LblIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Scan Barcode ini melalui Aplikasi Remote Android Circle"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMSPlayList
        '
        Me.CMSPlayList.BackColor = System.Drawing.Color.Blue
        Me.CMSPlayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMSPlayList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.SavePlaylistToolStripMenuItem})
        Me.CMSPlayList.Name = "CMSPlayList"
        Me.CMSPlayList.Size = New System.Drawing.Size(407, 154)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackgroundImage = My.Resources.Resources.PlayBG
        Me.ToolStripMenuItem2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.Goldenrod
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(406, 50)
        Me.ToolStripMenuItem2.Text = "Played List"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.PlayBG
        Me.ToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Goldenrod
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(406, 50)
        Me.ToolStripMenuItem1.Text = "Save/Load Playlist"
        '
        'SavePlaylistToolStripMenuItem
        '
        Me.SavePlaylistToolStripMenuItem.BackgroundImage = My.Resources.Resources.PlayBG
        Me.SavePlaylistToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SavePlaylistToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SavePlaylistToolStripMenuItem.ForeColor = System.Drawing.Color.Goldenrod
        Me.SavePlaylistToolStripMenuItem.Name = "SavePlaylistToolStripMenuItem"
        Me.SavePlaylistToolStripMenuItem.Size = New System.Drawing.Size(406, 50)
        Me.SavePlaylistToolStripMenuItem.Text = "Add from File Explorer"
        '
        'PanelTblMenu
        '
        Me.PanelTblMenu.BackColor = System.Drawing.Color.Transparent
        Me.PanelTblMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PanelTblMenu.Location = New System.Drawing.Point(2, 356)
        Me.PanelTblMenu.Name = "PanelTblMenu"
        Me.PanelTblMenu.Size = New System.Drawing.Size(24, 25)
        Me.PanelTblMenu.TabIndex = 34
        Me.PanelTblMenu.Visible = False
        '
        'PanelHelp
        '
        Me.PanelHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelHelp.Location = New System.Drawing.Point(2, 384)
        Me.PanelHelp.Name = "PanelHelp"
        Me.PanelHelp.Size = New System.Drawing.Size(24, 25)
        Me.PanelHelp.TabIndex = 35
        Me.PanelHelp.Visible = False
        '
        'GridSeret
        '
        Me.GridSeret.BackColor = System.Drawing.Color.Transparent
        Me.GridSeret.BackgroundImage = CType(resources.GetObject("GridSeret.BackgroundImage"), System.Drawing.Image)
        Me.GridSeret.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridSeret.Location = New System.Drawing.Point(24, 279)
        Me.GridSeret.MinimumSize = New System.Drawing.Size(200, 40)
        Me.GridSeret.Name = "GridSeret"
        Me.GridSeret.Size = New System.Drawing.Size(200, 66)
        Me.GridSeret.TabIndex = 13
        Me.GridSeret.Visible = False
        '
        'PnlUserVhl
        '
        Me.PnlUserVhl.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.PnlUserVhl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlUserVhl.Controls.Add(Me.PnlLblKaraokeVhl)
        Me.PnlUserVhl.Controls.Add(Me.PnlLblSearchVhl)
        Me.PnlUserVhl.Location = New System.Drawing.Point(63, 363)
        Me.PnlUserVhl.Name = "PnlUserVhl"
        Me.PnlUserVhl.Size = New System.Drawing.Size(110, 69)
        Me.PnlUserVhl.TabIndex = 42
        Me.PnlUserVhl.Visible = False
        '
        'PnlLblKaraokeVhl
        '
        Me.PnlLblKaraokeVhl.BackColor = System.Drawing.Color.Transparent
        Me.PnlLblKaraokeVhl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlLblKaraokeVhl.Location = New System.Drawing.Point(70, 38)
        Me.PnlLblKaraokeVhl.Name = "PnlLblKaraokeVhl"
        Me.PnlLblKaraokeVhl.Size = New System.Drawing.Size(37, 25)
        Me.PnlLblKaraokeVhl.TabIndex = 44
        '
        'PnlLblSearchVhl
        '
        Me.PnlLblSearchVhl.BackColor = System.Drawing.Color.Transparent
        Me.PnlLblSearchVhl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlLblSearchVhl.Location = New System.Drawing.Point(8, 44)
        Me.PnlLblSearchVhl.Name = "PnlLblSearchVhl"
        Me.PnlLblSearchVhl.Size = New System.Drawing.Size(37, 25)
        Me.PnlLblSearchVhl.TabIndex = 43
        '
        'FormGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(786, 452)
        Me.Controls.Add(Me.PnlUserVhl)
        Me.Controls.Add(Me.PanelHelp)
        Me.Controls.Add(Me.PanelTblMenu)
        Me.Controls.Add(Me.PnlIPBarCode)
        Me.Controls.Add(Me.PnlCtrlCircle)
        Me.Controls.Add(Me.PanelTombolCircle)
        Me.Controls.Add(Me.PnlKibodKitik)
        Me.Controls.Add(Me.PnlScrollAll)
        Me.Controls.Add(Me.PanelPreview)
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.PanelTombolPlayList)
        Me.Controls.Add(Me.GridSeret)
        Me.Controls.Add(Me.PanelPencarian)
        Me.Controls.Add(Me.PanelKeyboard)
        Me.Controls.Add(Me.PanelAtas)
        Me.Controls.Add(Me.PanelTombol)
        Me.Controls.Add(Me.PanelTabelLagu)
        Me.Controls.Add(Me.PanelTabelPlayList)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormGrid"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.PanelTombolCircle.ResumeLayout(False)
        Me.PnlCtrlCircle.ResumeLayout(False)
        Me.PnlMore.ResumeLayout(False)
        Me.PnlPitch.ResumeLayout(False)
        Me.PnlVolume.ResumeLayout(False)
        Me.PnlIPBarCode.ResumeLayout(False)
        CType(Me.PBQRCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSPlayList.ResumeLayout(False)
        Me.PnlUserVhl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
