' Lays out a skinned control panel of image buttons on the form and handles its clicks, drags,
' hover effects and a background request. SetControlCircle sizes every control as a share of
' PnlCtrlCircle, using a larger layout when JumlahLayar > 1 and Force1Screen is off, and then
' loads the skin images from PathResourcesCircle. The balance and seek handlers turn the knob
' positions that this layout sets into a channel value or a play fraction, which they pass on
' through FmMusikLTC, SetVokal or SetBalance. Shared fields such as ChannelVal, ScoreON, IsMute,
' Volume and WIdle carry state between these handlers and the rest of the program. Other handlers
' open forms, build the IP QR code once on first use, blink the preview button, and send a
' call-waiter request on a BackgroundWorker.
Partial Class FormGrid
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub SetControlCircle()
        ' The panel sits 2 px below PanelTombolCircle with the same left edge and width, and
        ' stretches down to 2 px above the bottom of PanelTabelPlayList.
        PnlCtrlCircle.Top = PanelTombolCircle.Bottom + 2
        PnlCtrlCircle.Left = PanelTombolCircle.Left
        PnlCtrlCircle.Width = PanelTombolCircle.Width

        PnlCtrlCircle.Height = PanelTabelPlayList.Bottom - PnlCtrlCircle.Top - 2



        ' Captions are cleared because each of these buttons shows only its background image.
        BtnPlayC.Text = ""
        BtnNextC.Text = ""
        BtnRepeatC.Text = ""
        BtnSkor.Text = ""
        BtnSoundEffect.Text = ""
        BtnIP.Text = ""
        BtnVocal.Text = ""
        BtnVolUp.Text = ""
        BtnVolMin.Text = ""
        BtnPitchDn.Text = ""
        BtnPitchUp.Text = ""

        ' Button side is 24% of panel height in the multi-screen layout and 20% otherwise. For a
        ' panel 500 px high that gives 120 or 100 px, with the top row at 25 px.
        If JumlahLayar > 1 And Not Force1Screen Then
            BtnNextC.Height = PnlCtrlCircle.Height * 24 / 100
        Else
            BtnNextC.Height = PnlCtrlCircle.Height * 20 / 100
        End If
        BtnNextC.Width = BtnNextC.Height
        BtnNextC.Top = PnlCtrlCircle.Height * 5 / 100
        BtnNextC.Left = (PnlCtrlCircle.Width - BtnNextC.Width) / 2

        ' The top row is Play, Next and Repeat. Play sits 5% of the panel width from the left
        ' edge, Next is centred, and Repeat mirrors Play on the right.
        BtnPlayC.Bounds = BtnNextC.Bounds
        BtnPlayC.Left = PnlCtrlCircle.Width * 5 / 100

        BtnRepeatC.Bounds = BtnNextC.Bounds
        BtnRepeatC.Left = PnlCtrlCircle.Width - BtnRepeatC.Width - (PnlCtrlCircle.Width * 5 / 100)

        ' The second row (score, sound effect, IP) repeats the top-row columns one button lower,
        ' with a gap of 3% of panel height.
        BtnSkor.Bounds = BtnPlayC.Bounds
        BtnSkor.Top = BtnPlayC.Bottom + (PnlCtrlCircle.Height * 3 / 100)

        BtnSoundEffect.Bounds = BtnSkor.Bounds
        BtnSoundEffect.Left = BtnNextC.Left

        BtnIP.Bounds = BtnSkor.Bounds
        BtnIP.Left = BtnRepeatC.Left


        ' The third row starts under the score button with the same 3% gap.
        BtnVocal.Bounds = BtnSkor.Bounds
        BtnVocal.Top = BtnSkor.Bottom + (PnlCtrlCircle.Height * 3 / 100)

        ' The volume panel has the vocal button's height and twice its width. Its right edge lines
        ' up with the sound-effect button's right edge.
        PnlVolume.Bounds = BtnVocal.Bounds
        PnlVolume.Width = BtnVocal.Width * 200 / 100
        PnlVolume.Left = BtnSoundEffect.Right - PnlVolume.Width

        ' Both volume buttons share the top half of PnlVolume with 5 px margins and 10 px between
        ' them. For a 200x100 panel each button is 90x40, at x 5 and x 105.
        BtnVolUp.Height = PnlVolume.Height * 50 / 100 - 10
        BtnVolUp.Width = PnlVolume.Width / 2 - 10
        BtnVolUp.Top = 5
        BtnVolUp.Left = 5

        BtnVolMin.Bounds = BtnVolUp.Bounds
        BtnVolMin.Left = BtnVolUp.Right + 10

        ' The label fills the lower half, inset by 5 px on each side. Its text follows the same
        ' mute rule as PnlVolume_Click.
        LblVolume.Top = PnlVolume.Height / 2 + 2
        LblVolume.Width = PnlVolume.Width - 10
        LblVolume.Left = (PnlVolume.Width - LblVolume.Width) / 2
        If IsMute Then
            LblVolume.Text = "MUTE"
        Else
            LblVolume.Text = Volume.ToString()
        End If

        ' PnlPitch copies PnlVolume's size and aligns its right edge with the IP button. The pitch
        ' buttons and label reuse the volume geometry, and the label is re-centred on PnlPitch's
        ' width.
        PnlPitch.Bounds = PnlVolume.Bounds
        PnlPitch.Left = BtnIP.Right - PnlPitch.Width

        BtnPitchUp.Bounds = BtnVolUp.Bounds
        BtnPitchDn.Bounds = BtnVolMin.Bounds

        LblPitch.Bounds = LblVolume.Bounds
        LblPitch.Left = (PnlPitch.Width - LblPitch.Width) / 2


        PnlMore.Left = 0
        PnlMore.Width = PnlCtrlCircle.Width
        ' In the multi-screen layout the bottom strip fills from 5 px under PnlPitch to 5 px above
        ' the panel bottom. Otherwise it is half a button tall and centred in the space left below
        ' PnlPitch.
        If JumlahLayar > 1 And Not Force1Screen Then
            PnlMore.Top = PnlPitch.Bottom + 5
            PnlMore.Height = PnlCtrlCircle.Height - PnlMore.Top - 5
        Else
            PnlMore.Height = BtnPlayC.Height * 50 / 100
            ' Example: panel height 500, PnlPitch bottom 400 and strip height 50 give sisa 100, so
            ' the strip's top is 400 + (100 - 50) / 2 = 425.
            Dim sisa = PnlCtrlCircle.Height - PnlPitch.Bottom
            sisa = PnlPitch.Bottom + ((sisa - PnlMore.Height) / 2)
            PnlMore.Top = sisa


        End If


        ' The balance track takes the vocal button's column and width. Its 6 px knob starts at the
        ' track's left edge, which PnlBalance_MouseUp reads as ChannelVal -100.
        PnlBalance.Left = BtnVocal.Left
        PnlBalance.Height = PnlMore.Height
        PnlBalance.Width = BtnVocal.Width
        PnlBalance.Top = 0

        SBBalance.Width = 6
        SBBalance.Left = PnlBalance.Left
        SBBalance.Height = PnlMore.Height * 70 / 100
        SBBalance.Left = PnlBalance.Left
        SBBalance.Top = (PnlMore.Height - SBBalance.Height) / 2
        SBBalance.BringToFront()


        ' The time labels and the seek track share the strip. The elapsed-time label sits 20 px
        ' right of the balance track, the length label ends at PnlPitch's right edge, and the seek
        ' track fills the space between them.
        LabelTimePos.Left = PnlBalance.Right + 20
        LabelTimePos.Top = (PnlMore.Height - LabelTimePos.Height) / 2
        LabelVidLength.Bounds = LabelTimePos.Bounds
        LabelVidLength.Left = PnlPitch.Right - LabelVidLength.Width

        PnlSBSeek.Left = LabelTimePos.Right
        PnlSBSeek.Width = LabelVidLength.Left - PnlSBSeek.Left
        PnlSBSeek.Height = PnlMore.Height
        PnlSBSeek.Top = 0


        ' The seek knob is a square 70% of the strip height, placed at the start of the track and
        ' centred vertically.
        SBSeek.Height = PnlMore.Height * 70 / 100
        SBSeek.Width = SBSeek.Height
        SBSeek.Left = PnlSBSeek.Left
        SBSeek.Top = (PnlMore.Height - SBSeek.Height) / 2
        SBSeek.BackgroundImage = My.Resources.kibul_biru
        SBSeek.BringToFront()

        Try
            ' An exception from any image load ends the block silently. Images loaded before it
            ' keep their skin, and the rest keep their earlier images.
            PnlCtrlCircle.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnKotakFrame.png")
            BtnNextC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnNextCircle.png")
            BtnPlayC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPlayCircle.png")
            BtnRepeatC.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnRepeatCircle.png")

            BtnSkor.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnSkorOff.png")
            BtnSoundEffect.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnSounEffect.png")
            BtnIP.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnIP.png")
            BtnVocal.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnVocalOff.png")

            PnlVolume.BackgroundImage = Image.FromFile(PathResourcesCircle & "\PnlVolume.png")
            PnlPitch.BackgroundImage = Image.FromFile(PathResourcesCircle & "\PnlPitch.png")

            BtnVolUp.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnVolUp.png")
            BtnVolMin.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnVolDn.png")
            BtnPitchUp.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPitchUp.png")
            BtnPitchDn.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPitchDn.png")

            PnlBalance.BackgroundImage = Image.FromFile(PathResourcesCircle & "\SBarBalance.png")
            PnlSBSeek.BackgroundImage = Image.FromFile(PathResourcesCircle & "\SBarBalance.png")

        Catch
        End Try
    End Sub

    Private Sub BtnVocal_Click(sender As Object, e As EventArgs) Handles BtnVocal.Click
        ' The vocal button toggles ChannelVal between -100 and 100. Any other value, such as one
        ' left by a balance drag, switches it to -100, and the knob jumps to the matching end of
        ' the track.
        If ChannelVal = -100 Then
            ChannelVal = 100
            SBBalance.Left = PnlBalance.Right - SBBalance.Width
            Try
                ' The old image is disposed only after the new file loads. If loading fails, the
                ' button keeps its current image.
                Dim oldVocalImg = BtnVocal.BackgroundImage
                BtnVocal.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnVocalOn.png")
                If oldVocalImg IsNot Nothing Then oldVocalImg.Dispose()
            Catch
            End Try
        Else
            ChannelVal = -100
            SBBalance.Left = PnlBalance.Left
            Try
                Dim oldVocalImg = BtnVocal.BackgroundImage
                BtnVocal.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnVocalOff.png")
                If oldVocalImg IsNot Nothing Then oldVocalImg.Dispose()
            Catch
            End Try

        End If
        ' The new ChannelVal reaches playback only through this SetBalance call.
        FmMusikLTC.SetBalance()
    End Sub

    Private Sub BtnSkor_Click(sender As Object, e As EventArgs) Handles BtnSkor.Click
        SkorOnOff()
    End Sub
    ''' <summary>
    ''' Friend, so other code in the assembly can toggle scoring. It flips ScoreON and swaps the
    ''' on/off image, disposing the old image only after a successful load.
    ''' </summary>
    Friend Sub SkorOnOff()
        ScoreON = Not ScoreON

        If ScoreON Then
            Try
                Dim oldSkorImg = BtnSkor.BackgroundImage
                BtnSkor.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnSkorOn.png")
                If oldSkorImg IsNot Nothing Then oldSkorImg.Dispose()
            Catch
            End Try
        Else
            Try
                Dim oldSkorImg = BtnSkor.BackgroundImage
                BtnSkor.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnSkorOff.png")
                If oldSkorImg IsNot Nothing Then oldSkorImg.Dispose()
            Catch
            End Try
        End If

    End Sub

    Private Sub BtnIP_Click(sender As Object, e As EventArgs) Handles BtnIP.Click
        ' sudah_init_ipview makes the QR layout and image get built only once. Later clicks just
        ' toggle the panel's visibility.
        If Not sudah_init_ipview Then
            InitIPView()
            sudah_init_ipview = True
        End If

        PnlIPBarCode.Visible = Not PnlIPBarCode.Visible
        If PnlIPBarCode.Visible Then
            PnlIPBarCode.BringToFront()
        End If
    End Sub
    Private Sub InitIPView()
        ' In the multi-screen layout the panel fits inside PanelPreview with 5 px margins,
        ' right-aligned 10 px in. Otherwise it becomes a square 30% of the form height, 10 px from
        ' the bottom-right corner: 240 px for an 800 px form.
        PnlIPBarCode.Height = PanelPreview.Height - 10
        PnlIPBarCode.Top = PanelPreview.Top + 5
        PnlIPBarCode.Left = PanelPreview.Right - PnlIPBarCode.Width - 10

        If Not (JumlahLayar > 1 And Not Force1Screen) Then
            PnlIPBarCode.Height = Me.Height * 30 / 100
            PnlIPBarCode.Width = PnlIPBarCode.Height
            PnlIPBarCode.Left = Me.Width - PnlIPBarCode.Width - 10
            PnlIPBarCode.Top = Me.Height - PnlIPBarCode.Height - 10
        End If


        ' The QR box fills the height below its own top and is made square and centred
        ' horizontally. The writer below renders at exactly this size.
        PBQRCode.Height = PnlIPBarCode.Height - PBQRCode.Top
        PBQRCode.Width = PBQRCode.Height
        PBQRCode.Left = (PnlIPBarCode.Width - PBQRCode.Width) / 2

        Dim ip_str = IPADDRESS
        LblIP.Text = ip_str

        ' create a barCode writer instance
        Dim barcodeWriter = New ZXing.BarcodeWriter()
        barcodeWriter.Format = ZXing.BarcodeFormat.QR_CODE
        barcodeWriter.Options.Width = PBQRCode.Width
        barcodeWriter.Options.Height = PBQRCode.Height

        ' write text and generate a 2-D barcode as a bitmap
        Dim myImage As Bitmap
        ' Write returns a Bitmap. A copy is kept for the picture box, and the source is disposed
        ' when the Using block ends.
        Using qrSrc = barcodeWriter.Write(ip_str)
            myImage = New Bitmap(qrSrc)
        End Using
        PBQRCode.Image = myImage
    End Sub
    ''' <summary>
    ''' Clicking the panel or its label toggles mute through SetMute, then refreshes the label text
    ''' from IsMute and Volume.
    ''' </summary>
    Private Sub PnlVolume_Click(sender As Object, e As EventArgs) Handles PnlVolume.Click, LblVolume.Click
        SetMute()
        If IsMute Then
            LblVolume.Text = "MUTE"
        Else
            LblVolume.Text = Volume.ToString()
        End If
    End Sub

    Private Sub PnlBalance_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlBalance.MouseDown
        ' Centres the 6 px knob on the click point. The value is committed only on mouse-up.
        SBBalance.Left = PnlBalance.Left + (e.X - (SBBalance.Width / 2))

    End Sub

    Private Sub BtnSoundEffect_Click(sender As Object, e As EventArgs) Handles BtnSoundEffect.Click
        If Not FmSoundEffect.Visible Then
            FmSoundEffect.Show(Me)
        End If
    End Sub

    Private Sub PnlBalance_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlBalance.MouseMove
        ' Control.MouseButtons is non-zero while any button is held, so the knob follows the
        ' pointer only during a drag inside the track.
        If Control.MouseButtons Then
            If e.X > 0 And e.X < PnlBalance.Width Then
                SBBalance.Left = PnlBalance.Left + (e.X - (SBBalance.Width / 2))
            End If
        End If
    End Sub

    Private Sub PnlBalance_MouseUp(sender As Object, e As MouseEventArgs) Handles PnlBalance.MouseUp
        ' The knob offset is taken as a share of the free travel and rounded to an Integer. With a
        ' 106 px track and 6 px knob, an offset of 75 gives 75 / 100 * 100 = 75.
        Dim val As Integer = (SBBalance.Left - PnlBalance.Left) / (PnlBalance.Width - SBBalance.Width) * 100
        If val < 0 Then val = 0
        If val > 100 Then val = 100

        ' Maps 0..100 onto -100..100: 75 becomes 50, and 50 becomes 0 (centre).
        ChannelVal = (-50 + val) * 2
        SetVokal()
    End Sub

    Private Sub PnlSBSeek_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlSBSeek.MouseDown
        ' Seeking by drag is enabled only when option 27 holds "1". Otherwise the knob does not
        ' move and mouse-up does nothing.
        If TabelOption(27)(1).ToString() = "1" Then
            SBSeek.Left = PnlSBSeek.Left + (e.X - (SBSeek.Width / 2))
        End If
    End Sub

    Private Sub PnlSBSeek_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlSBSeek.MouseMove
        If TabelOption(27)(1).ToString() = "1" Then
            If Control.MouseButtons Then
                If e.X > 0 And e.X < PnlSBSeek.Width Then
                    SBSeek.Left = PnlSBSeek.Left + (e.X - (SBSeek.Width / 2))
                End If
            End If
        End If
    End Sub

    Private Sub SavePlaylistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SavePlaylistToolStripMenuItem.Click, BtnFileExplore.Click
        NambahDariExplorer()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        If Not FmHistoryPlayList.Visible Then
            FmHistoryPlayList.ShowDialog(Me)
        End If
    End Sub

    Private Sub PnlSBSeek_MouseUp(sender As Object, e As MouseEventArgs) Handles PnlSBSeek.MouseUp
        If TabelOption(27)(1).ToString() = "1" Then

            Dim xPos As Integer = SBSeek.Left - PnlSBSeek.Left
            ' The divisor is the track width minus half a knob, and offsets outside 0..divisor are
            ' ignored. With a 220 px track and 40 px knob, xPos 50 gives 50 / 200 = 0.25.
            If xPos >= 0 And xPos <= PnlSBSeek.Width - (SBSeek.Width / 2) Then

                Dim persen As Single = xPos / (PnlSBSeek.Width - (SBSeek.Width / 2))

                FmMusikLTC.Set_Time_Pos(persen)


            End If

        End If
    End Sub

    Private Sub TimerPreviewCircle_Tick(sender As Object, e As EventArgs) Handles TimerPreviewCircle.Tick
        ' The preview button blinks, toggling on each tick, until 2000 ms have passed since
        ' WPreviewCircle. The timer then stops with the button left visible.
        If Now.Subtract(WPreviewCircle).TotalMilliseconds > 2000 Then
            TimerPreviewCircle.Stop()
            BtnPreview.Visible = True
        Else
            BtnPreview.Visible = Not BtnPreview.Visible
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click, BtnSavePL.Click
        ' ShowDialog is modal, so this handler waits until the save form closes.
        If Not FmSavePlayList.Visible Then
            FmSavePlayList.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Mouse movement over these buttons resets the WIdle timestamp to now.
    ''' </summary>
    Private Sub BtnPlayC_MouseMove(sender As Object, e As MouseEventArgs) Handles BtnRepeatC.MouseMove, BtnNextC.MouseMove, BtnPlayC.MouseMove, BtnVocal.MouseMove, BtnVolMin.MouseMove, BtnVolUp.MouseMove, BtnPitchDn.MouseMove
        WIdle = Now
    End Sub

    Private Sub PanelTabelPlayList_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PanelTabelPlayList.MouseDoubleClick
        SetPLTop()
        FmMusikLTC.NextVideo()
        FmMusikLTC.SudahDipencetTombolPlay = True

    End Sub

    Private Sub FormGrid_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        SetDataKelihatan()
    End Sub

    ''' <summary>
    ''' The four hover handlers below turn a menu item black while the pointer is over it and back
    ''' to Goldenrod on leave.
    ''' </summary>
    Private Sub ToolStripMenuItem2_MouseLeave(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.MouseLeave
        ToolStripMenuItem2.ForeColor = Color.Goldenrod
    End Sub

    Private Sub ToolStripMenuItem2_MouseEnter(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.MouseEnter
        ToolStripMenuItem2.ForeColor = Color.Black
    End Sub

    Private Sub ToolStripMenuItem1_MouseEnter(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.MouseEnter
        ToolStripMenuItem1.ForeColor = Color.Black
    End Sub

    Private Sub ToolStripMenuItem1_MouseLeave(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.MouseLeave
        ToolStripMenuItem1.ForeColor = Color.Goldenrod
    End Sub

    Private Sub SavePlaylistToolStripMenuItem_MouseEnter(sender As Object, e As EventArgs) Handles SavePlaylistToolStripMenuItem.MouseEnter
        SavePlaylistToolStripMenuItem.ForeColor = Color.Black
    End Sub

    Private Sub SavePlaylistToolStripMenuItem_MouseLeave(sender As Object, e As EventArgs) Handles SavePlaylistToolStripMenuItem.MouseLeave
        SavePlaylistToolStripMenuItem.ForeColor = Color.Goldenrod
    End Sub

    Private Sub BGWCWVIP_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWCWVIP.DoWork
        ' The result is reset first so that a failed request, whose exception is swallowed, leaves
        ' "" for RunWorkerCompleted. The request runs on the worker thread, off the UI.
        _res_CW = ""
        Using client1 = New System.Net.WebClient()
            Try
                _res_CW = client1.DownloadString("http://" & VIPKARAOKESERVERIP & ":14600/pesan_ke_kasir.htm?ip=" & System.Web.HttpUtility.UrlEncode(IPADDRESS) & "=CALL_WAITER")
            Catch
            End Try
        End Using
    End Sub

    Private Sub BGWCWVIP_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWCWVIP.RunWorkerCompleted
        ' The message form is shown, owned by FmMusikLTC, only when the server replies exactly
        ' "OK". Any other reply or failure shows nothing.
        If _res_CW.Equals("OK") Then
            If Not FmVipRTeks.Visible Then
                FmVipRTeks.Show(FmMusikLTC)
            End If
            FmVipRTeks.SetPesan("Memanggil waiter. Mohon ditunggu...")
        End If
    End Sub

    Private Sub PanelHelp_Click(sender As Object, e As EventArgs) Handles PanelHelp.Click
        SetHelpKibod()
    End Sub

    Private Sub PnlLblSearchVhl_MouseLeave(sender As Object, e As EventArgs) Handles PnlLblSearchVhl.MouseLeave
        FormShading.PnlUserShading.Visible = False
    End Sub

    Private Sub PnlLblSearchVhl_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlLblSearchVhl.MouseMove
        ' The highlight shows only in YT mode, using the bounds of FormShading's matching label
        ' panel. Leaving either panel hides it whatever the mode.
        If YTMode Then
            FormShading.PnlUserShading.Bounds = FormShading.PnlLblSearchVhl.Bounds
            FormShading.PnlUserShading.Visible = True
        End If
    End Sub

    Private Sub PnlLblKaraokeVhl_MouseMove(sender As Object, e As MouseEventArgs) Handles PnlLblKaraokeVhl.MouseMove
        If YTMode Then
            FormShading.PnlUserShading.Bounds = FormShading.PnlLblKaraokeVhl.Bounds
            FormShading.PnlUserShading.Visible = True
        End If
    End Sub

    Private Sub PnlLblKaraokeVhl_MouseLeave(sender As Object, e As EventArgs) Handles PnlLblKaraokeVhl.MouseLeave
        FormShading.PnlUserShading.Visible = False
    End Sub

    Private Sub PnlLblKaraokeVhl_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlLblKaraokeVhl.MouseDown
        If YTMode Then
            ' In YT mode this toggles the karaoke keyword, refreshes the view and reruns the
            ' search. The search label only reruns the search.
            KaraokeKeyword = Not KaraokeKeyword
            SetYTView()
            CariYT()
        End If
    End Sub

    Private Sub PnlLblSearchVhl_MouseDown(sender As Object, e As MouseEventArgs) Handles PnlLblSearchVhl.MouseDown
        If YTMode Then
            CariYT()
        End If
    End Sub

    Private Sub PanelTblMenu_Click(sender As Object, e As EventArgs) Handles PanelTblMenu.Click
        ' The admin menu opens only with Ctrl held and only if FmAdmin is not already shown.
        If My.Computer.Keyboard.CtrlKeyDown Then
            If Not FmAdmin.Visible Then
                TampilkanMenuAdmin()
            End If
        End If

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose runs in Finally, so it still runs if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
