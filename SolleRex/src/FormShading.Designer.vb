<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormShading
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
        Me.PanelTabelLagu = New System.Windows.Forms.Panel()
        Me.PanelShadingLagu = New System.Windows.Forms.Panel()
        Me.PanelTabelPlayList = New System.Windows.Forms.Panel()
        Me.PanelShadingPL = New System.Windows.Forms.Panel()
        Me.PanelTombol = New System.Windows.Forms.Panel()
        Me.PanelBtnWeb = New System.Windows.Forms.Panel()
        Me.PanelShadingTombol = New System.Windows.Forms.Panel()
        Me.PanelBtnYT = New System.Windows.Forms.Panel()
        Me.PanelBtnPC = New System.Windows.Forms.Panel()
        Me.PanelTombolPlayList = New System.Windows.Forms.Panel()
        Me.PnlShadingTombolPL = New System.Windows.Forms.Panel()
        Me.PnlDownPL = New System.Windows.Forms.Panel()
        Me.PnlUPPL = New System.Windows.Forms.Panel()
        Me.PnlTopPL = New System.Windows.Forms.Panel()
        Me.PnlDelPL = New System.Windows.Forms.Panel()
        Me.PnlClrPL = New System.Windows.Forms.Panel()
        Me.PanelAtas = New System.Windows.Forms.Panel()
        Me.PanelShadingAtas = New System.Windows.Forms.Panel()
        Me.PnlAtasVhl = New System.Windows.Forms.Panel()
        Me.PnlFlag = New System.Windows.Forms.Panel()
        Me.PnlTag = New System.Windows.Forms.Panel()
        Me.PnlNewEntry = New System.Windows.Forms.Panel()
        Me.PnlFav = New System.Windows.Forms.Panel()
        Me.PanelKeyboard = New System.Windows.Forms.Panel()
        Me.PanelControl = New System.Windows.Forms.Panel()
        Me.PanelCtrlValhalla = New System.Windows.Forms.Panel()
        Me.PnlMoreRight = New System.Windows.Forms.Panel()
        Me.PnlVolPlus = New System.Windows.Forms.Panel()
        Me.PnlVolume = New System.Windows.Forms.Panel()
        Me.PnlVolMin = New System.Windows.Forms.Panel()
        Me.PnlMute = New System.Windows.Forms.Panel()
        Me.PnlNext = New System.Windows.Forms.Panel()
        Me.PnlPlay = New System.Windows.Forms.Panel()
        Me.PnlRewind = New System.Windows.Forms.Panel()
        Me.PnlVokal = New System.Windows.Forms.Panel()
        Me.PnlPitchPlus = New System.Windows.Forms.Panel()
        Me.PnlPitch = New System.Windows.Forms.Panel()
        Me.PnlPitchMin = New System.Windows.Forms.Panel()
        Me.PnlMoreLeft = New System.Windows.Forms.Panel()
        Me.PanelPreview = New System.Windows.Forms.Panel()
        Me.PanelInnerPreview = New System.Windows.Forms.Panel()
        Me.PnlLogoValhalla = New System.Windows.Forms.Panel()
        Me.PnlTransparan = New System.Windows.Forms.Panel()
        Me.PanelPencarian = New System.Windows.Forms.Panel()
        Me.PanelCariTB = New System.Windows.Forms.Panel()
        Me.BtnCLR = New System.Windows.Forms.Button()
        Me.PnlUserVhl = New System.Windows.Forms.Panel()
        Me.PnlLblKaraokeVhl = New System.Windows.Forms.Panel()
        Me.PnlLblSearchVhl = New System.Windows.Forms.Panel()
        Me.PnlLblUserVhl = New System.Windows.Forms.Panel()
        Me.PnlUserShading = New System.Windows.Forms.Panel()
        Me.PanelTabelLagu.SuspendLayout()
        Me.PanelTabelPlayList.SuspendLayout()
        Me.PanelTombol.SuspendLayout()
        Me.PanelTombolPlayList.SuspendLayout()
        Me.PanelAtas.SuspendLayout()
        Me.PnlAtasVhl.SuspendLayout()
        Me.PanelControl.SuspendLayout()
        Me.PanelCtrlValhalla.SuspendLayout()
        Me.PanelPreview.SuspendLayout()
        Me.PanelPencarian.SuspendLayout()
        Me.PnlUserVhl.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTabelLagu
        '
        Me.PanelTabelLagu.BackColor = System.Drawing.Color.Transparent
        Me.PanelTabelLagu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTabelLagu.Controls.Add(Me.PanelShadingLagu)
        Me.PanelTabelLagu.Location = New System.Drawing.Point(12, 104)
        Me.PanelTabelLagu.Name = "PanelTabelLagu"
        Me.PanelTabelLagu.Size = New System.Drawing.Size(141, 147)
        Me.PanelTabelLagu.TabIndex = 0
        '
        'PanelShadingLagu
        '
        Me.PanelShadingLagu.BackColor = System.Drawing.Color.Transparent
        Me.PanelShadingLagu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelShadingLagu.Location = New System.Drawing.Point(3, 12)
        Me.PanelShadingLagu.Name = "PanelShadingLagu"
        Me.PanelShadingLagu.Size = New System.Drawing.Size(30, 37)
        Me.PanelShadingLagu.TabIndex = 32
        Me.PanelShadingLagu.Visible = False
        '
        'PanelTabelPlayList
        '
        Me.PanelTabelPlayList.BackColor = System.Drawing.Color.Transparent
        Me.PanelTabelPlayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTabelPlayList.Controls.Add(Me.PanelShadingPL)
        Me.PanelTabelPlayList.Location = New System.Drawing.Point(569, 181)
        Me.PanelTabelPlayList.Name = "PanelTabelPlayList"
        Me.PanelTabelPlayList.Size = New System.Drawing.Size(77, 70)
        Me.PanelTabelPlayList.TabIndex = 4
        '
        'PanelShadingPL
        '
        Me.PanelShadingPL.BackColor = System.Drawing.Color.Transparent
        Me.PanelShadingPL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelShadingPL.Location = New System.Drawing.Point(23, 17)
        Me.PanelShadingPL.Name = "PanelShadingPL"
        Me.PanelShadingPL.Size = New System.Drawing.Size(30, 37)
        Me.PanelShadingPL.TabIndex = 33
        Me.PanelShadingPL.Visible = False
        '
        'PanelTombol
        '
        Me.PanelTombol.BackColor = System.Drawing.Color.Transparent
        Me.PanelTombol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTombol.Controls.Add(Me.PanelBtnWeb)
        Me.PanelTombol.Controls.Add(Me.PanelShadingTombol)
        Me.PanelTombol.Controls.Add(Me.PanelBtnYT)
        Me.PanelTombol.Controls.Add(Me.PanelBtnPC)
        Me.PanelTombol.Location = New System.Drawing.Point(174, 104)
        Me.PanelTombol.Name = "PanelTombol"
        Me.PanelTombol.Size = New System.Drawing.Size(246, 111)
        Me.PanelTombol.TabIndex = 5
        '
        'PanelBtnWeb
        '
        Me.PanelBtnWeb.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtnWeb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBtnWeb.Location = New System.Drawing.Point(71, 12)
        Me.PanelBtnWeb.Name = "PanelBtnWeb"
        Me.PanelBtnWeb.Size = New System.Drawing.Size(53, 40)
        Me.PanelBtnWeb.TabIndex = 35
        Me.PanelBtnWeb.Visible = False
        '
        'PanelShadingTombol
        '
        Me.PanelShadingTombol.BackColor = System.Drawing.Color.Transparent
        Me.PanelShadingTombol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelShadingTombol.Location = New System.Drawing.Point(160, 12)
        Me.PanelShadingTombol.Name = "PanelShadingTombol"
        Me.PanelShadingTombol.Size = New System.Drawing.Size(30, 37)
        Me.PanelShadingTombol.TabIndex = 34
        Me.PanelShadingTombol.Visible = False
        '
        'PanelBtnYT
        '
        Me.PanelBtnYT.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtnYT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBtnYT.Location = New System.Drawing.Point(3, 49)
        Me.PanelBtnYT.Name = "PanelBtnYT"
        Me.PanelBtnYT.Size = New System.Drawing.Size(53, 40)
        Me.PanelBtnYT.TabIndex = 26
        '
        'PanelBtnPC
        '
        Me.PanelBtnPC.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtnPC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBtnPC.Location = New System.Drawing.Point(3, 3)
        Me.PanelBtnPC.Name = "PanelBtnPC"
        Me.PanelBtnPC.Size = New System.Drawing.Size(53, 40)
        Me.PanelBtnPC.TabIndex = 25
        '
        'PanelTombolPlayList
        '
        Me.PanelTombolPlayList.BackColor = System.Drawing.Color.Transparent
        Me.PanelTombolPlayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTombolPlayList.Controls.Add(Me.PnlShadingTombolPL)
        Me.PanelTombolPlayList.Controls.Add(Me.PnlDownPL)
        Me.PanelTombolPlayList.Controls.Add(Me.PnlUPPL)
        Me.PanelTombolPlayList.Controls.Add(Me.PnlTopPL)
        Me.PanelTombolPlayList.Controls.Add(Me.PnlDelPL)
        Me.PanelTombolPlayList.Controls.Add(Me.PnlClrPL)
        Me.PanelTombolPlayList.Location = New System.Drawing.Point(445, 107)
        Me.PanelTombolPlayList.Name = "PanelTombolPlayList"
        Me.PanelTombolPlayList.Size = New System.Drawing.Size(250, 68)
        Me.PanelTombolPlayList.TabIndex = 9
        '
        'PnlShadingTombolPL
        '
        Me.PnlShadingTombolPL.BackColor = System.Drawing.Color.Blue
        Me.PnlShadingTombolPL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlShadingTombolPL.Location = New System.Drawing.Point(219, 34)
        Me.PnlShadingTombolPL.Name = "PnlShadingTombolPL"
        Me.PnlShadingTombolPL.Size = New System.Drawing.Size(28, 31)
        Me.PnlShadingTombolPL.TabIndex = 31
        Me.PnlShadingTombolPL.Visible = False
        '
        'PnlDownPL
        '
        Me.PnlDownPL.BackColor = System.Drawing.Color.Transparent
        Me.PnlDownPL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlDownPL.Location = New System.Drawing.Point(34, 9)
        Me.PnlDownPL.Name = "PnlDownPL"
        Me.PnlDownPL.Size = New System.Drawing.Size(28, 31)
        Me.PnlDownPL.TabIndex = 30
        '
        'PnlUPPL
        '
        Me.PnlUPPL.BackColor = System.Drawing.Color.Transparent
        Me.PnlUPPL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlUPPL.Location = New System.Drawing.Point(68, 9)
        Me.PnlUPPL.Name = "PnlUPPL"
        Me.PnlUPPL.Size = New System.Drawing.Size(28, 31)
        Me.PnlUPPL.TabIndex = 29
        '
        'PnlTopPL
        '
        Me.PnlTopPL.BackColor = System.Drawing.Color.Transparent
        Me.PnlTopPL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlTopPL.Location = New System.Drawing.Point(102, 9)
        Me.PnlTopPL.Name = "PnlTopPL"
        Me.PnlTopPL.Size = New System.Drawing.Size(28, 31)
        Me.PnlTopPL.TabIndex = 28
        '
        'PnlDelPL
        '
        Me.PnlDelPL.BackColor = System.Drawing.Color.Transparent
        Me.PnlDelPL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlDelPL.Location = New System.Drawing.Point(136, 9)
        Me.PnlDelPL.Name = "PnlDelPL"
        Me.PnlDelPL.Size = New System.Drawing.Size(28, 31)
        Me.PnlDelPL.TabIndex = 27
        '
        'PnlClrPL
        '
        Me.PnlClrPL.BackColor = System.Drawing.Color.Transparent
        Me.PnlClrPL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlClrPL.Location = New System.Drawing.Point(170, 9)
        Me.PnlClrPL.Name = "PnlClrPL"
        Me.PnlClrPL.Size = New System.Drawing.Size(28, 31)
        Me.PnlClrPL.TabIndex = 26
        '
        'PanelAtas
        '
        Me.PanelAtas.BackColor = System.Drawing.Color.Transparent
        Me.PanelAtas.Controls.Add(Me.PanelShadingAtas)
        Me.PanelAtas.Controls.Add(Me.PnlAtasVhl)
        Me.PanelAtas.Location = New System.Drawing.Point(67, 21)
        Me.PanelAtas.Name = "PanelAtas"
        Me.PanelAtas.Size = New System.Drawing.Size(490, 54)
        Me.PanelAtas.TabIndex = 6
        '
        'PanelShadingAtas
        '
        Me.PanelShadingAtas.BackColor = System.Drawing.Color.YellowGreen
        Me.PanelShadingAtas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelShadingAtas.Location = New System.Drawing.Point(344, 7)
        Me.PanelShadingAtas.Name = "PanelShadingAtas"
        Me.PanelShadingAtas.Size = New System.Drawing.Size(53, 40)
        Me.PanelShadingAtas.TabIndex = 26
        Me.PanelShadingAtas.Visible = False
        '
        'PnlAtasVhl
        '
        Me.PnlAtasVhl.BackColor = System.Drawing.Color.Transparent
        Me.PnlAtasVhl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlAtasVhl.Controls.Add(Me.PnlFlag)
        Me.PnlAtasVhl.Controls.Add(Me.PnlTag)
        Me.PnlAtasVhl.Controls.Add(Me.PnlNewEntry)
        Me.PnlAtasVhl.Controls.Add(Me.PnlFav)
        Me.PnlAtasVhl.Location = New System.Drawing.Point(5, 7)
        Me.PnlAtasVhl.Name = "PnlAtasVhl"
        Me.PnlAtasVhl.Size = New System.Drawing.Size(158, 40)
        Me.PnlAtasVhl.TabIndex = 47
        Me.PnlAtasVhl.Visible = False
        '
        'PnlFlag
        '
        Me.PnlFlag.BackColor = System.Drawing.Color.Transparent
        Me.PnlFlag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlFlag.Location = New System.Drawing.Point(105, 3)
        Me.PnlFlag.Name = "PnlFlag"
        Me.PnlFlag.Size = New System.Drawing.Size(27, 29)
        Me.PnlFlag.TabIndex = 42
        '
        'PnlTag
        '
        Me.PnlTag.BackColor = System.Drawing.Color.Transparent
        Me.PnlTag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlTag.Location = New System.Drawing.Point(69, 3)
        Me.PnlTag.Name = "PnlTag"
        Me.PnlTag.Size = New System.Drawing.Size(27, 29)
        Me.PnlTag.TabIndex = 41
        '
        'PnlNewEntry
        '
        Me.PnlNewEntry.BackColor = System.Drawing.Color.Transparent
        Me.PnlNewEntry.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlNewEntry.Location = New System.Drawing.Point(36, 3)
        Me.PnlNewEntry.Name = "PnlNewEntry"
        Me.PnlNewEntry.Size = New System.Drawing.Size(27, 29)
        Me.PnlNewEntry.TabIndex = 40
        '
        'PnlFav
        '
        Me.PnlFav.BackColor = System.Drawing.Color.Transparent
        Me.PnlFav.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlFav.Location = New System.Drawing.Point(3, 3)
        Me.PnlFav.Name = "PnlFav"
        Me.PnlFav.Size = New System.Drawing.Size(27, 29)
        Me.PnlFav.TabIndex = 39
        '
        'PanelKeyboard
        '
        Me.PanelKeyboard.BackColor = System.Drawing.Color.Transparent
        Me.PanelKeyboard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelKeyboard.Location = New System.Drawing.Point(51, 257)
        Me.PanelKeyboard.Name = "PanelKeyboard"
        Me.PanelKeyboard.Size = New System.Drawing.Size(518, 34)
        Me.PanelKeyboard.TabIndex = 7
        '
        'PanelControl
        '
        Me.PanelControl.BackColor = System.Drawing.Color.Black
        Me.PanelControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelControl.Controls.Add(Me.PanelCtrlValhalla)
        Me.PanelControl.Location = New System.Drawing.Point(39, 315)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(489, 111)
        Me.PanelControl.TabIndex = 25
        '
        'PanelCtrlValhalla
        '
        Me.PanelCtrlValhalla.BackColor = System.Drawing.Color.Transparent
        Me.PanelCtrlValhalla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlMoreRight)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlVolPlus)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlVolume)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlVolMin)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlMute)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlNext)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlPlay)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlRewind)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlVokal)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlPitchPlus)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlPitch)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlPitchMin)
        Me.PanelCtrlValhalla.Controls.Add(Me.PnlMoreLeft)
        Me.PanelCtrlValhalla.Location = New System.Drawing.Point(58, 19)
        Me.PanelCtrlValhalla.Name = "PanelCtrlValhalla"
        Me.PanelCtrlValhalla.Size = New System.Drawing.Size(330, 73)
        Me.PanelCtrlValhalla.TabIndex = 8
        Me.PanelCtrlValhalla.Visible = False
        '
        'PnlMoreRight
        '
        Me.PnlMoreRight.BackColor = System.Drawing.Color.Transparent
        Me.PnlMoreRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlMoreRight.Location = New System.Drawing.Point(106, 39)
        Me.PnlMoreRight.Name = "PnlMoreRight"
        Me.PnlMoreRight.Size = New System.Drawing.Size(27, 29)
        Me.PnlMoreRight.TabIndex = 46
        '
        'PnlVolPlus
        '
        Me.PnlVolPlus.BackColor = System.Drawing.Color.Transparent
        Me.PnlVolPlus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlVolPlus.Location = New System.Drawing.Point(69, 38)
        Me.PnlVolPlus.Name = "PnlVolPlus"
        Me.PnlVolPlus.Size = New System.Drawing.Size(27, 29)
        Me.PnlVolPlus.TabIndex = 45
        '
        'PnlVolume
        '
        Me.PnlVolume.BackColor = System.Drawing.Color.Transparent
        Me.PnlVolume.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlVolume.Location = New System.Drawing.Point(36, 35)
        Me.PnlVolume.Name = "PnlVolume"
        Me.PnlVolume.Size = New System.Drawing.Size(27, 29)
        Me.PnlVolume.TabIndex = 44
        '
        'PnlVolMin
        '
        Me.PnlVolMin.BackColor = System.Drawing.Color.Transparent
        Me.PnlVolMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlVolMin.Location = New System.Drawing.Point(3, 35)
        Me.PnlVolMin.Name = "PnlVolMin"
        Me.PnlVolMin.Size = New System.Drawing.Size(27, 29)
        Me.PnlVolMin.TabIndex = 43
        '
        'PnlMute
        '
        Me.PnlMute.BackColor = System.Drawing.Color.Transparent
        Me.PnlMute.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlMute.Location = New System.Drawing.Point(273, 3)
        Me.PnlMute.Name = "PnlMute"
        Me.PnlMute.Size = New System.Drawing.Size(27, 29)
        Me.PnlMute.TabIndex = 42
        '
        'PnlNext
        '
        Me.PnlNext.BackColor = System.Drawing.Color.Transparent
        Me.PnlNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlNext.Location = New System.Drawing.Point(240, 3)
        Me.PnlNext.Name = "PnlNext"
        Me.PnlNext.Size = New System.Drawing.Size(27, 29)
        Me.PnlNext.TabIndex = 41
        '
        'PnlPlay
        '
        Me.PnlPlay.BackColor = System.Drawing.Color.Transparent
        Me.PnlPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlPlay.Location = New System.Drawing.Point(207, 3)
        Me.PnlPlay.Name = "PnlPlay"
        Me.PnlPlay.Size = New System.Drawing.Size(27, 29)
        Me.PnlPlay.TabIndex = 40
        '
        'PnlRewind
        '
        Me.PnlRewind.BackColor = System.Drawing.Color.Transparent
        Me.PnlRewind.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlRewind.Location = New System.Drawing.Point(174, 3)
        Me.PnlRewind.Name = "PnlRewind"
        Me.PnlRewind.Size = New System.Drawing.Size(27, 29)
        Me.PnlRewind.TabIndex = 39
        '
        'PnlVokal
        '
        Me.PnlVokal.BackColor = System.Drawing.Color.Transparent
        Me.PnlVokal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlVokal.Location = New System.Drawing.Point(139, 3)
        Me.PnlVokal.Name = "PnlVokal"
        Me.PnlVokal.Size = New System.Drawing.Size(27, 29)
        Me.PnlVokal.TabIndex = 38
        '
        'PnlPitchPlus
        '
        Me.PnlPitchPlus.BackColor = System.Drawing.Color.Transparent
        Me.PnlPitchPlus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlPitchPlus.Location = New System.Drawing.Point(106, 3)
        Me.PnlPitchPlus.Name = "PnlPitchPlus"
        Me.PnlPitchPlus.Size = New System.Drawing.Size(27, 29)
        Me.PnlPitchPlus.TabIndex = 37
        '
        'PnlPitch
        '
        Me.PnlPitch.BackColor = System.Drawing.Color.Transparent
        Me.PnlPitch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlPitch.Location = New System.Drawing.Point(69, 3)
        Me.PnlPitch.Name = "PnlPitch"
        Me.PnlPitch.Size = New System.Drawing.Size(27, 29)
        Me.PnlPitch.TabIndex = 36
        '
        'PnlPitchMin
        '
        Me.PnlPitchMin.BackColor = System.Drawing.Color.Transparent
        Me.PnlPitchMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlPitchMin.Location = New System.Drawing.Point(36, 0)
        Me.PnlPitchMin.Name = "PnlPitchMin"
        Me.PnlPitchMin.Size = New System.Drawing.Size(27, 29)
        Me.PnlPitchMin.TabIndex = 35
        '
        'PnlMoreLeft
        '
        Me.PnlMoreLeft.BackColor = System.Drawing.Color.Transparent
        Me.PnlMoreLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlMoreLeft.Location = New System.Drawing.Point(3, 0)
        Me.PnlMoreLeft.Name = "PnlMoreLeft"
        Me.PnlMoreLeft.Size = New System.Drawing.Size(27, 29)
        Me.PnlMoreLeft.TabIndex = 34
        '
        'PanelPreview
        '
        Me.PanelPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PanelPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPreview.Controls.Add(Me.PanelInnerPreview)
        Me.PanelPreview.Location = New System.Drawing.Point(615, 266)
        Me.PanelPreview.Name = "PanelPreview"
        Me.PanelPreview.Size = New System.Drawing.Size(98, 75)
        Me.PanelPreview.TabIndex = 26
        '
        'PanelInnerPreview
        '
        Me.PanelInnerPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PanelInnerPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelInnerPreview.Location = New System.Drawing.Point(17, 3)
        Me.PanelInnerPreview.Name = "PanelInnerPreview"
        Me.PanelInnerPreview.Size = New System.Drawing.Size(70, 69)
        Me.PanelInnerPreview.TabIndex = 25
        '
        'PnlLogoValhalla
        '
        Me.PnlLogoValhalla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlLogoValhalla.Location = New System.Drawing.Point(775, 266)
        Me.PnlLogoValhalla.Name = "PnlLogoValhalla"
        Me.PnlLogoValhalla.Size = New System.Drawing.Size(24, 25)
        Me.PnlLogoValhalla.TabIndex = 38
        Me.PnlLogoValhalla.Visible = False
        '
        'PnlTransparan
        '
        Me.PnlTransparan.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PnlTransparan.Location = New System.Drawing.Point(632, 12)
        Me.PnlTransparan.Name = "PnlTransparan"
        Me.PnlTransparan.Size = New System.Drawing.Size(118, 56)
        Me.PnlTransparan.TabIndex = 39
        Me.PnlTransparan.Visible = False
        '
        'PanelPencarian
        '
        Me.PanelPencarian.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PanelPencarian.Controls.Add(Me.PanelCariTB)
        Me.PanelPencarian.Controls.Add(Me.BtnCLR)
        Me.PanelPencarian.Location = New System.Drawing.Point(678, 404)
        Me.PanelPencarian.Name = "PanelPencarian"
        Me.PanelPencarian.Size = New System.Drawing.Size(121, 43)
        Me.PanelPencarian.TabIndex = 40
        Me.PanelPencarian.Visible = False
        '
        'PanelCariTB
        '
        Me.PanelCariTB.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PanelCariTB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCariTB.Location = New System.Drawing.Point(73, 3)
        Me.PanelCariTB.Name = "PanelCariTB"
        Me.PanelCariTB.Size = New System.Drawing.Size(61, 37)
        Me.PanelCariTB.TabIndex = 30
        '
        'BtnCLR
        '
        Me.BtnCLR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnCLR.FlatAppearance.BorderSize = 0
        Me.BtnCLR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCLR.ForeColor = System.Drawing.Color.White
        Me.BtnCLR.Location = New System.Drawing.Point(9, 3)
        Me.BtnCLR.Name = "BtnCLR"
        Me.BtnCLR.Size = New System.Drawing.Size(44, 37)
        Me.BtnCLR.TabIndex = 26
        Me.BtnCLR.TabStop = False
        Me.BtnCLR.UseVisualStyleBackColor = True
        '
        'PnlUserVhl
        '
        Me.PnlUserVhl.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PnlUserVhl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlUserVhl.Controls.Add(Me.PnlUserShading)
        Me.PnlUserVhl.Controls.Add(Me.PnlLblKaraokeVhl)
        Me.PnlUserVhl.Controls.Add(Me.PnlLblSearchVhl)
        Me.PnlUserVhl.Controls.Add(Me.PnlLblUserVhl)
        Me.PnlUserVhl.Location = New System.Drawing.Point(547, 369)
        Me.PnlUserVhl.Name = "PnlUserVhl"
        Me.PnlUserVhl.Size = New System.Drawing.Size(110, 69)
        Me.PnlUserVhl.TabIndex = 41
        Me.PnlUserVhl.Visible = False
        '
        'PnlLblKaraokeVhl
        '
        Me.PnlLblKaraokeVhl.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PnlLblKaraokeVhl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlLblKaraokeVhl.Location = New System.Drawing.Point(70, 38)
        Me.PnlLblKaraokeVhl.Name = "PnlLblKaraokeVhl"
        Me.PnlLblKaraokeVhl.Size = New System.Drawing.Size(37, 25)
        Me.PnlLblKaraokeVhl.TabIndex = 44
        '
        'PnlLblSearchVhl
        '
        Me.PnlLblSearchVhl.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PnlLblSearchVhl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlLblSearchVhl.Location = New System.Drawing.Point(8, 44)
        Me.PnlLblSearchVhl.Name = "PnlLblSearchVhl"
        Me.PnlLblSearchVhl.Size = New System.Drawing.Size(37, 25)
        Me.PnlLblSearchVhl.TabIndex = 43
        '
        'PnlLblUserVhl
        '
        Me.PnlLblUserVhl.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PnlLblUserVhl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlLblUserVhl.Location = New System.Drawing.Point(8, 8)
        Me.PnlLblUserVhl.Name = "PnlLblUserVhl"
        Me.PnlLblUserVhl.Size = New System.Drawing.Size(37, 25)
        Me.PnlLblUserVhl.TabIndex = 42
        '
        'PnlUserShading
        '
        Me.PnlUserShading.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PnlUserShading.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PnlUserShading.Location = New System.Drawing.Point(68, 7)
        Me.PnlUserShading.Name = "PnlUserShading"
        Me.PnlUserShading.Size = New System.Drawing.Size(37, 25)
        Me.PnlUserShading.TabIndex = 47
        Me.PnlUserShading.Visible = False
        '
        'FormShading
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.PnlUserVhl)
        Me.Controls.Add(Me.PanelPencarian)
        Me.Controls.Add(Me.PnlTransparan)
        Me.Controls.Add(Me.PnlLogoValhalla)
        Me.Controls.Add(Me.PanelPreview)
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.PanelKeyboard)
        Me.Controls.Add(Me.PanelAtas)
        Me.Controls.Add(Me.PanelTombol)
        Me.Controls.Add(Me.PanelTombolPlayList)
        Me.Controls.Add(Me.PanelTabelPlayList)
        Me.Controls.Add(Me.PanelTabelLagu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormShading"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.PanelTabelLagu.ResumeLayout(False)
        Me.PanelTabelPlayList.ResumeLayout(False)
        Me.PanelTombol.ResumeLayout(False)
        Me.PanelTombolPlayList.ResumeLayout(False)
        Me.PanelAtas.ResumeLayout(False)
        Me.PnlAtasVhl.ResumeLayout(False)
        Me.PanelControl.ResumeLayout(False)
        Me.PanelCtrlValhalla.ResumeLayout(False)
        Me.PanelPreview.ResumeLayout(False)
        Me.PanelPencarian.ResumeLayout(False)
        Me.PnlUserVhl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTabelLagu As System.Windows.Forms.Panel
    Friend WithEvents PanelTabelPlayList As System.Windows.Forms.Panel
    Friend WithEvents PanelTombol As System.Windows.Forms.Panel
    Friend WithEvents PanelAtas As System.Windows.Forms.Panel
    Friend WithEvents PanelKeyboard As System.Windows.Forms.Panel
    Friend WithEvents PanelTombolPlayList As System.Windows.Forms.Panel
    Friend WithEvents PanelBtnYT As System.Windows.Forms.Panel
    Friend WithEvents PanelBtnPC As System.Windows.Forms.Panel
    Friend WithEvents PanelControl As System.Windows.Forms.Panel
    Friend WithEvents PanelShadingAtas As System.Windows.Forms.Panel
    Friend WithEvents PanelShadingLagu As System.Windows.Forms.Panel
    Friend WithEvents PnlDownPL As System.Windows.Forms.Panel
    Friend WithEvents PnlUPPL As System.Windows.Forms.Panel
    Friend WithEvents PnlTopPL As System.Windows.Forms.Panel
    Friend WithEvents PnlDelPL As System.Windows.Forms.Panel
    Friend WithEvents PnlClrPL As System.Windows.Forms.Panel
    Friend WithEvents PnlShadingTombolPL As System.Windows.Forms.Panel
    Friend WithEvents PanelShadingPL As System.Windows.Forms.Panel
    Friend WithEvents PanelShadingTombol As System.Windows.Forms.Panel
    Friend WithEvents PanelPreview As System.Windows.Forms.Panel
    Friend WithEvents PanelInnerPreview As System.Windows.Forms.Panel
    Friend WithEvents PanelBtnWeb As System.Windows.Forms.Panel
    Friend WithEvents PnlLogoValhalla As System.Windows.Forms.Panel
    Friend WithEvents PnlTransparan As System.Windows.Forms.Panel
    Friend WithEvents PanelPencarian As System.Windows.Forms.Panel
    Friend WithEvents BtnCLR As System.Windows.Forms.Button
    Friend WithEvents PanelCariTB As System.Windows.Forms.Panel
    Friend WithEvents PanelCtrlValhalla As System.Windows.Forms.Panel
    Friend WithEvents PnlMoreLeft As System.Windows.Forms.Panel
    Friend WithEvents PnlPitchMin As System.Windows.Forms.Panel
    Friend WithEvents PnlPitch As System.Windows.Forms.Panel
    Friend WithEvents PnlPitchPlus As System.Windows.Forms.Panel
    Friend WithEvents PnlVokal As System.Windows.Forms.Panel
    Friend WithEvents PnlMoreRight As System.Windows.Forms.Panel
    Friend WithEvents PnlVolPlus As System.Windows.Forms.Panel
    Friend WithEvents PnlVolume As System.Windows.Forms.Panel
    Friend WithEvents PnlVolMin As System.Windows.Forms.Panel
    Friend WithEvents PnlMute As System.Windows.Forms.Panel
    Friend WithEvents PnlNext As System.Windows.Forms.Panel
    Friend WithEvents PnlPlay As System.Windows.Forms.Panel
    Friend WithEvents PnlRewind As System.Windows.Forms.Panel
    Friend WithEvents PnlAtasVhl As System.Windows.Forms.Panel
    Friend WithEvents PnlFav As System.Windows.Forms.Panel
    Friend WithEvents PnlFlag As System.Windows.Forms.Panel
    Friend WithEvents PnlTag As System.Windows.Forms.Panel
    Friend WithEvents PnlNewEntry As System.Windows.Forms.Panel
    Friend WithEvents PnlUserVhl As System.Windows.Forms.Panel
    Friend WithEvents PnlLblKaraokeVhl As System.Windows.Forms.Panel
    Friend WithEvents PnlLblSearchVhl As System.Windows.Forms.Panel
    Friend WithEvents PnlLblUserVhl As System.Windows.Forms.Panel
    Friend WithEvents PnlUserShading As System.Windows.Forms.Panel
End Class
