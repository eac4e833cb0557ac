' Lays out a three-layer screen made of this form, FormLayar and FormShading. Each panel's
' position is computed on this form from fractions of its Width and Height and then copied as
' Bounds onto the matching panels of the other two forms, so the layers line up exactly.
' FormShading gets the frame and button images, while the matching FormLayar panels have their
' images cleared. AturValhallaView is the entry point: it places the left column and the logo and
' playlist buttons, then calls ValhalaPanelAtas and ValhalaPLLayout. Those two read the bounds it
' has just set. It also sets the shared row counts and row heights JumlahBarisData,
' JumlahBarisPlaylist, TinggiBarisLagu and TinggiBarisPlayList.
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Drawing.Drawing2D
Imports System.Timers
Imports Protokolku 'LIBRARY bikinan sendiri


Partial Public Class FormGrid
    Inherits System.Windows.Forms.Form

    Sub AturValhallaView()
        ' Stretches PnlTransparan over the whole FormShading client origin and sends it behind
        ' every other FormShading control.
        FormShading.PnlTransparan.Left = 0
        FormShading.PnlTransparan.Top = 0
        FormShading.PnlTransparan.Width = FormShading.Width
        FormShading.PnlTransparan.Height = FormShading.Height
        FormShading.PnlTransparan.SendToBack()
        FormShading.PnlTransparan.Visible = True

        ' Setting a panel's BackColor to its form's TransparencyKey makes WinForms render that
        ' area see-through, so the preview region shows whatever lies beneath on all three forms.
        FormLayar.PanelPreview.BackColor = FormLayar.TransparencyKey
        FormShading.PanelPreview.BackColor = FormShading.TransparencyKey
        Me.PanelPreview.BackColor = Me.TransparencyKey

        Me.PanelTblMenu.Visible = True
        Me.PanelHelp.Visible = True

        Me.PanelTblMenu.BackgroundImage = ButtonMenu_Rsc
        Me.PanelTblMenu.Left = 10
        Me.PanelTblMenu.Top = 10
        ' The menu button is a square 3% of the form width, for example 1920 * 3 / 100 = 57.6,
        ' which is rounded to 58 on assignment to the Integer property.
        Me.PanelTblMenu.Width = Me.Width * 3 / 100
        Me.PanelTblMenu.Height = Me.PanelTblMenu.Width

        ' Help copies the menu button's size and top, then moves to 45% of the width. With width
        ' 1920 it sits at 864 to 922, so the preview below spans 922 - 10 = 912 pixels.
        Me.PanelHelp.Bounds = Me.PanelTblMenu.Bounds
        Me.PanelHelp.Left = Me.Width * 45 / 100
        Me.PanelHelp.BackgroundImage = FormLayar.PanelHelp.BackgroundImage

        Me.PanelPreview.Left = Me.PanelTblMenu.Left
        Me.PanelPreview.Top = Me.PanelTblMenu.Bottom + 5
        Me.PanelPreview.Width = Me.PanelHelp.Right - Me.PanelTblMenu.Left
        Me.PanelPreview.Height = Me.Height * 27 / 100

        Me.PanelTabelLagu.Left = Me.PanelPreview.Left
        Me.PanelTabelLagu.Top = Me.PanelPreview.Bottom + 5
        Me.PanelTabelLagu.Width = Me.PanelPreview.Width
        Me.PanelTabelLagu.Height = Me.Height * 27 / 100


        ' These counts must be set before ValhalaPLLayout runs, because it divides the playlist
        ' height by JumlahBarisPlaylist.
        JumlahBarisData = 3
        JumlahBarisPlaylist = 9

        'HITUNG TINGGI KOTAK UNTUK SETIAP BARIS LAGU
        Dim Spasi As Integer = 4 ' SPASI ANTAR KOTAK ADALAH 4 PIXEL
        Dim TotalSpasi As Integer = (JumlahBarisData - 1) * Spasi
        ' Row height is the table height minus 20 pixels and the gaps between rows, shared among
        ' the rows. For example, a height of 1080 gives 291.6, rounded to 292, then (292 - 20 - 2
        ' * 4) / 3 = 88.
        TinggiBarisLagu = (Me.PanelTabelLagu.Height - 20 - TotalSpasi) / JumlahBarisData

        ' The search bar sits directly under the song table and is 10 pixels wider. FormLayar
        ' takes the same bounds so its controls overlay this one.
        Me.PanelPencarian.Top = Me.PanelTabelLagu.Bottom
        Me.PanelPencarian.Width = Me.PanelTabelLagu.Width + 10
        FormLayar.PanelPencarian.Bounds = Me.PanelPencarian.Bounds

        FormLayar.BtnCLR.Text = "CLEAR"

        ' With Smart, Title and Artist hidden, only a 140-pixel Clear button remains. The search
        ' text panel fills the rest, starting 4 pixels after the button and ending 2 pixels short
        ' of the right edge.
        FormLayar.BtnSmart.Visible = False
        FormLayar.BtnTitle.Visible = False
        FormLayar.BtnArtist.Visible = False
        FormLayar.BtnCLR.Width = 140
        FormLayar.PanelCariTB.Left = FormLayar.BtnCLR.Right + 4
        FormLayar.PanelCariTB.Width = FormLayar.PanelPencarian.Width - FormLayar.PanelCariTB.Left - 2
        FormLayar.TBCari.Left = 2
        FormLayar.TBCari.Width = FormLayar.PanelCariTB.Width - 4


        FormShading.PanelPencarian.Bounds = Me.PanelPencarian.Bounds
        FormShading.PanelPencarian.Visible = True
        FormShading.BtnCLR.Bounds = FormLayar.BtnCLR.Bounds
        FormShading.PanelCariTB.Bounds = FormLayar.PanelCariTB.Bounds
        FormLayar.PanelCariTB.BorderStyle = Windows.Forms.BorderStyle.None

        FormLayar.BtnCLR.BackgroundImage = Nothing
        FormShading.BtnCLR.BackgroundImage = My.Resources.BtnClearVhl
        FormShading.PanelCariTB.BackgroundImage = My.Resources.PnlCariVhl


        FormLayar.PanelPreview.Bounds = Me.PanelPreview.Bounds
        ' The inner preview is inset 1 pixel on every side of its outer panel.
        FormLayar.PanelInnerPreview.Left = 1
        FormLayar.PanelInnerPreview.Top = 1
        FormLayar.PanelInnerPreview.Height = FormLayar.PanelPreview.Height - 2
        FormLayar.PanelInnerPreview.Width = FormLayar.PanelPreview.Width - 2


        FormLayar.PanelTabelLagu.Bounds = Me.PanelTabelLagu.Bounds
        FormShading.PanelTabelLagu.Bounds = Me.PanelTabelLagu.Bounds
        FormShading.PanelTabelLagu.BackgroundImage = TabelFrame_Rsc

        FormShading.PnlLogoValhalla.Visible = True
        FormShading.PnlLogoValhalla.BackgroundImage = PanelLOGOValhalla_Rsc
        FormShading.PnlLogoValhalla.Left = Me.PanelHelp.Right + 10
        FormShading.PnlLogoValhalla.Top = 0
        ' The logo runs from 10 pixels right of the help button to 10 pixels short of the form's
        ' right edge, and is 15% of the form height tall.
        FormShading.PnlLogoValhalla.Width = Me.Width - FormShading.PnlLogoValhalla.Left - 10
        FormShading.PnlLogoValhalla.Height = Me.Height * 15 / 100

        ' The playlist button strip is right-aligned with a 10-pixel margin. For example, a width
        ' of 1920 gives 614.4, rounded to 614, so Left = 1920 - 614 - 10 = 1296.
        Me.PanelTombolPlayList.Width = Me.Width * 32 / 100
        Me.PanelTombolPlayList.Left = Me.Width - Me.PanelTombolPlayList.Width - 10
        Me.PanelTombolPlayList.Top = FormShading.PnlLogoValhalla.Bottom + 10
        Me.PanelTombolPlayList.Height = Me.Height * 6 / 100

        FormShading.PanelTombolPlayList.Bounds = Me.PanelTombolPlayList.Bounds
        FormLayar.PanelTombolPlayList.Bounds = Me.PanelTombolPlayList.Bounds

        FormShading.PanelPreview.Bounds = FormLayar.PanelPreview.Bounds
        FormShading.PanelInnerPreview.Bounds = FormLayar.PanelInnerPreview.Bounds


        FormShading.PanelPreview.BackgroundImage = TabelFrame_Rsc

        ' Both calls below read FormShading.PnlLogoValhalla and PanelTombolPlayList as set above,
        ' and PanelControl.Top as it stands before LayoutPanelControlValhalla runs.
        ' ValhalaPLLayout also runs FormLayar.AturGridTabel before ListGridLagu(0) is read further
        ' down.
        ValhalaPanelAtas()
        ValhalaPLLayout()

        ResetKibodValhalla()
        LayoutPanelControlValhalla()

        FormLayar.PanelShadingControl.BackgroundImage = My.Resources.VhlShader
        FormScroll.AturTampilan()
        FmPreview.AturTampilan()
        FormShading.PanelShadingLagu.BackgroundImage = TabelGridSelect_Rsc
        ' The shading frame surrounds the first song cell with a 5-pixel margin on each side and
        ' is brought to the front of FormShading.
        FormShading.PanelShadingLagu.Left = FormLayar.ListGridLagu(0).Left - 5
        FormShading.PanelShadingLagu.Width = FormLayar.ListGridLagu(0).Width + 10
        FormShading.PanelShadingLagu.Top = FormLayar.ListGridLagu(0).Top - 5
        FormShading.PanelShadingLagu.Height = FormLayar.ListGridLagu(0).Height + 10
        FormShading.PanelShadingLagu.BringToFront()

        ' This must follow FormScroll.AturTampilan so the bounds copied here are the ones it set.
        PnlScrollAll.Bounds = FormScroll.PnlScrollAll.Bounds

    End Sub
    Sub ValhalaPLLayout()
        'PANEL LIST PLAYLIST
        PanelTabelPlayList.Left = PanelTombolPlayList.Left
        ' The playlist table runs from 5 pixels under the playlist buttons to 10 pixels above
        ' PanelControl.
        PanelTabelPlayList.Width = PanelTombolPlayList.Width
        PanelTabelPlayList.Top = PanelTombolPlayList.Bottom + 5
        PanelTabelPlayList.Height = PanelControl.Top - PanelTabelPlayList.Top - 10

        '-----------------------------------------------------------------------
        'HITUNG TINGGI KOTAK UNTUK SETIAP BARIS PLAYLIST
        Dim Spasi As Integer = 4 ' SPASI ANTAR KOTAK ADALAH 4 PIXEL
        Dim TotalSpasi As Integer = (JumlahBarisPlaylist - 1) * Spasi
        ' With 9 rows the gaps total 8 * 4 = 32. For example, a table height of 500 gives (500 -
        ' 20 - 32) / 9 = 448 / 9, about 49.8, before it is stored.
        TinggiBarisPlayList = (PanelTabelPlayList.Height - 20 - TotalSpasi) / JumlahBarisPlaylist


        ' VALHALLA - PLAYLIST LAYOUT


        FormLayar.PanelTabelPlayList.Bounds = PanelTabelPlayList.Bounds
        FormShading.PanelTabelPlayList.Bounds = PanelTabelPlayList.Bounds


        ' These run only after the playlist table bounds have been copied to FormLayar and
        ' FormShading, so both forms already hold the final table size when these calls start.
        FormShading.AturTampilan()
        FormLayar.AturGridTabel()
        FormShading.PanelTabelPlayList.BackgroundImage = My.Resources.PLFrame_Rsc
        FormShading.PanelTombolPlayList.BackgroundImage = My.Resources.PLTombolFrameRsc
        FormShading.PanelShadingPL.BackgroundImage = TabelGridSelect_Rsc
        ' The shading frame surrounds the first playlist cell with a 5-pixel margin. Unlike the
        ' song shading, it is sent to the back of FormShading.
        FormShading.PanelShadingPL.Left = FormLayar.ListGridPlayList(0).Left - 5
        FormShading.PanelShadingPL.Width = FormLayar.ListGridPlayList(0).Width + 10
        FormShading.PanelShadingPL.Top = FormLayar.ListGridPlayList(0).Top - 5
        FormShading.PanelShadingPL.Height = FormLayar.ListGridPlayList(0).Height + 10
        FormShading.PanelShadingPL.SendToBack()
        FormLayar.AturTombolPL()


        ' The Clear, Delete, Top, Up and Down playlist button panels on FormShading end up with no
        ' background image.
        FormShading.PnlClrPL.BackgroundImage = Nothing
        FormShading.PnlDelPL.BackgroundImage = Nothing
        FormShading.PnlTopPL.BackgroundImage = Nothing
        FormShading.PnlUPPL.BackgroundImage = Nothing
        FormShading.PnlDownPL.BackgroundImage = Nothing
    End Sub
    Sub ValhalaPanelAtas()

        ' The top panel fills the gap between the logo's left edge and the playlist buttons,
        ' leaving 10 pixels before them, and starts 10 pixels under the logo.
        PanelAtas.Left = FormShading.PnlLogoValhalla.Left
        PanelAtas.Top = FormShading.PnlLogoValhalla.Bottom + 10
        PanelAtas.Width = Me.PanelTombolPlayList.Left - PanelAtas.Left - 10
        PanelAtas.Height = Me.PanelControl.Top - PanelAtas.Top - 10
        FormLayar.PanelAtas.Bounds = PanelAtas.Bounds


        FormLayar.PanelTblMenu.Visible = False


        ' Four buttons stack here, each as tall as the playlist button strip. The gaps are 10, 10
        ' and 5 pixels, with 5 pixels above and below, so the height is 4h + 35. For example, h =
        ' 65 gives 295.
        FormLayar.PanelTblFav.Top = 5
        FormLayar.PanelTblFav.Left = 0
        FormLayar.PanelTblFav.Width = PanelAtas.Width
        FormLayar.PanelTblFav.Height = PanelTombolPlayList.Height

        FormLayar.PanelTblNewEntry.Bounds = FormLayar.PanelTblFav.Bounds
        FormLayar.PanelTblNewEntry.Top = FormLayar.PanelTblFav.Bottom + 10

        FormLayar.PanelTblTag.Bounds = FormLayar.PanelTblNewEntry.Bounds
        FormLayar.PanelTblTag.Top = FormLayar.PanelTblNewEntry.Bottom + 10

        FormLayar.PanelTblFlag.Bounds = FormLayar.PanelTblTag.Bounds
        FormLayar.PanelTblFlag.Top = FormLayar.PanelTblTag.Bottom + 5
        FormLayar.PanelAtas.Height = FormLayar.PanelTblFlag.Bottom + 5

        ' The height fitted to the stacked buttons replaces the one computed from PanelControl
        ' above, and FormShading then copies the final bounds.
        PanelAtas.Height = FormLayar.PanelAtas.Height
        FormShading.PanelAtas.Bounds = PanelAtas.Bounds


        FormShading.BackColor = FormShading.TransparencyKey

        PanelTombol.Left = PanelAtas.Left
        PanelTombol.Width = PanelAtas.Width
        PanelTombol.Top = PanelAtas.Bottom
        ' The PC and Cloud buttons reuse the Fav button's bounds, stacked 10 pixels apart, so the
        ' button panel height becomes 2h + 20. For example, h = 65 gives 150.
        FormLayar.PanelTombol.Bounds = PanelTombol.Bounds

        FormLayar.PanelBtnPC.Bounds = FormLayar.PanelTblFav.Bounds
        FormLayar.PanelBtnYT.Bounds = FormLayar.PanelBtnPC.Bounds
        FormLayar.PanelBtnYT.Top = FormLayar.PanelBtnPC.Bottom + 10
        FormLayar.BtnCW.Visible = False
        FormLayar.PanelTombol.Height = FormLayar.PanelBtnYT.Bottom + 5

        PanelTombol.Bounds = FormLayar.PanelTombol.Bounds
        FormShading.PanelTombol.Bounds = PanelTombol.Bounds

        FormShading.PnlAtasVhl.Top = 0
        FormShading.PnlAtasVhl.Left = 0
        FormShading.PnlAtasVhl.Width = FormShading.PanelAtas.Width
        FormShading.PnlAtasVhl.Height = FormShading.PanelAtas.Height
        FormShading.PnlAtasVhl.Visible = True


        FormShading.PnlFav.Bounds = FormLayar.PanelTblFav.Bounds
        FormShading.PnlFav.BackgroundImage = TombolFavOFF_Rsc

        FormShading.PnlNewEntry.Bounds = FormLayar.PanelTblNewEntry.Bounds
        FormShading.PnlNewEntry.BackgroundImage = TombolNewEntryOFF_Rsc

        FormShading.PnlTag.Bounds = FormLayar.PanelTblTag.Bounds
        FormShading.PnlTag.BackgroundImage = TombolTagOFF_Rsc
        FormShading.PnlFlag.Bounds = FormLayar.PanelTblFlag.Bounds
        FormShading.PnlFlag.BackgroundImage = TombolFlagOFF_Rsc

        ' Only FormShading carries the button images. These panels keep matching bounds with no
        ' image.
        FormLayar.PanelTblFav.BackgroundImage = Nothing
        FormLayar.PanelTblNewEntry.BackgroundImage = Nothing
        FormLayar.PanelTblTag.BackgroundImage = Nothing
        FormLayar.PanelTblFlag.BackgroundImage = Nothing

        FormShading.PanelBtnPC.Bounds = FormLayar.PanelBtnPC.Bounds
        FormShading.PanelBtnPC.BackgroundImage = My.Resources.TombolMyComputerON
        FormShading.PanelBtnPC.BackColor = Color.Transparent
        FormShading.PanelBtnYT.Bounds = FormLayar.PanelBtnYT.Bounds
        FormShading.PanelBtnYT.BackgroundImage = My.Resources.TombolCloud

        FormLayar.PanelBtnPC.BackgroundImage = Nothing
        FormLayar.PanelBtnYT.BackgroundImage = Nothing

        ' The user panel fills the space from 5 pixels under the button panel down to 10 pixels
        ' above FormLayar.PanelControl.
        FormLayar.PnlUserVhl.Top = FormLayar.PanelTombol.Bottom + 5
        FormLayar.PnlUserVhl.Left = FormLayar.PanelTombol.Left
        FormLayar.PnlUserVhl.Width = FormLayar.PanelTombol.Width
        FormLayar.PnlUserVhl.Height = FormLayar.PanelControl.Top - FormLayar.PnlUserVhl.Top - 10
        FormLayar.PnlUserVhl.Visible = True

        FormLayar.LblSearchVhl.Font = FormLayar.PanelBtnPC.Font
        FormLayar.LblSearchVhl.Left = 0
        ' Search and Karaoke labels share the bottom row, each (width - 10) / 2 wide and pinned to
        ' opposite edges, leaving a 10-pixel gap. The user label fills the space above them,
        ' stopping 5 pixels short.
        FormLayar.LblSearchVhl.Width = (FormLayar.PnlUserVhl.Width - 10) / 2
        FormLayar.LblSearchVhl.Height = FormLayar.PanelBtnPC.Height
        FormLayar.LblSearchVhl.Top = FormLayar.PnlUserVhl.Height - FormLayar.LblSearchVhl.Height
        FormLayar.LblKaraokeVhl.Bounds = FormLayar.LblSearchVhl.Bounds
        FormLayar.LblKaraokeVhl.Left = FormLayar.PnlUserVhl.Width - FormLayar.LblKaraokeVhl.Width
        FormLayar.LblUserVhl.Left = 0
        FormLayar.LblUserVhl.Width = FormLayar.PnlUserVhl.Width

        FormLayar.LblUserVhl.Top = 0
        FormLayar.LblUserVhl.Height = FormLayar.LblKaraokeVhl.Top - FormLayar.LblUserVhl.Top - 5

        FormLayar.LblKaraokeVhl.Font = FormLayar.LblSearchVhl.Font
        FormLayar.LblUserVhl.Font = FormLayar.LblSearchVhl.Font


        FormShading.PnlUserVhl.Visible = True
        FormShading.PnlUserVhl.Bounds = FormLayar.PnlUserVhl.Bounds
        FormShading.PnlLblUserVhl.Bounds = FormLayar.LblUserVhl.Bounds
        FormShading.PnlLblSearchVhl.Bounds = FormLayar.LblSearchVhl.Bounds
        FormShading.PnlLblKaraokeVhl.Bounds = FormLayar.LblKaraokeVhl.Bounds

        ' The shader image is laid over the Search label's bounds and brought in front of the
        ' other FormShading user panels.
        FormShading.PnlUserShading.Bounds = FormShading.PnlLblSearchVhl.Bounds
        FormShading.PnlUserShading.BackgroundImage = My.Resources.VhlShader
        FormShading.PnlUserShading.BringToFront()

        PnlUserVhl.Visible = True
        ' This form also keeps copies of the user panel and its Search and Karaoke label bounds,
        ' so its layout matches the other two layers.
        PnlUserVhl.Bounds = FormLayar.PnlUserVhl.Bounds
        PnlLblSearchVhl.Bounds = FormLayar.LblSearchVhl.Bounds
        PnlLblKaraokeVhl.Bounds = FormLayar.LblKaraokeVhl.Bounds

        FormShading.PnlLblUserVhl.BackgroundImage = My.Resources.TombolUser
        FormShading.PnlLblSearchVhl.BackgroundImage = My.Resources.TombolSearchVhl
        FormShading.PnlLblKaraokeVhl.BackgroundImage = My.Resources.TombolKaraokeVhl

    End Sub


End Class
