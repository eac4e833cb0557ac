''' <summary>
''' A popup form that covers the main screen and shows a vertical list of filter choices, taken from
''' the flag table or the tag table depending on FloatMode, which Load reads and so must be set
''' before the form loads. Load builds one panel and label per row, places the menu next to controls
''' on FormLayar, and highlights the current choice. Hovering moves the highlight, and a click
''' commits the row into the shared mode and ref values, updates the main screen's button and label,
''' and refilters the song table through FormGrid. TimerNongol fades the form in, then TmrLive
''' closes it after 8 seconds idle; each close in this class goes through Nutup.
''' </summary>
Public Class FmFlag
    ''' <summary>
    ''' Parallel lists: index i in both refers to the same row, with the panel's Tag holding the
    ''' row's third column and the label's Tag its second.
    ''' </summary>
    Private LPnlMenu As List(Of Panel)
    Private LLblMenu As List(Of Label)

    ''' <summary>
    ''' Only "MenuFlag" and "MenuTag" build a menu; any other value leaves PanelMenu hidden and only
    ''' the fade-in and idle close run.
    ''' </summary>
    Friend FloatMode As String = "MenuFlag"
    ''' <summary>
    ''' Time of the last pointer move or highlight change, which TmrLive compares against its 8000
    ''' ms limit.
    ''' </summary>
    Private WMulai As Date

    Friend IndeksMenu As Integer = 0
    Friend JumlahMenu As Integer = 0

    Private Sub FmFlag_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting at zero opacity keeps the form invisible until TimerNongol fades it in; copying
        ' FormLayar's bounds lets clicks outside the menu reach FmFlag_MouseDown.
        Me.Opacity = 0

        PanelMenu.Visible = False
        Bounds = FormLayar.Bounds

        If (FloatMode = "MenuFlag" Or FloatMode = "MenuTag") Then
            PanelMenu.Visible = True

            IndeksMenu = 0

            Dim Tbl As New DataTable
            Tbl.Columns.Add("Flag") : Tbl.Columns.Add("Key") : Tbl.Columns.Add("Filter")

            If FloatMode = "MenuFlag" Then
                If (VALHALLA_MODE = True) Then
                    PanelMenu.Left = FormLayar.PanelAtas.Right + 5
                    PanelMenu.Top = FormLayar.PanelAtas.Top

                    PanelMenu.Width = FormLayar.PanelTblFlag.Width + 10
                    ' This height is provisional; it is recalculated from the last row once the
                    ' rows exist.
                    PanelMenu.Height = FormLayar.Height * 35 / 100
                Else
                    PanelMenu.Left = FormLayar.PanelAtas.Left + FormLayar.PanelTblFlag.Left - 5
                    PanelMenu.Top = FormLayar.PanelAtas.Bottom

                    PanelMenu.Width = FormLayar.PanelTblFlag.Width + 10
                    PanelMenu.Height = FormLayar.Height * 35 / 100
                End If

                ' Column 0 is the label text, column 1 the key matched against ModeFlag, column 2
                ' the filter; if no key matches, IndeksMenu stays 0 and the first row is
                ' highlighted.
                Tbl = TabelFlag.Copy
                For i As Integer = 0 To Tbl.Rows.Count - 1
                    If Tbl.Rows(i)(1).ToString = ModeFlag Then
                        IndeksMenu = i
                        Exit For
                    End If
                Next
            Else
                ' Here the tag menu sits above the search panel and spans the title and artist
                ' buttons; Top is recalculated once the final height is known.
                If Rsl = "Circle Multimedia" Then
                    PanelMenu.Left = FormLayar.PanelPencarian.Left + FormLayar.BtnTitle.Left - 5
                    PanelMenu.Width = FormLayar.BtnTitle.Width + FormLayar.BtnArtist.Width + 10
                    PanelMenu.Height = FormLayar.Height * 35 / 100
                    PanelMenu.Top = FormLayar.PanelPencarian.Top - PanelMenu.Height
                ElseIf (VALHALLA_MODE = True) Then
                    PanelMenu.Left = FormLayar.PanelAtas.Right + 5
                    PanelMenu.Top = FormLayar.PanelAtas.Top
                    PanelMenu.Width = FormLayar.PanelTblTag.Width + 10
                    PanelMenu.Height = FormLayar.Height * 35 / 100
                Else
                    PanelMenu.Left = FormLayar.PanelAtas.Left + FormLayar.PanelTblTag.Left - 5
                    PanelMenu.Top = FormLayar.PanelAtas.Bottom
                    PanelMenu.Width = FormLayar.PanelTblTag.Width + 10
                    PanelMenu.Height = FormLayar.Height * 35 / 100
                End If

                Tbl = TabelTag.Copy
                For i As Integer = 0 To Tbl.Rows.Count - 1
                    If Tbl.Rows(i)(1).ToString = ModeTag Then
                        IndeksMenu = i
                        Exit For
                    End If
                Next
            End If

            LPnlMenu = New List(Of Panel)
            LLblMenu = New List(Of Label)

            ' In Circle Multimedia the song table height is shared among rows after 10 px gaps,
            ' e.g. 500 px and 4 rows give (500 - 40) / 4 = 115 px per row.
            Dim Hpnlmn As Integer = FormLayar.PanelTblFlag.Height
            If Rsl = "Circle Multimedia" Then
                Hpnlmn = (FormLayar.PanelTabelLagu.Height - (10 * Tbl.Rows.Count)) / Tbl.Rows.Count
            End If

            For i As Integer = 0 To Tbl.Rows.Count - 1
                LPnlMenu.Add(New Panel)
                LPnlMenu(i).Left = 10
                LPnlMenu(i).Width = PanelMenu.Width - 20
                LPnlMenu(i).Height = Hpnlmn
                LPnlMenu(i).BackgroundImageLayout = ImageLayout.Stretch
                LPnlMenu(i).BackgroundImage = My.Resources.btn02
                LPnlMenu(i).BackColor = Color.Black
                LPnlMenu(i).Tag = Tbl.Rows(i)(2).ToString
                ' Each row has a 10 px gap above it: with 40 px rows the tops are 10, 60, 110.
                LPnlMenu(i).Top = (i * LPnlMenu(i).Height) + (10 * (i + 1))
                PanelMenu.Controls.Add(LPnlMenu(i))

                LLblMenu.Add(New Label)
                LLblMenu(i).Left = 12
                LLblMenu(i).Width = LPnlMenu(i).Width - 24
                LLblMenu(i).Top = 2
                LLblMenu(i).Height = LPnlMenu(i).Height - 4
                LLblMenu(i).TextAlign = ContentAlignment.MiddleCenter
                LLblMenu(i).ForeColor = Color.White
                LLblMenu(i).BackColor = Color.Black
                LLblMenu(i).AutoSize = False
                LLblMenu(i).Text = Tbl.Rows(i)(0).ToString
                LLblMenu(i).Tag = Tbl.Rows(i)(1).ToString
                LLblMenu(i).Font = FormLayar.LabelFlag.Font

                LPnlMenu(i).Controls.Add(LLblMenu(i))

                ' Handlers go only on the labels, so the panel margins around each label do not
                ' react to the mouse.
                AddHandler LLblMenu(i).MouseEnter, AddressOf Menu_MouseEnter
                AddHandler LLblMenu(i).MouseMove, AddressOf Menu_MouseMove
                AddHandler LLblMenu(i).MouseDown, AddressOf Menu_MouseDown
            Next

            ' With four 40 px rows the last row ends at 200, giving a 210 px menu.
            PanelMenu.Height = LPnlMenu(LPnlMenu.Count - 1).Bottom + 10
            If FloatMode <> "MenuFlag" Then
                ' Re-anchors the menu so its bottom edge meets the top of the search panel at its
                ' final height.
                If Rsl = "Circle Multimedia" Then
                    PanelMenu.Top = FormLayar.PanelPencarian.Top - PanelMenu.Height
                End If
            End If
            PanelMenu.BackgroundImage = My.Resources.bg_menu

            ' The highlight frame is 5 px larger than a row on each side; SetMenuSelect only moves
            ' its Top, which relies on all rows sharing one size.
            PnlShdMn.Bounds = LPnlMenu(0).Bounds
            PnlShdMn.Left -= 5 : PnlShdMn.Width += 10
            PnlShdMn.Top -= 5 : PnlShdMn.Height += 10
            PnlShdMn.BackgroundImage = My.Resources.shading2
            PnlShdMn.SendToBack()

            JumlahMenu = Tbl.Rows.Count

            SetMenuSelect()
        End If

        TimerNongol.Start()
    End Sub

    Private Sub TimerNongol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNongol.Tick
        ' Opacity rises by 0.3 per tick while under 0.6, then jumps to 0.9, and only then does the
        ' idle countdown begin.
        If Me.Opacity < 0.6 Then
            Me.Opacity += 0.3
        Else
            Me.Opacity = 0.9
            TimerNongol.Stop()

            WMulai = Now
            TmrLive.Start()
        End If
    End Sub

    Private Sub FmFlag_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Nutup()
    End Sub

    ''' <summary>
    ''' Fades through 0.8, 0.6, 0.4 and 0.2 with Sleep on the UI thread, blocking for about 400 ms
    ''' before closing; TimerNongol is stopped so it cannot raise opacity during the fade.
    ''' </summary>
    Private Sub Nutup()
        TimerNongol.Stop()
        For i As Integer = 8 To 2 Step -2
            Me.Opacity = i / 10
            Threading.Thread.Sleep(100)
        Next

        Me.Close()
    End Sub

    Private Sub Menu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Only movement over a label resets the idle time; moving over other parts of the form
        ' does not.
        WMulai = Now
    End Sub

    ''' <summary>
    ''' Does not clear the previous highlight, so callers must call SetMenuDeselect first, as
    ''' Menu_MouseEnter does.
    ''' </summary>
    Friend Sub SetMenuSelect()
        If IndeksMenu >= 0 And IndeksMenu < LLblMenu.Count Then
            PnlShdMn.Top = LPnlMenu(IndeksMenu).Top - 5

            LLblMenu(IndeksMenu).BackColor = Color.Blue
            LPnlMenu(IndeksMenu).BackColor = Color.Blue
            WMulai = Now
        End If
    End Sub

    Friend Sub SetMenuDeselect()
        If IndeksMenu >= 0 And IndeksMenu < LLblMenu.Count Then
            LLblMenu(IndeksMenu).BackColor = Color.Transparent
            LPnlMenu(IndeksMenu).BackColor = Color.Transparent
        End If
    End Sub

    Private Sub Menu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        SetMenuDeselect()

        ' The handler is attached only to labels in LLblMenu, and the range check rejects the -1
        ' IndexOf returns for anything else.
        Dim indx As Integer = LLblMenu.IndexOf(CType(sender, Label))
        If indx >= 0 And indx < LLblMenu.Count Then
            IndeksMenu = indx
            SetMenuSelect()
        End If
    End Sub

    ''' <summary>
    ''' Commits the highlighted row and then closes the form; Nutup runs even when the index is out
    ''' of range.
    ''' </summary>
    Friend Sub SetMenuDown()
        Dim indx As Integer = IndeksMenu
        If indx >= 0 And indx < LLblMenu.Count Then

            If FloatMode = "MenuFlag" Then
                ' Row 0 always means "ALL", whatever key it carries.
                If indx = 0 Then
                    ModeFlag = "ALL"
                Else
                    ModeFlag = LLblMenu(indx).Tag.ToString
                End If

                RefFlag = LPnlMenu(indx).Tag.ToString

                ' "ALL" shows the OFF button image and any other choice the ON image; in
                ' VALHALLA_MODE the button lives on FormShading.
                If (VALHALLA_MODE = True) Then
                    If (ModeFlag = "ALL") Then
                        FormShading.PnlFlag.BackgroundImage = TombolFlagOFF_Rsc
                    Else
                        FormShading.PnlFlag.BackgroundImage = TombolFlagON_Rsc
                    End If
                Else
                    If (ModeFlag = "ALL") Then
                        FormLayar.PanelTblFlag.BackgroundImage = TombolFlagOFF_Rsc
                    Else
                        FormLayar.PanelTblFlag.BackgroundImage = TombolFlagON_Rsc
                    End If
                End If

                FormLayar.LabelFlag.Text = LLblMenu(indx).Text
            Else
                If indx = 0 Then
                    ModeTag = "ALL"
                ElseIf indx = 1 Then
                    ModeTag = "AUDIO FILE"
                Else
                    ModeTag = LLblMenu(indx).Tag
                End If

                RefTag = LPnlMenu(indx).Tag
                ' In Circle Multimedia the choice is written on BtnTitle and the tag button images
                ' and label are left alone.
                If Rsl = "Circle Multimedia" Then
                    FormLayar.BtnTitle.Text = LLblMenu(indx).Text
                Else
                    If (VALHALLA_MODE = True) Then
                        If (ModeTag = "ALL") Then
                            FormShading.PnlTag.BackgroundImage = TombolTagOFF_Rsc
                        Else
                            FormShading.PnlTag.BackgroundImage = TombolTagON_Rsc
                        End If
                    Else
                        If (ModeTag = "ALL") Then
                            FormLayar.PanelTblTag.BackgroundImage = TombolTagOFF_Rsc
                        Else
                            FormLayar.PanelTblTag.BackgroundImage = TombolTagON_Rsc
                        End If
                    End If
                    FormLayar.LabelTag.Text = LLblMenu(indx).Text
                End If
            End If
            ' Runs after the mode and ref values are set, so the filter sees the new choice.
            FormGrid.FilterTabelLagu()
        End If
        Nutup()
    End Sub

    Private Sub Menu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Swaps the frame image to show the press before the choice is committed.
        PnlShdMn.BackgroundImage = My.Resources.shading
        SetMenuDown()
    End Sub

    Private Sub TmrLive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrLive.Tick
        Dim x = Now.Subtract(WMulai)
        ' Closes once 8000 ms pass with no pointer move or highlight change over the menu.
        If x.TotalMilliseconds > 8000 Then
            TmrLive.Stop()

            Nutup()
        End If
    End Sub
End Class
