Partial Public Class FormLayar
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelAtas = New System.Windows.Forms.Panel()
        Me.PanelHelp = New System.Windows.Forms.Panel()
        Me.PanelTblTag = New System.Windows.Forms.Panel()
        Me.LabelTag = New System.Windows.Forms.Label()
        Me.PanelTblFlag = New System.Windows.Forms.Panel()
        Me.LabelFlag = New System.Windows.Forms.Label()
        Me.PanelTblNewEntry = New System.Windows.Forms.Panel()
        Me.LabelNewEntry = New System.Windows.Forms.Label()
        Me.PanelTblFav = New System.Windows.Forms.Panel()
        Me.LabelFav = New System.Windows.Forms.Label()
        Me.PanelTblMenu = New System.Windows.Forms.Panel()
        Me.PanelShadingAtas = New System.Windows.Forms.Panel()
        Me.PanelKeyboard = New System.Windows.Forms.Panel()
        Me.PanelShadingKibod = New System.Windows.Forms.Panel()
        Me.PanelTabelLagu = New System.Windows.Forms.Panel()
        Me.PanelTabelPlayList = New System.Windows.Forms.Panel()
        Me.PanelShadinPL = New System.Windows.Forms.Panel()
        Me.PanelTombol = New System.Windows.Forms.Panel()
        Me.BtnCW = New System.Windows.Forms.Button()
        Me.PanelBtnDorreza = New System.Windows.Forms.Button()
        Me.PanelBtnPC = New System.Windows.Forms.Button()
        Me.PanelBtnYT = New System.Windows.Forms.Button()
        Me.BtnPreview = New System.Windows.Forms.Button()
        Me.BtnPLayList = New System.Windows.Forms.Button()
        Me.PanelTombolPlayList = New System.Windows.Forms.Panel()
        Me.PnlTombolPlaylistCircle = New System.Windows.Forms.Panel()
        Me.PnlClear = New System.Windows.Forms.Panel()
        Me.PnlDel = New System.Windows.Forms.Panel()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlUp = New System.Windows.Forms.Panel()
        Me.PnlDn = New System.Windows.Forms.Panel()
        Me.LblClrPL = New System.Windows.Forms.Label()
        Me.LabelTopPlayList = New System.Windows.Forms.Label()
        Me.LblDnPL = New System.Windows.Forms.Label()
        Me.LabelUpPlayList = New System.Windows.Forms.Label()
        Me.LabelDelPlayList = New System.Windows.Forms.Label()
        Me.LabelPlaylist = New System.Windows.Forms.Label()
        Me.PanelPreview = New System.Windows.Forms.Panel()
        Me.PanelInnerPreview = New System.Windows.Forms.Panel()
        Me.PanelPencarian = New System.Windows.Forms.Panel()
        Me.BtnKaraokeSearch = New System.Windows.Forms.Button()
        Me.PanelShadingCari = New System.Windows.Forms.Panel()
        Me.PanelCariTB = New System.Windows.Forms.Panel()
        Me.TBCari = New System.Windows.Forms.TextBox()
        Me.BtnArtist = New System.Windows.Forms.Button()
        Me.BtnTitle = New System.Windows.Forms.Button()
        Me.BtnSmart = New System.Windows.Forms.Button()
        Me.BtnCLR = New System.Windows.Forms.Button()
        Me.PanelControl = New System.Windows.Forms.Panel()
        Me.PnlMore = New System.Windows.Forms.Panel()
        Me.BtnASR = New System.Windows.Forms.Button()
        Me.LabelVidLength = New System.Windows.Forms.Label()
        Me.LabelTimePos = New System.Windows.Forms.Label()
        Me.BtnRM90 = New System.Windows.Forms.Button()
        Me.BtnR90 = New System.Windows.Forms.Button()
        Me.SBBalance = New System.Windows.Forms.Panel()
        Me.SBSeek = New System.Windows.Forms.Panel()
        Me.PnlBalance = New System.Windows.Forms.Panel()
        Me.PnlSBSeek = New System.Windows.Forms.Panel()
        Me.BtnMoreLeft = New System.Windows.Forms.Button()
        Me.PanelShadingControl = New System.Windows.Forms.Panel()
        Me.BtnMute = New System.Windows.Forms.Button()
        Me.BtnMoreRight = New System.Windows.Forms.Button()
        Me.PnlVolume = New System.Windows.Forms.Panel()
        Me.LblVolMin = New System.Windows.Forms.Label()
        Me.LblVolPlus = New System.Windows.Forms.Label()
        Me.LblVolLbl = New System.Windows.Forms.Label()
        Me.LblVolVal = New System.Windows.Forms.Label()
        Me.PnlPitch = New System.Windows.Forms.Panel()
        Me.LblPitchMin = New System.Windows.Forms.Label()
        Me.LblPitchPlus = New System.Windows.Forms.Label()
        Me.LblPitchLbl = New System.Windows.Forms.Label()
        Me.LblPitchVal = New System.Windows.Forms.Label()
        Me.BtnVokal = New System.Windows.Forms.Button()
        Me.BtnRewind = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnPlay = New System.Windows.Forms.Button()
        Me.TimerMentok = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMentokPL = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNambahKuPlayList = New System.Windows.Forms.Timer(Me.components)
        Me.BGWFilter = New System.ComponentModel.BackgroundWorker()
        Me.TimerPreview = New System.Windows.Forms.Timer(Me.components)
        Me.BGWPreview = New System.ComponentModel.BackgroundWorker()
        Me.PanelTutupControl = New System.Windows.Forms.Panel()
        Me.PnlNowPlayCircle = New System.Windows.Forms.Panel()
        Me.LblNowPlay = New System.Windows.Forms.Label()
        Me.PnlIconNowPlaying = New System.Windows.Forms.Panel()
        Me.PnlQROke86 = New System.Windows.Forms.Panel()
        Me.LblIPQR = New System.Windows.Forms.Label()
        Me.PnlUserVhl = New System.Windows.Forms.Panel()
        Me.LblKaraokeVhl = New System.Windows.Forms.Label()
        Me.LblSearchVhl = New System.Windows.Forms.Label()
        Me.LblUserVhl = New System.Windows.Forms.Label()
        Me.PnlKibodKitik = New SolleRex.DblBufferPanel()
        Me.PnlShdKbdKtk = New System.Windows.Forms.Panel()
        Me.TmrBlinkBlink = New System.Windows.Forms.Timer(Me.components)
        Me.PanelAtas.SuspendLayout()
        Me.PanelTblTag.SuspendLayout()
        Me.PanelTblFlag.SuspendLayout()
        Me.PanelTblNewEntry.SuspendLayout()
        Me.PanelTblFav.SuspendLayout()
        Me.PanelKeyboard.SuspendLayout()
        Me.PanelTabelPlayList.SuspendLayout()
        Me.PanelTombol.SuspendLayout()
        Me.PanelTombolPlayList.SuspendLayout()
        Me.PnlTombolPlaylistCircle.SuspendLayout()
        Me.PanelPreview.SuspendLayout()
        Me.PanelPencarian.SuspendLayout()
        Me.PanelCariTB.SuspendLayout()
        Me.PanelControl.SuspendLayout()
        Me.PnlMore.SuspendLayout()
        Me.PnlVolume.SuspendLayout()
        Me.PnlPitch.SuspendLayout()
        Me.PnlNowPlayCircle.SuspendLayout()
        Me.PnlQROke86.SuspendLayout()
        Me.PnlUserVhl.SuspendLayout()
        Me.PnlKibodKitik.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelAtas
        '
        Me.PanelAtas.BackColor = System.Drawing.Color.Transparent
        Me.PanelAtas.Controls.Add(Me.PanelHelp)
        Me.PanelAtas.Controls.Add(Me.PanelTblTag)
        Me.PanelAtas.Controls.Add(Me.PanelTblFlag)
        Me.PanelAtas.Controls.Add(Me.PanelTblNewEntry)
        Me.PanelAtas.Controls.Add(Me.PanelTblFav)
        Me.PanelAtas.Controls.Add(Me.PanelTblMenu)
        Me.PanelAtas.Controls.Add(Me.PanelShadingAtas)
        Me.PanelAtas.Location = New System.Drawing.Point(12, 12)
        Me.PanelAtas.Name = "PanelAtas"
        Me.PanelAtas.Size = New System.Drawing.Size(488, 55)
        Me.PanelAtas.TabIndex = 0
        '
        'PanelHelp
        '
        Me.PanelHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelHelp.Location = New System.Drawing.Point(433, 11)
        Me.PanelHelp.Name = "PanelHelp"
        Me.PanelHelp.Size = New System.Drawing.Size(24, 25)
        Me.PanelHelp.TabIndex = 28
        '
        'PanelTblTag
        '
        Me.PanelTblTag.BackColor = System.Drawing.Color.Transparent
        Me.PanelTblTag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTblTag.Controls.Add(Me.LabelTag)
        Me.PanelTblTag.Location = New System.Drawing.Point(289, 12)
        Me.PanelTblTag.Name = "PanelTblTag"
        Me.PanelTblTag.Size = New System.Drawing.Size(42, 34)
        Me.PanelTblTag.TabIndex = 15
        '
        'LabelTag
        '
        Me.LabelTag.BackColor = System.Drawing.Color.Transparent
        Me.LabelTag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTag.ForeColor = System.Drawing.Color.White
        Me.LabelTag.Location = New System.Drawing.Point(0, 0)
        Me.LabelTag.Name = "LabelTag"
        Me.LabelTag.Size = New System.Drawing.Size(42, 34)
        Me.LabelTag.TabIndex = 7
        Me.LabelTag.Text = "ALL"
        Me.LabelTag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTblFlag
        '
        Me.PanelTblFlag.BackColor = System.Drawing.Color.Transparent
        Me.PanelTblFlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTblFlag.Controls.Add(Me.LabelFlag)
        Me.PanelTblFlag.Location = New System.Drawing.Point(241, 12)
        Me.PanelTblFlag.Name = "PanelTblFlag"
        Me.PanelTblFlag.Size = New System.Drawing.Size(42, 34)
        Me.PanelTblFlag.TabIndex = 14
        '
        'LabelFlag
        '
        Me.LabelFlag.BackColor = System.Drawing.Color.Transparent
        Me.LabelFlag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlag.ForeColor = System.Drawing.Color.White
        Me.LabelFlag.Location = New System.Drawing.Point(0, 0)
        Me.LabelFlag.Name = "LabelFlag"
        Me.LabelFlag.Size = New System.Drawing.Size(42, 34)
        Me.LabelFlag.TabIndex = 7
        Me.LabelFlag.Text = "ALL"
        Me.LabelFlag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTblNewEntry
        '
        Me.PanelTblNewEntry.BackColor = System.Drawing.Color.Transparent
        Me.PanelTblNewEntry.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTblNewEntry.Controls.Add(Me.LabelNewEntry)
        Me.PanelTblNewEntry.Location = New System.Drawing.Point(183, 12)
        Me.PanelTblNewEntry.Name = "PanelTblNewEntry"
        Me.PanelTblNewEntry.Size = New System.Drawing.Size(42, 34)
        Me.PanelTblNewEntry.TabIndex = 13
        '
        'LabelNewEntry
        '
        Me.LabelNewEntry.BackColor = System.Drawing.Color.Transparent
        Me.LabelNewEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelNewEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNewEntry.ForeColor = System.Drawing.Color.White
        Me.LabelNewEntry.Location = New System.Drawing.Point(0, 0)
        Me.LabelNewEntry.Name = "LabelNewEntry"
        Me.LabelNewEntry.Size = New System.Drawing.Size(42, 34)
        Me.LabelNewEntry.TabIndex = 7
        Me.LabelNewEntry.Text = "NEW ENTRY"
        Me.LabelNewEntry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTblFav
        '
        Me.PanelTblFav.BackColor = System.Drawing.Color.Transparent
        Me.PanelTblFav.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTblFav.Controls.Add(Me.LabelFav)
        Me.PanelTblFav.Location = New System.Drawing.Point(53, 3)
        Me.PanelTblFav.Name = "PanelTblFav"
        Me.PanelTblFav.Size = New System.Drawing.Size(42, 34)
        Me.PanelTblFav.TabIndex = 12
        '
        'LabelFav
        '
        Me.LabelFav.BackColor = System.Drawing.Color.Transparent
        Me.LabelFav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelFav.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFav.ForeColor = System.Drawing.Color.White
        Me.LabelFav.Location = New System.Drawing.Point(0, 0)
        Me.LabelFav.Name = "LabelFav"
        Me.LabelFav.Size = New System.Drawing.Size(42, 34)
        Me.LabelFav.TabIndex = 6
        Me.LabelFav.Text = "FAVORITE"
        Me.LabelFav.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTblMenu
        '
        Me.PanelTblMenu.BackColor = System.Drawing.Color.Transparent
        Me.PanelTblMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTblMenu.Location = New System.Drawing.Point(5, 12)
        Me.PanelTblMenu.Name = "PanelTblMenu"
        Me.PanelTblMenu.Size = New System.Drawing.Size(42, 34)
        Me.PanelTblMenu.TabIndex = 11
        '
        'PanelShadingAtas
        '
        Me.PanelShadingAtas.BackColor = System.Drawing.Color.Transparent
        Me.PanelShadingAtas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelShadingAtas.Location = New System.Drawing.Point(352, 6)
        Me.PanelShadingAtas.Name = "PanelShadingAtas"
        Me.PanelShadingAtas.Size = New System.Drawing.Size(53, 40)
        Me.PanelShadingAtas.TabIndex = 27
        Me.PanelShadingAtas.Visible = False
        '
        'PanelKeyboard
        '
        Me.PanelKeyboard.BackColor = System.Drawing.Color.Transparent
        Me.PanelKeyboard.Controls.Add(Me.PanelShadingKibod)
        Me.PanelKeyboard.Location = New System.Drawing.Point(17, 122)
        Me.PanelKeyboard.Name = "PanelKeyboard"
        Me.PanelKeyboard.Size = New System.Drawing.Size(65, 43)
        Me.PanelKeyboard.TabIndex = 1
        '
        'PanelShadingKibod
        '
        Me.PanelShadingKibod.BackColor = System.Drawing.Color.Transparent
        Me.PanelShadingKibod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelShadingKibod.Location = New System.Drawing.Point(12, 3)
        Me.PanelShadingKibod.Name = "PanelShadingKibod"
        Me.PanelShadingKibod.Size = New System.Drawing.Size(30, 37)
        Me.PanelShadingKibod.TabIndex = 28
        Me.PanelShadingKibod.Visible = False
        '
        'PanelTabelLagu
        '
        Me.PanelTabelLagu.BackColor = System.Drawing.Color.Transparent
        Me.PanelTabelLagu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTabelLagu.Location = New System.Drawing.Point(15, 77)
        Me.PanelTabelLagu.Name = "PanelTabelLagu"
        Me.PanelTabelLagu.Size = New System.Drawing.Size(97, 39)
        Me.PanelTabelLagu.TabIndex = 2
        '
        'PanelTabelPlayList
        '
        Me.PanelTabelPlayList.BackColor = System.Drawing.Color.Transparent
        Me.PanelTabelPlayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTabelPlayList.Controls.Add(Me.PanelShadinPL)
        Me.PanelTabelPlayList.Location = New System.Drawing.Point(217, 251)
        Me.PanelTabelPlayList.Name = "PanelTabelPlayList"
        Me.PanelTabelPlayList.Size = New System.Drawing.Size(101, 58)
        Me.PanelTabelPlayList.TabIndex = 3
        '
        'PanelShadinPL
        '
        Me.PanelShadinPL.BackColor = System.Drawing.Color.Transparent
        Me.PanelShadinPL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelShadinPL.Location = New System.Drawing.Point(30, 12)
        Me.PanelShadinPL.Name = "PanelShadinPL"
        Me.PanelShadinPL.Size = New System.Drawing.Size(30, 37)
        Me.PanelShadinPL.TabIndex = 34
        Me.PanelShadinPL.Visible = False
        '
        'PanelTombol
        '
        Me.PanelTombol.BackColor = System.Drawing.Color.Transparent
        Me.PanelTombol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTombol.Controls.Add(Me.BtnCW)
        Me.PanelTombol.Controls.Add(Me.PanelBtnDorreza)
        Me.PanelTombol.Controls.Add(Me.PanelBtnPC)
        Me.PanelTombol.Controls.Add(Me.PanelBtnYT)
        Me.PanelTombol.Controls.Add(Me.BtnPreview)
        Me.PanelTombol.Controls.Add(Me.BtnPLayList)
        Me.PanelTombol.Location = New System.Drawing.Point(132, 73)
        Me.PanelTombol.Name = "PanelTombol"
        Me.PanelTombol.Size = New System.Drawing.Size(398, 50)
        Me.PanelTombol.TabIndex = 4
        '
        'BtnCW
        '
        Me.BtnCW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnCW.FlatAppearance.BorderSize = 0
        Me.BtnCW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCW.ForeColor = System.Drawing.Color.White
        Me.BtnCW.Location = New System.Drawing.Point(328, 6)
        Me.BtnCW.Name = "BtnCW"
        Me.BtnCW.Size = New System.Drawing.Size(51, 37)
        Me.BtnCW.TabIndex = 32
        Me.BtnCW.TabStop = False
        Me.BtnCW.Text = "CW"
        Me.BtnCW.UseVisualStyleBackColor = True
        Me.BtnCW.Visible = False
        '
        'PanelBtnDorreza
        '
        Me.PanelBtnDorreza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBtnDorreza.FlatAppearance.BorderSize = 0
        Me.PanelBtnDorreza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PanelBtnDorreza.ForeColor = System.Drawing.Color.White
        Me.PanelBtnDorreza.Location = New System.Drawing.Point(21, 4)
        Me.PanelBtnDorreza.Name = "PanelBtnDorreza"
        Me.PanelBtnDorreza.Size = New System.Drawing.Size(51, 37)
        Me.PanelBtnDorreza.TabIndex = 31
        Me.PanelBtnDorreza.TabStop = False
        Me.PanelBtnDorreza.Text = "DRIVE"
        Me.PanelBtnDorreza.UseVisualStyleBackColor = True
        '
        'PanelBtnPC
        '
        Me.PanelBtnPC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBtnPC.FlatAppearance.BorderSize = 0
        Me.PanelBtnPC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PanelBtnPC.ForeColor = System.Drawing.Color.White
        Me.PanelBtnPC.Location = New System.Drawing.Point(68, 6)
        Me.PanelBtnPC.Name = "PanelBtnPC"
        Me.PanelBtnPC.Size = New System.Drawing.Size(51, 37)
        Me.PanelBtnPC.TabIndex = 30
        Me.PanelBtnPC.TabStop = False
        Me.PanelBtnPC.Text = "PC"
        Me.PanelBtnPC.UseVisualStyleBackColor = True
        '
        'PanelBtnYT
        '
        Me.PanelBtnYT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBtnYT.FlatAppearance.BorderSize = 0
        Me.PanelBtnYT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PanelBtnYT.ForeColor = System.Drawing.Color.White
        Me.PanelBtnYT.Location = New System.Drawing.Point(146, 3)
        Me.PanelBtnYT.Name = "PanelBtnYT"
        Me.PanelBtnYT.Size = New System.Drawing.Size(51, 37)
        Me.PanelBtnYT.TabIndex = 29
        Me.PanelBtnYT.TabStop = False
        Me.PanelBtnYT.Text = "CLOUD"
        Me.PanelBtnYT.UseVisualStyleBackColor = True
        '
        'BtnPreview
        '
        Me.BtnPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPreview.FlatAppearance.BorderSize = 0
        Me.BtnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPreview.ForeColor = System.Drawing.Color.White
        Me.BtnPreview.Location = New System.Drawing.Point(264, 6)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(51, 37)
        Me.BtnPreview.TabIndex = 28
        Me.BtnPreview.TabStop = False
        Me.BtnPreview.Text = "PREVIEW"
        Me.BtnPreview.UseVisualStyleBackColor = True
        Me.BtnPreview.Visible = False
        '
        'BtnPLayList
        '
        Me.BtnPLayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPLayList.FlatAppearance.BorderSize = 0
        Me.BtnPLayList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPLayList.ForeColor = System.Drawing.Color.White
        Me.BtnPLayList.Location = New System.Drawing.Point(217, 3)
        Me.BtnPLayList.Name = "BtnPLayList"
        Me.BtnPLayList.Size = New System.Drawing.Size(51, 37)
        Me.BtnPLayList.TabIndex = 27
        Me.BtnPLayList.TabStop = False
        Me.BtnPLayList.Text = "PLAYLIST"
        Me.BtnPLayList.UseVisualStyleBackColor = True
        Me.BtnPLayList.Visible = False
        '
        'PanelTombolPlayList
        '
        Me.PanelTombolPlayList.BackColor = System.Drawing.Color.Transparent
        Me.PanelTombolPlayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTombolPlayList.Controls.Add(Me.PnlTombolPlaylistCircle)
        Me.PanelTombolPlayList.Controls.Add(Me.LblClrPL)
        Me.PanelTombolPlayList.Controls.Add(Me.LabelTopPlayList)
        Me.PanelTombolPlayList.Controls.Add(Me.LblDnPL)
        Me.PanelTombolPlayList.Controls.Add(Me.LabelUpPlayList)
        Me.PanelTombolPlayList.Controls.Add(Me.LabelDelPlayList)
        Me.PanelTombolPlayList.Controls.Add(Me.LabelPlaylist)
        Me.PanelTombolPlayList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTombolPlayList.Location = New System.Drawing.Point(541, 36)
        Me.PanelTombolPlayList.Name = "PanelTombolPlayList"
        Me.PanelTombolPlayList.Size = New System.Drawing.Size(321, 97)
        Me.PanelTombolPlayList.TabIndex = 11
        '
        'PnlTombolPlaylistCircle
        '
        Me.PnlTombolPlaylistCircle.Controls.Add(Me.PnlClear)
        Me.PnlTombolPlaylistCircle.Controls.Add(Me.PnlDel)
        Me.PnlTombolPlaylistCircle.Controls.Add(Me.PnlTop)
        Me.PnlTombolPlaylistCircle.Controls.Add(Me.PnlUp)
        Me.PnlTombolPlaylistCircle.Controls.Add(Me.PnlDn)
        Me.PnlTombolPlaylistCircle.Location = New System.Drawing.Point(56, 54)
        Me.PnlTombolPlaylistCircle.Name = "PnlTombolPlaylistCircle"
        Me.PnlTombolPlaylistCircle.Size = New System.Drawing.Size(202, 33)
        Me.PnlTombolPlaylistCircle.TabIndex = 7
        Me.PnlTombolPlaylistCircle.Visible = False
        '
        'PnlClear
        '
        Me.PnlClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlClear.Location = New System.Drawing.Point(105, 7)
        Me.PnlClear.Name = "PnlClear"
        Me.PnlClear.Size = New System.Drawing.Size(18, 19)
        Me.PnlClear.TabIndex = 4
        '
        'PnlDel
        '
        Me.PnlDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlDel.Location = New System.Drawing.Point(81, 5)
        Me.PnlDel.Name = "PnlDel"
        Me.PnlDel.Size = New System.Drawing.Size(18, 19)
        Me.PnlDel.TabIndex = 3
        '
        'PnlTop
        '
        Me.PnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlTop.Location = New System.Drawing.Point(51, 7)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(18, 19)
        Me.PnlTop.TabIndex = 2
        '
        'PnlUp
        '
        Me.PnlUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlUp.Location = New System.Drawing.Point(27, 7)
        Me.PnlUp.Name = "PnlUp"
        Me.PnlUp.Size = New System.Drawing.Size(18, 19)
        Me.PnlUp.TabIndex = 1
        '
        'PnlDn
        '
        Me.PnlDn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlDn.Location = New System.Drawing.Point(3, 7)
        Me.PnlDn.Name = "PnlDn"
        Me.PnlDn.Size = New System.Drawing.Size(18, 19)
        Me.PnlDn.TabIndex = 0
        '
        'LblClrPL
        '
        Me.LblClrPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClrPL.ForeColor = System.Drawing.Color.White
        Me.LblClrPL.Location = New System.Drawing.Point(256, 12)
        Me.LblClrPL.Name = "LblClrPL"
        Me.LblClrPL.Size = New System.Drawing.Size(40, 37)
        Me.LblClrPL.TabIndex = 6
        Me.LblClrPL.Text = "CLR"
        Me.LblClrPL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTopPlayList
        '
        Me.LabelTopPlayList.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTopPlayList.ForeColor = System.Drawing.Color.White
        Me.LabelTopPlayList.Location = New System.Drawing.Point(115, 12)
        Me.LabelTopPlayList.Name = "LabelTopPlayList"
        Me.LabelTopPlayList.Size = New System.Drawing.Size(40, 37)
        Me.LabelTopPlayList.TabIndex = 5
        Me.LabelTopPlayList.Text = "TOP"
        Me.LabelTopPlayList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDnPL
        '
        Me.LblDnPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDnPL.ForeColor = System.Drawing.Color.White
        Me.LblDnPL.Location = New System.Drawing.Point(156, 12)
        Me.LblDnPL.Name = "LblDnPL"
        Me.LblDnPL.Size = New System.Drawing.Size(40, 37)
        Me.LblDnPL.TabIndex = 4
        Me.LblDnPL.Text = "↓"
        Me.LblDnPL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUpPlayList
        '
        Me.LabelUpPlayList.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUpPlayList.ForeColor = System.Drawing.Color.White
        Me.LabelUpPlayList.Location = New System.Drawing.Point(185, 12)
        Me.LabelUpPlayList.Name = "LabelUpPlayList"
        Me.LabelUpPlayList.Size = New System.Drawing.Size(40, 37)
        Me.LabelUpPlayList.TabIndex = 3
        Me.LabelUpPlayList.Text = "↑"
        Me.LabelUpPlayList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelDelPlayList
        '
        Me.LabelDelPlayList.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelPlayList.ForeColor = System.Drawing.Color.White
        Me.LabelDelPlayList.Location = New System.Drawing.Point(218, 12)
        Me.LabelDelPlayList.Name = "LabelDelPlayList"
        Me.LabelDelPlayList.Size = New System.Drawing.Size(40, 37)
        Me.LabelDelPlayList.TabIndex = 1
        Me.LabelDelPlayList.Text = "DEL"
        Me.LabelDelPlayList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPlaylist
        '
        Me.LabelPlaylist.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlaylist.ForeColor = System.Drawing.Color.White
        Me.LabelPlaylist.Location = New System.Drawing.Point(11, 12)
        Me.LabelPlaylist.Name = "LabelPlaylist"
        Me.LabelPlaylist.Size = New System.Drawing.Size(111, 25)
        Me.LabelPlaylist.TabIndex = 0
        Me.LabelPlaylist.Text = "⁞  PLAYLIST [0]"
        Me.LabelPlaylist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelPreview
        '
        Me.PanelPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.PanelPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPreview.Controls.Add(Me.PanelInnerPreview)
        Me.PanelPreview.Location = New System.Drawing.Point(439, 184)
        Me.PanelPreview.Name = "PanelPreview"
        Me.PanelPreview.Size = New System.Drawing.Size(98, 75)
        Me.PanelPreview.TabIndex = 5
        '
        'PanelInnerPreview
        '
        Me.PanelInnerPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.PanelInnerPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelInnerPreview.Location = New System.Drawing.Point(21, 3)
        Me.PanelInnerPreview.Name = "PanelInnerPreview"
        Me.PanelInnerPreview.Size = New System.Drawing.Size(70, 69)
        Me.PanelInnerPreview.TabIndex = 25
        '
        'PanelPencarian
        '
        Me.PanelPencarian.BackColor = System.Drawing.Color.Transparent
        Me.PanelPencarian.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPencarian.Controls.Add(Me.BtnKaraokeSearch)
        Me.PanelPencarian.Controls.Add(Me.PanelShadingCari)
        Me.PanelPencarian.Controls.Add(Me.PanelCariTB)
        Me.PanelPencarian.Controls.Add(Me.BtnArtist)
        Me.PanelPencarian.Controls.Add(Me.BtnTitle)
        Me.PanelPencarian.Controls.Add(Me.BtnSmart)
        Me.PanelPencarian.Controls.Add(Me.BtnCLR)
        Me.PanelPencarian.Location = New System.Drawing.Point(12, 184)
        Me.PanelPencarian.Name = "PanelPencarian"
        Me.PanelPencarian.Size = New System.Drawing.Size(421, 52)
        Me.PanelPencarian.TabIndex = 23
        '
        'BtnKaraokeSearch
        '
        Me.BtnKaraokeSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnKaraokeSearch.FlatAppearance.BorderSize = 0
        Me.BtnKaraokeSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnKaraokeSearch.ForeColor = System.Drawing.Color.White
        Me.BtnKaraokeSearch.Location = New System.Drawing.Point(358, 3)
        Me.BtnKaraokeSearch.Name = "BtnKaraokeSearch"
        Me.BtnKaraokeSearch.Size = New System.Drawing.Size(60, 37)
        Me.BtnKaraokeSearch.TabIndex = 31
        Me.BtnKaraokeSearch.TabStop = False
        Me.BtnKaraokeSearch.Text = "KARAOKE"
        Me.BtnKaraokeSearch.UseVisualStyleBackColor = True
        Me.BtnKaraokeSearch.Visible = False
        '
        'PanelShadingCari
        '
        Me.PanelShadingCari.BackColor = System.Drawing.Color.Transparent
        Me.PanelShadingCari.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelShadingCari.Location = New System.Drawing.Point(322, 3)
        Me.PanelShadingCari.Name = "PanelShadingCari"
        Me.PanelShadingCari.Size = New System.Drawing.Size(30, 37)
        Me.PanelShadingCari.TabIndex = 30
        Me.PanelShadingCari.Visible = False
        '
        'PanelCariTB
        '
        Me.PanelCariTB.BackColor = System.Drawing.Color.Transparent
        Me.PanelCariTB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCariTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCariTB.Controls.Add(Me.TBCari)
        Me.PanelCariTB.Location = New System.Drawing.Point(141, 3)
        Me.PanelCariTB.Name = "PanelCariTB"
        Me.PanelCariTB.Size = New System.Drawing.Size(137, 37)
        Me.PanelCariTB.TabIndex = 29
        '
        'TBCari
        '
        Me.TBCari.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.TBCari.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBCari.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBCari.ForeColor = System.Drawing.Color.White
        Me.TBCari.Location = New System.Drawing.Point(30, 3)
        Me.TBCari.Name = "TBCari"
        Me.TBCari.Size = New System.Drawing.Size(59, 24)
        Me.TBCari.TabIndex = 2
        Me.TBCari.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnArtist
        '
        Me.BtnArtist.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnArtist.FlatAppearance.BorderSize = 0
        Me.BtnArtist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnArtist.ForeColor = System.Drawing.Color.White
        Me.BtnArtist.Location = New System.Drawing.Point(84, 3)
        Me.BtnArtist.Name = "BtnArtist"
        Me.BtnArtist.Size = New System.Drawing.Size(51, 37)
        Me.BtnArtist.TabIndex = 28
        Me.BtnArtist.TabStop = False
        Me.BtnArtist.Text = "ARTIST"
        Me.BtnArtist.UseVisualStyleBackColor = True
        '
        'BtnTitle
        '
        Me.BtnTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnTitle.FlatAppearance.BorderSize = 0
        Me.BtnTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTitle.ForeColor = System.Drawing.Color.White
        Me.BtnTitle.Location = New System.Drawing.Point(44, 3)
        Me.BtnTitle.Name = "BtnTitle"
        Me.BtnTitle.Size = New System.Drawing.Size(51, 37)
        Me.BtnTitle.TabIndex = 27
        Me.BtnTitle.TabStop = False
        Me.BtnTitle.Text = "TITLE"
        Me.BtnTitle.UseVisualStyleBackColor = True
        '
        'BtnSmart
        '
        Me.BtnSmart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnSmart.FlatAppearance.BorderSize = 0
        Me.BtnSmart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSmart.ForeColor = System.Drawing.Color.White
        Me.BtnSmart.Location = New System.Drawing.Point(3, 3)
        Me.BtnSmart.Name = "BtnSmart"
        Me.BtnSmart.Size = New System.Drawing.Size(51, 37)
        Me.BtnSmart.TabIndex = 26
        Me.BtnSmart.TabStop = False
        Me.BtnSmart.Text = "SMART"
        Me.BtnSmart.UseVisualStyleBackColor = True
        '
        'BtnCLR
        '
        Me.BtnCLR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnCLR.FlatAppearance.BorderSize = 0
        Me.BtnCLR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCLR.ForeColor = System.Drawing.Color.White
        Me.BtnCLR.Location = New System.Drawing.Point(266, 3)
        Me.BtnCLR.Name = "BtnCLR"
        Me.BtnCLR.Size = New System.Drawing.Size(51, 37)
        Me.BtnCLR.TabIndex = 25
        Me.BtnCLR.TabStop = False
        Me.BtnCLR.Text = "CLR"
        Me.BtnCLR.UseVisualStyleBackColor = True
        '
        'PanelControl
        '
        Me.PanelControl.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelControl.Controls.Add(Me.PnlMore)
        Me.PanelControl.Controls.Add(Me.BtnMoreLeft)
        Me.PanelControl.Controls.Add(Me.PanelShadingControl)
        Me.PanelControl.Controls.Add(Me.BtnMute)
        Me.PanelControl.Controls.Add(Me.BtnMoreRight)
        Me.PanelControl.Controls.Add(Me.PnlVolume)
        Me.PanelControl.Controls.Add(Me.PnlPitch)
        Me.PanelControl.Controls.Add(Me.BtnVokal)
        Me.PanelControl.Controls.Add(Me.BtnRewind)
        Me.PanelControl.Controls.Add(Me.BtnNext)
        Me.PanelControl.Controls.Add(Me.BtnPlay)
        Me.PanelControl.Location = New System.Drawing.Point(12, 336)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(684, 125)
        Me.PanelControl.TabIndex = 24
        '
        'PnlMore
        '
        Me.PnlMore.BackColor = System.Drawing.Color.Transparent
        Me.PnlMore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlMore.Controls.Add(Me.BtnASR)
        Me.PnlMore.Controls.Add(Me.LabelVidLength)
        Me.PnlMore.Controls.Add(Me.LabelTimePos)
        Me.PnlMore.Controls.Add(Me.BtnRM90)
        Me.PnlMore.Controls.Add(Me.BtnR90)
        Me.PnlMore.Controls.Add(Me.SBBalance)
        Me.PnlMore.Controls.Add(Me.SBSeek)
        Me.PnlMore.Controls.Add(Me.PnlBalance)
        Me.PnlMore.Controls.Add(Me.PnlSBSeek)
        Me.PnlMore.Location = New System.Drawing.Point(404, 6)
        Me.PnlMore.Name = "PnlMore"
        Me.PnlMore.Size = New System.Drawing.Size(266, 77)
        Me.PnlMore.TabIndex = 36
        Me.PnlMore.Visible = False
        '
        'BtnASR
        '
        Me.BtnASR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnASR.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnASR.FlatAppearance.BorderSize = 2
        Me.BtnASR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnASR.ForeColor = System.Drawing.Color.White
        Me.BtnASR.Location = New System.Drawing.Point(129, 54)
        Me.BtnASR.Name = "BtnASR"
        Me.BtnASR.Size = New System.Drawing.Size(37, 20)
        Me.BtnASR.TabIndex = 42
        Me.BtnASR.TabStop = False
        Me.BtnASR.Text = "A_RASIO MONITOR"
        Me.BtnASR.UseVisualStyleBackColor = True
        Me.BtnASR.Visible = False
        '
        'LabelVidLength
        '
        Me.LabelVidLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVidLength.ForeColor = System.Drawing.Color.White
        Me.LabelVidLength.Location = New System.Drawing.Point(182, 31)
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
        Me.LabelTimePos.Location = New System.Drawing.Point(182, 9)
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
        Me.SBBalance.Location = New System.Drawing.Point(74, 27)
        Me.SBBalance.Name = "SBBalance"
        Me.SBBalance.Size = New System.Drawing.Size(49, 11)
        Me.SBBalance.TabIndex = 37
        '
        'SBSeek
        '
        Me.SBSeek.BackColor = System.Drawing.Color.Transparent
        Me.SBSeek.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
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
        'BtnMoreLeft
        '
        Me.BtnMoreLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMoreLeft.FlatAppearance.BorderSize = 0
        Me.BtnMoreLeft.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMoreLeft.ForeColor = System.Drawing.Color.White
        Me.BtnMoreLeft.Location = New System.Drawing.Point(88, 55)
        Me.BtnMoreLeft.Name = "BtnMoreLeft"
        Me.BtnMoreLeft.Size = New System.Drawing.Size(51, 37)
        Me.BtnMoreLeft.TabIndex = 35
        Me.BtnMoreLeft.TabStop = False
        Me.BtnMoreLeft.Text = "▲"
        Me.BtnMoreLeft.UseVisualStyleBackColor = True
        '
        'PanelShadingControl
        '
        Me.PanelShadingControl.BackColor = System.Drawing.Color.Transparent
        Me.PanelShadingControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelShadingControl.Location = New System.Drawing.Point(308, 6)
        Me.PanelShadingControl.Name = "PanelShadingControl"
        Me.PanelShadingControl.Size = New System.Drawing.Size(44, 21)
        Me.PanelShadingControl.TabIndex = 31
        Me.PanelShadingControl.Visible = False
        '
        'BtnMute
        '
        Me.BtnMute.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMute.FlatAppearance.BorderSize = 0
        Me.BtnMute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMute.ForeColor = System.Drawing.Color.White
        Me.BtnMute.Location = New System.Drawing.Point(270, 39)
        Me.BtnMute.Name = "BtnMute"
        Me.BtnMute.Size = New System.Drawing.Size(51, 37)
        Me.BtnMute.TabIndex = 25
        Me.BtnMute.TabStop = False
        Me.BtnMute.Text = "MUTE"
        Me.BtnMute.UseVisualStyleBackColor = True
        '
        'BtnMoreRight
        '
        Me.BtnMoreRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMoreRight.FlatAppearance.BorderSize = 0
        Me.BtnMoreRight.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnMoreRight.ForeColor = System.Drawing.Color.White
        Me.BtnMoreRight.Location = New System.Drawing.Point(0, 63)
        Me.BtnMoreRight.Name = "BtnMoreRight"
        Me.BtnMoreRight.Size = New System.Drawing.Size(51, 20)
        Me.BtnMoreRight.TabIndex = 24
        Me.BtnMoreRight.TabStop = False
        Me.BtnMoreRight.Text = "▼"
        Me.BtnMoreRight.UseVisualStyleBackColor = True
        '
        'PnlVolume
        '
        Me.PnlVolume.BackColor = System.Drawing.Color.Transparent
        Me.PnlVolume.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlVolume.Controls.Add(Me.LblVolMin)
        Me.PnlVolume.Controls.Add(Me.LblVolPlus)
        Me.PnlVolume.Controls.Add(Me.LblVolLbl)
        Me.PnlVolume.Controls.Add(Me.LblVolVal)
        Me.PnlVolume.Location = New System.Drawing.Point(167, 59)
        Me.PnlVolume.Name = "PnlVolume"
        Me.PnlVolume.Size = New System.Drawing.Size(97, 50)
        Me.PnlVolume.TabIndex = 23
        '
        'LblVolMin
        '
        Me.LblVolMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVolMin.ForeColor = System.Drawing.Color.White
        Me.LblVolMin.Location = New System.Drawing.Point(51, 23)
        Me.LblVolMin.Name = "LblVolMin"
        Me.LblVolMin.Size = New System.Drawing.Size(42, 27)
        Me.LblVolMin.TabIndex = 4
        Me.LblVolMin.Text = "-"
        Me.LblVolMin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVolPlus
        '
        Me.LblVolPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVolPlus.ForeColor = System.Drawing.Color.White
        Me.LblVolPlus.Location = New System.Drawing.Point(51, 0)
        Me.LblVolPlus.Name = "LblVolPlus"
        Me.LblVolPlus.Size = New System.Drawing.Size(42, 27)
        Me.LblVolPlus.TabIndex = 3
        Me.LblVolPlus.Text = "+"
        Me.LblVolPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVolLbl
        '
        Me.LblVolLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVolLbl.ForeColor = System.Drawing.Color.White
        Me.LblVolLbl.Location = New System.Drawing.Point(3, 27)
        Me.LblVolLbl.Name = "LblVolLbl"
        Me.LblVolLbl.Size = New System.Drawing.Size(42, 23)
        Me.LblVolLbl.TabIndex = 2
        Me.LblVolLbl.Text = "VOLUME"
        Me.LblVolLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVolVal
        '
        Me.LblVolVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVolVal.ForeColor = System.Drawing.Color.White
        Me.LblVolVal.Location = New System.Drawing.Point(3, 0)
        Me.LblVolVal.Name = "LblVolVal"
        Me.LblVolVal.Size = New System.Drawing.Size(42, 27)
        Me.LblVolVal.TabIndex = 1
        Me.LblVolVal.Text = "100"
        Me.LblVolVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlPitch
        '
        Me.PnlPitch.BackColor = System.Drawing.Color.Transparent
        Me.PnlPitch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlPitch.Controls.Add(Me.LblPitchMin)
        Me.PnlPitch.Controls.Add(Me.LblPitchPlus)
        Me.PnlPitch.Controls.Add(Me.LblPitchLbl)
        Me.PnlPitch.Controls.Add(Me.LblPitchVal)
        Me.PnlPitch.Location = New System.Drawing.Point(25, 6)
        Me.PnlPitch.Name = "PnlPitch"
        Me.PnlPitch.Size = New System.Drawing.Size(97, 50)
        Me.PnlPitch.TabIndex = 22
        '
        'LblPitchMin
        '
        Me.LblPitchMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPitchMin.ForeColor = System.Drawing.Color.White
        Me.LblPitchMin.Location = New System.Drawing.Point(51, 23)
        Me.LblPitchMin.Name = "LblPitchMin"
        Me.LblPitchMin.Size = New System.Drawing.Size(42, 27)
        Me.LblPitchMin.TabIndex = 4
        Me.LblPitchMin.Text = "-"
        Me.LblPitchMin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPitchPlus
        '
        Me.LblPitchPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPitchPlus.ForeColor = System.Drawing.Color.White
        Me.LblPitchPlus.Location = New System.Drawing.Point(51, 0)
        Me.LblPitchPlus.Name = "LblPitchPlus"
        Me.LblPitchPlus.Size = New System.Drawing.Size(42, 27)
        Me.LblPitchPlus.TabIndex = 3
        Me.LblPitchPlus.Text = "+"
        Me.LblPitchPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPitchLbl
        '
        Me.LblPitchLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPitchLbl.ForeColor = System.Drawing.Color.White
        Me.LblPitchLbl.Location = New System.Drawing.Point(3, 27)
        Me.LblPitchLbl.Name = "LblPitchLbl"
        Me.LblPitchLbl.Size = New System.Drawing.Size(42, 23)
        Me.LblPitchLbl.TabIndex = 2
        Me.LblPitchLbl.Text = "PITCH"
        Me.LblPitchLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPitchVal
        '
        Me.LblPitchVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPitchVal.ForeColor = System.Drawing.Color.White
        Me.LblPitchVal.Location = New System.Drawing.Point(3, 0)
        Me.LblPitchVal.Name = "LblPitchVal"
        Me.LblPitchVal.Size = New System.Drawing.Size(42, 27)
        Me.LblPitchVal.TabIndex = 1
        Me.LblPitchVal.Text = "0"
        Me.LblPitchVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnVokal
        '
        Me.BtnVokal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnVokal.FlatAppearance.BorderSize = 0
        Me.BtnVokal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnVokal.ForeColor = System.Drawing.Color.White
        Me.BtnVokal.Location = New System.Drawing.Point(144, 16)
        Me.BtnVokal.Name = "BtnVokal"
        Me.BtnVokal.Size = New System.Drawing.Size(46, 37)
        Me.BtnVokal.TabIndex = 3
        Me.BtnVokal.TabStop = False
        Me.BtnVokal.Text = "VOCAL : OFF"
        Me.BtnVokal.UseVisualStyleBackColor = True
        '
        'BtnRewind
        '
        Me.BtnRewind.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnRewind.FlatAppearance.BorderSize = 0
        Me.BtnRewind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRewind.ForeColor = System.Drawing.Color.White
        Me.BtnRewind.Location = New System.Drawing.Point(196, 3)
        Me.BtnRewind.Name = "BtnRewind"
        Me.BtnRewind.Size = New System.Drawing.Size(46, 37)
        Me.BtnRewind.TabIndex = 2
        Me.BtnRewind.TabStop = False
        Me.BtnRewind.Text = "REW"
        Me.BtnRewind.UseVisualStyleBackColor = True
        '
        'BtnNext
        '
        Me.BtnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnNext.FlatAppearance.BorderSize = 0
        Me.BtnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNext.ForeColor = System.Drawing.Color.White
        Me.BtnNext.Location = New System.Drawing.Point(245, 6)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(51, 37)
        Me.BtnNext.TabIndex = 1
        Me.BtnNext.TabStop = False
        Me.BtnNext.Text = "NEXT"
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'BtnPlay
        '
        Me.BtnPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPlay.FlatAppearance.BorderSize = 0
        Me.BtnPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlay.ForeColor = System.Drawing.Color.White
        Me.BtnPlay.Location = New System.Drawing.Point(327, 33)
        Me.BtnPlay.Name = "BtnPlay"
        Me.BtnPlay.Size = New System.Drawing.Size(46, 37)
        Me.BtnPlay.TabIndex = 0
        Me.BtnPlay.TabStop = False
        Me.BtnPlay.Tag = "0"
        Me.BtnPlay.Text = "PLAYLIST EMPTY"
        Me.BtnPlay.UseVisualStyleBackColor = True
        '
        'TimerMentok
        '
        Me.TimerMentok.Interval = 200
        '
        'TimerMentokPL
        '
        Me.TimerMentokPL.Interval = 200
        '
        'TimerNambahKuPlayList
        '
        '
        'BGWFilter
        '
        '
        'TimerPreview
        '
        Me.TimerPreview.Interval = 1000
        '
        'BGWPreview
        '
        '
        'PanelTutupControl
        '
        Me.PanelTutupControl.BackColor = System.Drawing.Color.Transparent
        Me.PanelTutupControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTutupControl.Location = New System.Drawing.Point(568, 176)
        Me.PanelTutupControl.Name = "PanelTutupControl"
        Me.PanelTutupControl.Size = New System.Drawing.Size(97, 39)
        Me.PanelTutupControl.TabIndex = 27
        Me.PanelTutupControl.Visible = False
        '
        'PnlNowPlayCircle
        '
        Me.PnlNowPlayCircle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlNowPlayCircle.Controls.Add(Me.LblNowPlay)
        Me.PnlNowPlayCircle.Controls.Add(Me.PnlIconNowPlaying)
        Me.PnlNowPlayCircle.Location = New System.Drawing.Point(739, 195)
        Me.PnlNowPlayCircle.Name = "PnlNowPlayCircle"
        Me.PnlNowPlayCircle.Size = New System.Drawing.Size(98, 29)
        Me.PnlNowPlayCircle.TabIndex = 28
        Me.PnlNowPlayCircle.Visible = False
        '
        'LblNowPlay
        '
        Me.LblNowPlay.BackColor = System.Drawing.Color.Transparent
        Me.LblNowPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNowPlay.ForeColor = System.Drawing.Color.White
        Me.LblNowPlay.Location = New System.Drawing.Point(33, 7)
        Me.LblNowPlay.Name = "LblNowPlay"
        Me.LblNowPlay.Size = New System.Drawing.Size(48, 19)
        Me.LblNowPlay.TabIndex = 1
        Me.LblNowPlay.Text = "Now playing :"
        Me.LblNowPlay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlIconNowPlaying
        '
        Me.PnlIconNowPlaying.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlIconNowPlaying.Location = New System.Drawing.Point(5, 7)
        Me.PnlIconNowPlaying.Name = "PnlIconNowPlaying"
        Me.PnlIconNowPlaying.Size = New System.Drawing.Size(22, 19)
        Me.PnlIconNowPlaying.TabIndex = 0
        '
        'PnlQROke86
        '
        Me.PnlQROke86.BackColor = System.Drawing.Color.White
        Me.PnlQROke86.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlQROke86.Controls.Add(Me.LblIPQR)
        Me.PnlQROke86.Location = New System.Drawing.Point(608, 223)
        Me.PnlQROke86.Name = "PnlQROke86"
        Me.PnlQROke86.Size = New System.Drawing.Size(58, 51)
        Me.PnlQROke86.TabIndex = 29
        Me.PnlQROke86.Visible = False
        '
        'LblIPQR
        '
        Me.LblIPQR.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIPQR.Location = New System.Drawing.Point(3, 11)
        Me.LblIPQR.Name = "LblIPQR"
        Me.LblIPQR.Size = New System.Drawing.Size(49, 31)
        Me.LblIPQR.TabIndex = 0
        Me.LblIPQR.Text = "IP:"
        Me.LblIPQR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlUserVhl
        '
        Me.PnlUserVhl.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.PnlUserVhl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlUserVhl.Controls.Add(Me.LblKaraokeVhl)
        Me.PnlUserVhl.Controls.Add(Me.LblSearchVhl)
        Me.PnlUserVhl.Controls.Add(Me.LblUserVhl)
        Me.PnlUserVhl.Location = New System.Drawing.Point(752, 311)
        Me.PnlUserVhl.Name = "PnlUserVhl"
        Me.PnlUserVhl.Size = New System.Drawing.Size(110, 111)
        Me.PnlUserVhl.TabIndex = 30
        Me.PnlUserVhl.Visible = False
        '
        'LblKaraokeVhl
        '
        Me.LblKaraokeVhl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKaraokeVhl.ForeColor = System.Drawing.Color.White
        Me.LblKaraokeVhl.Location = New System.Drawing.Point(65, 15)
        Me.LblKaraokeVhl.Name = "LblKaraokeVhl"
        Me.LblKaraokeVhl.Size = New System.Drawing.Size(42, 23)
        Me.LblKaraokeVhl.TabIndex = 5
        Me.LblKaraokeVhl.Text = "KARAOKE"
        Me.LblKaraokeVhl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSearchVhl
        '
        Me.LblSearchVhl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSearchVhl.ForeColor = System.Drawing.Color.White
        Me.LblSearchVhl.Location = New System.Drawing.Point(3, 46)
        Me.LblSearchVhl.Name = "LblSearchVhl"
        Me.LblSearchVhl.Size = New System.Drawing.Size(42, 23)
        Me.LblSearchVhl.TabIndex = 4
        Me.LblSearchVhl.Text = "SEARCH"
        Me.LblSearchVhl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUserVhl
        '
        Me.LblUserVhl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUserVhl.ForeColor = System.Drawing.Color.White
        Me.LblUserVhl.Location = New System.Drawing.Point(15, 7)
        Me.LblUserVhl.Name = "LblUserVhl"
        Me.LblUserVhl.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.LblUserVhl.Size = New System.Drawing.Size(44, 31)
        Me.LblUserVhl.TabIndex = 3
        Me.LblUserVhl.Text = "USER"
        Me.LblUserVhl.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PnlKibodKitik
        '
        Me.PnlKibodKitik.BackColor = System.Drawing.Color.Transparent
        Me.PnlKibodKitik.Controls.Add(Me.PnlShdKbdKtk)
        Me.PnlKibodKitik.Location = New System.Drawing.Point(15, 294)
        Me.PnlKibodKitik.Name = "PnlKibodKitik"
        Me.PnlKibodKitik.Size = New System.Drawing.Size(119, 36)
        Me.PnlKibodKitik.TabIndex = 26
        Me.PnlKibodKitik.Visible = False
        '
        'PnlShdKbdKtk
        '
        Me.PnlShdKbdKtk.BackColor = System.Drawing.Color.Transparent
        Me.PnlShdKbdKtk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlShdKbdKtk.Location = New System.Drawing.Point(42, 0)
        Me.PnlShdKbdKtk.Name = "PnlShdKbdKtk"
        Me.PnlShdKbdKtk.Size = New System.Drawing.Size(30, 37)
        Me.PnlShdKbdKtk.TabIndex = 29
        Me.PnlShdKbdKtk.Visible = False
        '
        'TmrBlinkBlink
        '
        Me.TmrBlinkBlink.Interval = 300
        '
        'FormLayar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(874, 460)
        Me.Controls.Add(Me.PnlUserVhl)
        Me.Controls.Add(Me.PnlQROke86)
        Me.Controls.Add(Me.PnlNowPlayCircle)
        Me.Controls.Add(Me.PanelTutupControl)
        Me.Controls.Add(Me.PnlKibodKitik)
        Me.Controls.Add(Me.PanelTombolPlayList)
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.PanelPencarian)
        Me.Controls.Add(Me.PanelPreview)
        Me.Controls.Add(Me.PanelTombol)
        Me.Controls.Add(Me.PanelTabelPlayList)
        Me.Controls.Add(Me.PanelTabelLagu)
        Me.Controls.Add(Me.PanelKeyboard)
        Me.Controls.Add(Me.PanelAtas)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormLayar"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.PanelAtas.ResumeLayout(False)
        Me.PanelTblTag.ResumeLayout(False)
        Me.PanelTblFlag.ResumeLayout(False)
        Me.PanelTblNewEntry.ResumeLayout(False)
        Me.PanelTblFav.ResumeLayout(False)
        Me.PanelKeyboard.ResumeLayout(False)
        Me.PanelTabelPlayList.ResumeLayout(False)
        Me.PanelTombol.ResumeLayout(False)
        Me.PanelTombolPlayList.ResumeLayout(False)
        Me.PnlTombolPlaylistCircle.ResumeLayout(False)
        Me.PanelPreview.ResumeLayout(False)
        Me.PanelPencarian.ResumeLayout(False)
        Me.PanelCariTB.ResumeLayout(False)
        Me.PanelCariTB.PerformLayout()
        Me.PanelControl.ResumeLayout(False)
        Me.PnlMore.ResumeLayout(False)
        Me.PnlVolume.ResumeLayout(False)
        Me.PnlPitch.ResumeLayout(False)
        Me.PnlNowPlayCircle.ResumeLayout(False)
        Me.PnlQROke86.ResumeLayout(False)
        Me.PnlUserVhl.ResumeLayout(False)
        Me.PnlKibodKitik.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
