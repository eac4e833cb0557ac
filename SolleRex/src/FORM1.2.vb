' Handles mouse input on FormGrid's top button strip, on-screen keyboard panel and search panel,
' while the buttons, highlight panels and text boxes it updates live on FormLayar. On each strip
' or keyboard MouseMove, the idle markers WIdle and JmlhIdleB1 are reset and a highlight panel
' moves over the hovered button. MouseDown hit-tests the same button bounds to pick an action, and
' MouseUp swaps the highlight image back. Top-strip taps toggle the favourite and new-song
' filters, open the flag or tag menu on the shared FmFlag form, toggle the keyboard help form or
' open the admin menu. Keyboard taps become a key index through GetIndeksTblKibod, and KlikKibod
' types it into the chat box or the search box. With one screen, or with Force1Screen set, the
' keyboard panel instead toggles data visibility, by tap or by shaking the pointer.
Partial Public Class FormGrid
    Inherits System.Windows.Forms.Form


#Region "SECTION_MODUL_ID_ATAS"

    ''' <summary>
    ''' A tap while DATA_KELIHATAN is false only calls SetDataKelihatan, so the buttons act from the
    ''' next tap on. In VALHALLA_MODE the buttons are stacked, so e.Y is tested against each
    ''' FormLayar button's Top and Bottom, both inclusive. Otherwise the buttons sit in a row and
    ''' e.X is tested. A press between buttons still changes the highlight image but does nothing
    ''' else.
    ''' </summary>
    Private Sub PanelAtas_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelAtas.MouseDown

        If Not DATA_KELIHATAN Then
            SetDataKelihatan()
            Exit Sub
        End If
        BunikenKbdKtk()
        ' The shading image marks the pressed state, and PanelAtas_MouseUp restores shading2.
        FormLayar.PanelShadingAtas.BackgroundImage = My.Resources.shading

        If VALHALLA_MODE Then
            If e.Y >= FormLayar.PanelTblFav.Top And e.Y <= FormLayar.PanelTblFav.Bottom Then
                SetFAV()
                Exit Sub
            ElseIf e.Y >= FormLayar.PanelTblNewEntry.Top And e.Y <= FormLayar.PanelTblNewEntry.Bottom Then
                SetNewEntry()
                Exit Sub
            ElseIf e.Y >= FormLayar.PanelTblFlag.Top And e.Y <= FormLayar.PanelTblFlag.Bottom Then
                SetMenuFlag()
                Exit Sub
            ElseIf e.Y >= FormLayar.PanelTblTag.Top And e.Y <= FormLayar.PanelTblTag.Bottom Then
                SetMenuTag()
                Exit Sub
            End If
        Else

            If e.Y >= 0 And e.Y <= PanelAtas.Height Then

                ' In the row layout with YTMode on, only the menu button responds, and taps on
                ' every other button are ignored.
                If YTMode Then

                    ' The menu test excludes both edges, unlike the other button tests that
                    ' include Left, so a tap exactly on the menu button's Left or Right is not
                    ' taken as a menu tap.
                    If e.X > FormLayar.PanelTblMenu.Left And e.X < FormLayar.PanelTblMenu.Right Then

                        ' How the admin menu opens depends on the setup. For "VIPKARAOKE", Ctrl is
                        ' needed. In ClientMode, Shift+Ctrl+Alt opens it, and Shift alone sets
                        ' Tuhu2Ndarat and closes FormSolleRex. When TabelOption(10)(1) is "0", a plain
                        ' tap opens it. Otherwise Ctrl+Alt+Shift is needed here and Shift alone in
                        ' the other mode.
                        If Rsl = "VIPKARAOKE" Then
                            If My.Computer.Keyboard.CtrlKeyDown Then
                                ' Each path checks FmAdmin.Visible first, so TampilkanMenuAdmin is
                                ' not called again while the admin form is already open.
                                If Not FmAdmin.Visible Then
                                    TampilkanMenuAdmin()
                                End If
                            End If
                        ElseIf ClientMode Then
                            If My.Computer.Keyboard.ShiftKeyDown Then
                                If My.Computer.Keyboard.CtrlKeyDown AndAlso My.Computer.Keyboard.AltKeyDown Then
                                    If Not FmAdmin.Visible Then
                                        TampilkanMenuAdmin()
                                    End If
                                Else
                                    Tuhu2Ndarat = True
                                    FormSolleRex.Close()
                                End If
                            End If
                        ElseIf TabelOption(10)(1).ToString = "0" Then
                            If Not FmAdmin.Visible Then
                                TampilkanMenuAdmin()
                            End If
                        Else
                            If My.Computer.Keyboard.CtrlKeyDown AndAlso My.Computer.Keyboard.AltKeyDown AndAlso My.Computer.Keyboard.ShiftKeyDown Then
                                If Not FmAdmin.Visible Then
                                    TampilkanMenuAdmin()
                                End If
                            End If

                        End If

                    End If

                Else

                    If e.X > FormLayar.PanelTblMenu.Left And e.X < FormLayar.PanelTblMenu.Right Then

                        If Rsl = "VIPKARAOKE" Then
                            If My.Computer.Keyboard.CtrlKeyDown Then
                                If Not FmAdmin.Visible Then
                                    TampilkanMenuAdmin()
                                End If
                            End If
                        ElseIf ClientMode Then
                            If My.Computer.Keyboard.ShiftKeyDown Then
                                If My.Computer.Keyboard.CtrlKeyDown AndAlso My.Computer.Keyboard.AltKeyDown Then
                                    If Not FmAdmin.Visible Then
                                        TampilkanMenuAdmin()
                                    End If
                                Else
                                    Tuhu2Ndarat = True
                                    FormSolleRex.Close()
                                End If
                            End If
                        ElseIf TabelOption(10)(1).ToString = "0" Then
                            If Not FmAdmin.Visible Then
                                TampilkanMenuAdmin()
                            End If
                        Else
                            If My.Computer.Keyboard.ShiftKeyDown Then
                                If Not FmAdmin.Visible Then
                                    TampilkanMenuAdmin()
                                End If


                            End If
                        End If

                    ElseIf e.X >= FormLayar.PanelTblFav.Left And e.X < FormLayar.PanelTblFav.Right Then

                        SetFAV()


                    ElseIf e.X >= FormLayar.PanelTblNewEntry.Left And e.X < FormLayar.PanelTblNewEntry.Right Then

                        SetNewEntry()


                    ElseIf e.X >= FormLayar.PanelTblFlag.Left And e.X < FormLayar.PanelTblFlag.Right Then

                        SetMenuFlag()


                    ElseIf e.X >= FormLayar.PanelTblTag.Left And e.X < FormLayar.PanelTblTag.Right Then

                        ' For one Rsl value the tag button is inert in the row layout. The
                        ' VALHALLA_MODE branch above has no such check.
                        If Rsl <> "Circle Multimedia" Then
                            SetMenuTag()

                        End If

                    ElseIf e.X >= FormLayar.PanelHelp.Left And e.X < FormLayar.PanelHelp.Right Then


                        SetHelpKibod()


                    End If


                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Resets WIdle, JmlhIdleB1 and JmlhIdleB2 and stops TmrIdle before any form is shown, so idle
    ''' handling does not run while the menu is open. When FmTimerKiosk is showing, FmTambahWaktu is
    ''' shown in place of FmAdmin, and only if it is not already visible.
    ''' </summary>
    Friend Sub TampilkanMenuAdmin()
        WIdle = Now
        JmlhIdleB1 = 0
        JmlhIdleB2 = 0
        TmrIdle.Stop()
        If FmTimerKiosk.Visible Then
            If Not FmTambahWaktu.Visible Then
                FmTambahWaktu.Show(Me)
            End If
        Else
            FmAdmin.Show(Me)

        End If

    End Sub

    ''' <summary>
    ''' Toggles FormRefKeyboard: a tap while it is open closes it, otherwise it is shown owned by
    ''' this form.
    ''' </summary>
    Friend Sub SetHelpKibod()

        If FormRefKeyboard.Visible Then
            FormRefKeyboard.Close()
            Exit Sub

        End If

        FormRefKeyboard.Show(Me)

    End Sub

    Friend Sub SetMenuTag()

        ' Flag and tag menus share FmFlag. While it is open a tap is ignored, so FloatMode
        ' does not change under the menu that is shown.
        If FmFlag.Visible Then Exit Sub

        FmFlag.FloatMode = "MenuTag"
        FmFlag.Show(Me)

    End Sub

    ''' <summary>
    ''' Uses the same guard as SetMenuTag. The FloatMode value set before Show picks which menu
    ''' FmFlag presents.
    ''' </summary>
    Friend Sub SetMenuFlag()

        If FmFlag.Visible Then Exit Sub
        FmFlag.FloatMode = "MenuFlag"
        FmFlag.Show(Me)

    End Sub

    ''' <summary>
    ''' Favourite and new-song filters exclude each other, so turning one on turns the other off.
    ''' The button images are on FormShading in VALHALLA_MODE and on FormLayar otherwise.
    ''' </summary>
    Friend Sub SetNewEntry()

        If VALHALLA_MODE Then

            If ModeFAV Then
                ModeFAV = False
                FormShading.PnlFav.BackgroundImage = TombolFavOFF_Rsc
            End If

            ModeNEW = Not ModeNEW

            If ModeNEW Then
                FormShading.PnlNewEntry.BackgroundImage = TombolNewEntryON_Rsc
            Else
                FormShading.PnlNewEntry.BackgroundImage = TombolNewEntryOFF_Rsc
            End If
        Else

            If ModeFAV Then
                ModeFAV = False
                FormLayar.PanelTblFav.BackgroundImage = TombolFavOFF_Rsc
            End If

            ModeNEW = Not ModeNEW

            If ModeNEW Then
                FormLayar.PanelTblNewEntry.BackgroundImage = TombolNewEntryON_Rsc
            Else
                FormLayar.PanelTblNewEntry.BackgroundImage = TombolNewEntryOFF_Rsc
            End If
        End If
        ' Runs after both flags and both images are updated, so the filter sees the final pair of
        ' modes.
        FilterTabelLagu()

    End Sub

    ''' <summary>
    ''' Mirrors SetNewEntry with the roles of ModeFAV and ModeNEW swapped. Example: with ModeNEW on,
    ''' one tap clears ModeNEW and its image, then turns ModeFAV on. A second tap turns ModeFAV off,
    ''' leaving both filters off.
    ''' </summary>
    Friend Sub SetFAV()

        If VALHALLA_MODE Then
            If ModeNEW Then
                ModeNEW = False
                FormShading.PnlNewEntry.BackgroundImage = TombolNewEntryOFF_Rsc
            End If

            ModeFAV = Not ModeFAV

            If ModeFAV Then
                FormShading.PnlFav.BackgroundImage = TombolFavON_Rsc
            Else
                FormShading.PnlFav.BackgroundImage = TombolFavOFF_Rsc
            End If

        Else

            If ModeNEW Then
                ModeNEW = False
                FormLayar.PanelTblNewEntry.BackgroundImage = TombolNewEntryOFF_Rsc
            End If

            ModeFAV = Not ModeFAV

            If ModeFAV Then
                FormLayar.PanelTblFav.BackgroundImage = TombolFavON_Rsc
            Else
                FormLayar.PanelTblFav.BackgroundImage = TombolFavOFF_Rsc
            End If
        End If

        FilterTabelLagu()


    End Sub

    ''' <summary>
    ''' In VALHALLA_MODE with YTMode the top highlight stays hidden. In every other case it appears
    ''' on entry and PanelAtas_MouseLeave hides it.
    ''' </summary>
    Private Sub PanelAtas_MouseEnter(sender As Object, e As System.EventArgs) Handles PanelAtas.MouseEnter
        If VALHALLA_MODE Then

            If Not YTMode Then
                FormLayar.PanelShadingAtas.Visible = True
            End If
        Else
            FormLayar.PanelShadingAtas.Visible = True
        End If

    End Sub

    Private Sub PanelAtas_MouseLeave(sender As Object, e As System.EventArgs) Handles PanelAtas.MouseLeave

        FormLayar.PanelShadingAtas.Visible = False

    End Sub

    ''' <summary>
    ''' Puts PanelShadingAtas over the hovered button with a 5-pixel margin on each side: size plus
    ''' 10, position minus 5. Example: a button at Left 200 with Width 80 gives a highlight at Left
    ''' 195 with Width 90. Only the axis along which the buttons are laid out changes, and the other
    ''' dimension keeps its current value.
    ''' </summary>
    Private Sub PanelAtas_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelAtas.MouseMove

        WIdle = Now
        JmlhIdleB1 = 0
        If YTMode Then
            ' In YTMode only the menu button gets the highlight, which matches MouseDown, where it
            ' is the only live button.
            If e.X >= FormLayar.PanelTblMenu.Left And e.X < FormLayar.PanelTblMenu.Right Then
                FormLayar.PanelShadingAtas.Width = FormLayar.PanelTblMenu.Width + 10
                FormLayar.PanelShadingAtas.Left = FormLayar.PanelTblMenu.Left - 5
            End If
        Else
            If VALHALLA_MODE Then

                If Not YTMode Then
                    ' In the stacked layout the highlight is centred across the strip. Example: a
                    ' strip 300 wide and a highlight 110 wide give Left = (300 - 110) / 2 = 95.
                    FormLayar.PanelShadingAtas.Left = (FormLayar.PanelAtas.Width - FormLayar.PanelShadingAtas.Width) / 2
                    If e.Y >= FormLayar.PanelTblFav.Top And e.Y < FormLayar.PanelTblFav.Bottom Then
                        FormLayar.PanelShadingAtas.Height = FormLayar.PanelTblFav.Height + 10
                        FormLayar.PanelShadingAtas.Top = FormLayar.PanelTblFav.Top - 5

                    ElseIf e.Y >= FormLayar.PanelTblNewEntry.Top And e.Y < FormLayar.PanelTblNewEntry.Bottom Then
                        FormLayar.PanelShadingAtas.Height = FormLayar.PanelTblNewEntry.Height + 10
                        FormLayar.PanelShadingAtas.Top = FormLayar.PanelTblNewEntry.Top - 5


                    ElseIf e.Y >= FormLayar.PanelTblFlag.Top And e.Y < FormLayar.PanelTblFlag.Bottom Then
                        FormLayar.PanelShadingAtas.Height = FormLayar.PanelTblFlag.Height + 10
                        FormLayar.PanelShadingAtas.Top = FormLayar.PanelTblFlag.Top - 5

                    ElseIf e.Y >= FormLayar.PanelTblTag.Top And e.Y < FormLayar.PanelTblTag.Bottom Then
                        FormLayar.PanelShadingAtas.Height = FormLayar.PanelTblTag.Height + 10
                        FormLayar.PanelShadingAtas.Top = FormLayar.PanelTblTag.Top - 5


                    End If
                End If
            Else

                If e.X >= FormLayar.PanelTblMenu.Left And e.X < FormLayar.PanelTblMenu.Right Then

                    FormLayar.PanelShadingAtas.Width = FormLayar.PanelTblMenu.Width + 10
                    FormLayar.PanelShadingAtas.Left = FormLayar.PanelTblMenu.Left - 5


                ElseIf e.X >= FormLayar.PanelTblFav.Left And e.X < FormLayar.PanelTblFav.Right Then

                    FormLayar.PanelShadingAtas.Width = FormLayar.PanelTblFav.Width + 10
                    FormLayar.PanelShadingAtas.Left = FormLayar.PanelTblFav.Left - 5


                ElseIf e.X >= FormLayar.PanelTblNewEntry.Left And e.X < FormLayar.PanelTblNewEntry.Right Then

                    FormLayar.PanelShadingAtas.Width = FormLayar.PanelTblNewEntry.Width + 10
                    FormLayar.PanelShadingAtas.Left = FormLayar.PanelTblNewEntry.Left - 5

                ElseIf e.X >= FormLayar.PanelTblFlag.Left And e.X < FormLayar.PanelTblFlag.Right Then

                    FormLayar.PanelShadingAtas.Width = FormLayar.PanelTblFlag.Width + 10
                    FormLayar.PanelShadingAtas.Left = FormLayar.PanelTblFlag.Left - 5

                ElseIf e.X >= FormLayar.PanelTblTag.Left And e.X < FormLayar.PanelTblTag.Right Then

                    FormLayar.PanelShadingAtas.Width = FormLayar.PanelTblTag.Width + 10
                    FormLayar.PanelShadingAtas.Left = FormLayar.PanelTblTag.Left - 5

                ElseIf e.X >= FormLayar.PanelHelp.Left And e.X < FormLayar.PanelHelp.Right Then

                    FormLayar.PanelShadingAtas.Width = FormLayar.PanelHelp.Width + 10
                    FormLayar.PanelShadingAtas.Left = FormLayar.PanelHelp.Left - 5

                End If
            End If

        End If

    End Sub

    Private Sub PanelAtas_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelAtas.MouseUp
        ' Restores the unpressed image set at the start of PanelAtas_MouseDown.
        FormLayar.PanelShadingAtas.BackgroundImage = My.Resources.shading2
    End Sub

#End Region

#Region "SECTION_MODUL_ID_KIBOD"

    ''' <summary>
    ''' The keyboard highlight is used only when the on-screen keyboard is active, that is, with
    ''' more than one screen and Force1Screen off.
    ''' </summary>
    Private Sub PanelKeyboard_MouseEnter(sender As Object, e As System.EventArgs) Handles PanelKeyboard.MouseEnter

        If JumlahLayar > 1 And Not Force1Screen Then
            FormLayar.PanelShadingKibod.Visible = True
        End If

    End Sub

    Private Sub PanelKeyboard_MouseLeave(sender As Object, e As System.EventArgs) Handles PanelKeyboard.MouseLeave

        If JumlahLayar > 1 And Not Force1Screen Then
            FormLayar.PanelShadingKibod.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' With the keyboard active, the press is turned into a key index and typed. Otherwise the
    ''' whole panel works as a toggle that hides or shows the data.
    ''' </summary>
    Private Sub PanelKeyboard_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelKeyboard.MouseDown

        If JumlahLayar > 1 And Not Force1Screen Then

            FormLayar.PanelShadingKibod.BackgroundImage = My.Resources.shading
            Dim i As Integer = GetIndeksTblKibod(e.X, e.Y)
            KlikKibod(i)
        Else
            If DATA_KELIHATAN Then

                SetDataNgilang()

            Else

                SetDataKelihatan()

            End If

        End If

    End Sub

    Private Sub PanelKeyboard_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelKeyboard.MouseUp

        If JumlahLayar > 1 And Not Force1Screen Then
            FormLayar.PanelShadingKibod.BackgroundImage = My.Resources.shading2

        End If

    End Sub

    Private Sub PanelKeyboard_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelKeyboard.MouseMove

        WIdle = Now
        JmlhIdleB1 = 0
        If JumlahLayar > 1 And Not Force1Screen Then
            Dim i As Integer = GetIndeksTblKibod(e.X, e.Y)

            ' Accepts indices 0 through Count-2, the same range KlikKibod accepts. The highlight
            ' is moved only when the index differs from LastIndesKibod, so moving within one key
            ' does not resize it again.
            If i >= 0 And i < FormLayar.ListTombolKibod.Count - 1 Then
                If i <> LastIndesKibod Then
                    LastIndesKibod = i
                    FormLayar.PanelShadingKibod.Bounds = FormLayar.ListTombolKibod.Item(i).Bounds
                    FormLayar.PanelShadingKibod.Width += 10
                    FormLayar.PanelShadingKibod.Height += 10
                    FormLayar.PanelShadingKibod.Left -= 5
                    FormLayar.PanelShadingKibod.Top -= 5
                End If

            End If

        ElseIf Not LagiSetDataKelihatan Then
            If Not DATA_KELIHATAN Then

                ' tEx and tEy hold an anchor point, with -1 meaning unset. A move within 20 pixels
                ' drags the anchor along, while a jump of more than 20 leaves the anchor in place
                ' and adds to jlhShake. Example: with anchor X at 100, a pointer at 130 counts one
                ' shake, and a later 105 only moves the anchor. X and Y are counted separately, so
                ' one diagonal jump can add 2.
                If tEx > -1 Then
                    If Math.Abs(e.X - tEx) > 20 Then
                        jlhShake += 1
                    Else
                        tEx = e.X
                    End If
                Else
                    tEx = e.X
                End If

                If tEy > -1 Then
                    If Math.Abs(e.Y - tEy) > 20 Then
                        jlhShake += 1
                    Else
                        tEy = e.Y
                    End If
                Else
                    tEy = e.Y
                End If

                ' The data is shown once more than three jumps have been counted, and the counter
                ' restarts from zero.
                If jlhShake > 3 Then
                    jlhShake = 0
                    SetDataKelihatan()
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Types key _tidx into FmChatClient.TextBoxPesan when the chat form is visible, otherwise into
    ''' FormLayar.TBCari. Indices 0 to 25 append the key button's text. Index 26 adds a space, 27
    ''' deletes the last character and 28 toggles the 123 page. On the 123 page, key 18 types
    ''' nothing: it switches back to the ABC page and refreshes the key labels through SetKibodChar.
    ''' </summary>
    Private Sub KlikKibod(_tidx As Integer)

        If _tidx >= 0 And _tidx < FormLayar.ListTombolKibod.Count - 1 Then

            If FmChatClient.Visible Then
                If _tidx <= 25 Then
                    '--------HALAMAN ABC---------
                    If _tidx = 18 Then
                        If Kibod123 Then
                            Kibod123 = False
                            KibodABCD = True
                            FormLayar.SetKibodChar()
                        Else
                            FmChatClient.TextBoxPesan.Text += FormLayar.ListTombolKibod.Item(_tidx).Text
                        End If

                    Else
                        FmChatClient.TextBoxPesan.Text += FormLayar.ListTombolKibod.Item(_tidx).Text
                    End If

                Else

                    If _tidx = 26 Then
                        FmChatClient.TextBoxPesan.Text += " "
                        If FmChatClient.TextBoxPesan.Text.Length > 0 Then
                            ' Moving SelectionStart to the end before focusing leaves the caret
                            ' after the new text.
                            FmChatClient.TextBoxPesan.SelectionStart = FmChatClient.TextBoxPesan.TextLength
                            FmChatClient.TextBoxPesan.Focus()
                        End If
                    ElseIf _tidx = 27 Then
                        ' Empty text is left alone. Otherwise Strings.Left keeps all but the final
                        ' character, so "abc" becomes "ab".
                        If FmChatClient.TextBoxPesan.Text.Length > 0 Then FmChatClient.TextBoxPesan.Text = Strings.Left(FmChatClient.TextBoxPesan.Text, FmChatClient.TextBoxPesan.Text.Length - 1)
                        If FmChatClient.TextBoxPesan.Text.Length > 0 Then
                            FmChatClient.TextBoxPesan.SelectionStart = FmChatClient.TextBoxPesan.TextLength
                            FmChatClient.TextBoxPesan.Focus()
                        End If
                    ElseIf _tidx = 28 Then
                        Kibod123 = Not Kibod123
                        KibodABCD = False
                        FormLayar.SetKibodChar()
                    End If
                End If

            Else
                If _tidx <= 25 Then
                    '--------HALAMAN ABC---------
                    If _tidx = 18 Then
                        If Kibod123 Then
                            Kibod123 = False
                            KibodABCD = True
                            FormLayar.SetKibodChar()
                        Else
                            FormLayar.TBCari.Text += FormLayar.ListTombolKibod.Item(_tidx).Text
                        End If

                    Else
                        FormLayar.TBCari.Text += FormLayar.ListTombolKibod.Item(_tidx).Text
                    End If

                Else
                    If _tidx = 26 Then
                        FormLayar.TBCari.Text += " "
                        If FormLayar.TBCari.Text.Length > 0 Then
                            FormLayar.TBCari.SelectionStart = FormLayar.TBCari.TextLength
                            FormLayar.TBCari.Focus()
                        End If

                    ElseIf _tidx = 27 Then
                        If FormLayar.TBCari.Text.Length > 0 Then FormLayar.TBCari.Text = Strings.Left(FormLayar.TBCari.Text, FormLayar.TBCari.Text.Length - 1)
                        If FormLayar.TBCari.Text.Length > 0 Then
                            FormLayar.TBCari.SelectionStart = FormLayar.TBCari.TextLength
                            FormLayar.TBCari.Focus()
                        End If

                    ElseIf _tidx = 28 Then
                        Kibod123 = Not Kibod123
                        KibodABCD = False
                        FormLayar.SetKibodChar()

                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Splits PanelKeyboard into three equal rows and ten equal columns, with column = Floor(ex /
    ''' Width * 10). Row 1 maps columns 0-9 to indices 0-9. Row 2 maps columns 0-8 to 10-18 and
    ''' column 9 to 27 (backspace). Row 3 maps columns 0-6 to 19-25, columns 7 and 8 to 26 (space)
    ''' and column 9 to 28 (page toggle). Example: with Width 500, ex 260 gives column 5, so index
    ''' 5, 15 or 24 depending on the row.
    ''' </summary>
    Function GetIndeksTblKibod(ex As Integer, ey As Integer) As Integer

        Dim idx As Integer
        If ey < PanelKeyboard.Height / 3 Then
            idx = Math.Floor(ex / PanelKeyboard.Width * 10)
        ElseIf ey < (PanelKeyboard.Height / 3 * 2) Then

            Dim _idx As Integer = Math.Floor(ex / PanelKeyboard.Width * 10)
            If _idx < 9 Then
                idx = 10 + _idx
            Else
                idx = 27
            End If
        Else
            Dim _idx As Integer = Math.Floor(ex / PanelKeyboard.Width * 10)
            If _idx < 7 Then
                idx = 19 + _idx

            ElseIf (_idx = 7) Or (_idx = 8) Then
                idx = 26

            Else
                idx = 28

            End If

        End If
        GetIndeksTblKibod = idx

    End Function

#End Region

#Region "SECTION_DRAG"

#End Region

#Region "SECTION_MODUL"

#End Region

#Region "SECTION_TABLE_MENU_ATAS"

#End Region

#Region "SECTION_PENCARIAN"


    ''' <summary>
    ''' The search highlight only follows the pointer in and out, and this region has no press
    ''' handling.
    ''' </summary>
    Private Sub PanelPencarian_MouseEnter(sender As Object, e As System.EventArgs) Handles PanelPencarian.MouseEnter

        FormLayar.PanelShadingCari.Visible = True

    End Sub

    Private Sub PanelPencarian_MouseLeave(sender As Object, e As System.EventArgs) Handles PanelPencarian.MouseLeave

        FormLayar.PanelShadingCari.Visible = False

    End Sub

#End Region


End Class
