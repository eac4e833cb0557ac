''' <summary>
''' Runs a full-screen, top-most mode over FormGrid's bounds. On load it starts from zero opacity
''' and fades in, closes any visible FmOke86Lv1, FmOke86Lv0 and FmOkeHome, shows a fresh FmOkeHome
''' owned by it, and registers itself as an application-wide message filter. Each key-down message
''' is reduced to its key code and passed to ProsesKbod. ProsesKbod first runs the matching player
''' action on FormGrid or FmMusikLTC along with a FmShortCut view, then forwards the code to
''' FmOke86Lv1 if it is visible, otherwise to the form named by FmView. Messages are never consumed,
''' and closing removes the filter and FmOkeHome.
''' </summary>
Public Class FmOke86ClassicMode
    Implements IMessageFilter
    Friend OkeLevel As Integer = 0
    Friend FmView As String = "HOME"

    Private Sub FmOke86ClassicMode_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        Me.Bounds = FormGrid.Bounds
        Dim bgpath As String = Application.StartupPath & "\JaldaLia\tools\resources\oke86\bg_01.png"
        If IO.File.Exists(bgpath) Then
            Try
                Me.BackgroundImage = Image.FromFile(bgpath)
            Catch

            End Try
        End If
        If FmOke86Lv1.Visible Then
            FmOke86Lv1.Close()
        End If
        If FmOke86Lv0.Visible Then
            FmOke86Lv0.Close()
        End If
        If FmOkeHome.Visible Then
            FmOkeHome.Close()
        End If
        FmView = "HOME"
        Me.TopMost = True
        FmOkeHome.Show(Me)
        TimerNongol.Start()
        Application.AddMessageFilter(Me)
    End Sub

    Private Sub TimerNongol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNongol.Tick
        If Me.Opacity < 0.9 Then
            Me.Opacity = Me.Opacity + 0.1
        Else
            Me.Opacity = 1
            TimerNongol.Stop()
        End If
    End Sub

    Private Sub FmOke86ClassicMode_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        Me.Close()
    End Sub

    Friend Sub ProsesKbod(ByVal tidx As Integer)
        If tidx = 175 Then
            FormGrid.VolUP()
            FmShortCut.SetShorcutView(1)
        ElseIf tidx = 173 Then
            FormGrid.SetMute()
            FmShortCut.SetShorcutView(1)
        ElseIf tidx = 174 Then
            FormGrid.VolMin()
            FmShortCut.SetShorcutView(1)
        ElseIf tidx = 179 Then
            FormGrid.SetPlayPause()
            FmShortCut.SetShorcutView(3)
        ElseIf tidx = 176 Then
            FmMusikLTC.NextVideo()
            FmShortCut.SetShorcutView(4)
        ElseIf tidx = 177 Then
            FormGrid.SetRewind()
            FmShortCut.SetShorcutView(2)
        ElseIf tidx = 181 Then
            FormGrid.SetPitchPlus()
            FmShortCut.SetShorcutView(5)
        ElseIf tidx = 180 Then
            FormGrid.SetPitch0()
            FmShortCut.SetShorcutView(5)
        ElseIf tidx = 113 Then
            FormGrid.SetPitchMin()
            FmShortCut.SetShorcutView(5)
        ElseIf tidx = 93 Then
            FormGrid.SwitchVokal()
            FmShortCut.SetShorcutView(6)
        End If

        If FmOke86Lv1.Visible Then
            FmOke86Lv1.ProsesIndeks(tidx)
        Else
            If FmView = "HOME" Then
                FmOkeHome.proses_sub(tidx)
            ElseIf FmView = "NEGARA" Then
                FmOkeNegara.ProsesIndeks(tidx)
            ElseIf FmView = "INDEKS" Then
                FmOkeIndeks.ProsesIndeks(tidx)
            ElseIf FmView = "JLHHURUF" Then
                FmOkeJlhHuruf.ProsesIndeks(tidx)
            ElseIf FmView = "NAMA ARTIS" Then
                FmOkeNamaArtis.ProsesIndeks(tidx)
            End If
        End If

    End Sub

    Private Sub FmOke86ClassicMode_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Application.RemoveMessageFilter(Me)
        FmOkeHome.Close()
    End Sub

    ''' <summary>
    ''' While the mode is up, each key the program receives goes to ProsesKbod with its key code,
    ''' whichever of its windows has the focus (the player's too, while a song plays).
    ''' </summary>
    Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Const WM_KEYDOWN As Integer = &H100
        If m.Msg = WM_KEYDOWN Then
            ProsesKbod(CInt(m.WParam) And Keys.KeyCode)
        End If
        Return False
    End Function
End Class
