''' <summary>
''' A country-selection screen that fades in over the bounds of FmOke86ClassicMode and turns either
''' mouse clicks or numeric codes into a country choice. ProsesIndeks is the shared path: codes 49
''' to 52 map to Indonesia, Inggris, Mandarin and Lainnya, while 166, 172 and 8 close the form.
''' FmOkeHome.OpsiHome and the _idx field decide which follow-up form opens and which form receives
''' the Negara value. FmOke86ClassicMode.FmView is set to the opened screen's name and is reset to
''' "HOME" when this form closes.
''' </summary>
Public Class FmOkeNegara
    ''' <summary>
    ''' Values 1 or 2 route choices to the index screens and 3 or 4 to FmOke86Lv1; any other value
    ''' makes non-ARTIST choices do nothing.
    ''' </summary>
    Friend _idx As Integer = 1
    Private Sub FmOkeNegara_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opacity starts at 0 so TimerNongol can fade the form in.
        Opacity = 0
        Me.Bounds = FmOke86ClassicMode.Bounds
        Dim PathBacground As String = Application.StartupPath & "\JaldaLia\tools\resources\oke86\bg_negara.png"
        If System.IO.File.Exists(PathBacground) Then
            Try
                Using img As System.Drawing.Image = System.Drawing.Image.FromFile(PathBacground)
                    ' Copying into a new Bitmap lets the Using block release the file that
                    ' FromFile holds open; the copy is disposed in FormClosed. Any load failure
                    ' just leaves no background.
                    Me.BackgroundImage = New System.Drawing.Bitmap(img)
                End Using
            Catch
            End Try
        End If
        LblFilter.Text = FmOkeHome.OpsiHome

        Try
            ' The font height is 6% of the form height in pixels, so a 768 px tall form gives
            ' 46.08 px. If the font cannot be built, the label keeps its current font.
            Dim fn As Font = New Font(Modul.Fontku, CSng((Me.Height * 6) / 100), Me.Font.Style, GraphicsUnit.Pixel)
            LblFilter.Font = fn
        Catch
        End Try
        TimerNongol.Start()
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Each tick adds 0.2 until 0.8 is reached; the next tick snaps to fully opaque and stops
        ' the timer.
        If Opacity < 0.8 Then
            Opacity += 0.2
        Else
            Opacity = 1
            TimerNongol.Stop()
        End If
    End Sub
    Friend Sub ProsesIndeks(tidx As Integer)
        ' These codes close the form, which also resets FmView through FormClosing.
        If tidx = 166 Or tidx = 172 Or tidx = 8 Then
            Me.Close()
            Exit Sub
        End If

        ' In ARTIST mode every country opens FmOkeNamaArtis, and only if it is not already
        ' showing, so repeated codes don't show it twice.
        If FmOkeHome.OpsiHome.Equals("ARTIST") Then
            If tidx = 49 Then
                If Not FmOkeNamaArtis.Visible Then
                    FmOke86ClassicMode.FmView = "NAMA ARTIS"
                    FmOkeNamaArtis.Negara = "Indonesia"
                    FmOkeNamaArtis.Show(Me)
                End If
            ElseIf tidx = 50 Then
                If Not FmOkeNamaArtis.Visible Then
                    FmOke86ClassicMode.FmView = "NAMA ARTIS"
                    FmOkeNamaArtis.Negara = "Inggris"
                    FmOkeNamaArtis.Show(Me)
                End If
            ElseIf tidx = 51 Then
                If Not FmOkeNamaArtis.Visible Then
                    FmOke86ClassicMode.FmView = "NAMA ARTIS"
                    FmOkeNamaArtis.Negara = "Mandarin"
                    FmOkeNamaArtis.Show(Me)
                End If
            ElseIf tidx = 52 Then
                If Not FmOkeNamaArtis.Visible Then
                    FmOke86ClassicMode.FmView = "NAMA ARTIS"
                    FmOkeNamaArtis.Negara = "Lainnya"
                    FmOkeNamaArtis.Show(Me)
                End If
            End If

        Else
            If _idx = 1 Or _idx = 2 Then
                If tidx = 49 Then
                    If Not FmOkeIndeks.Visible Then
                        FmOke86ClassicMode.FmView = "INDEKS"
                        FmOkeIndeks.Negara = "Indonesia"
                        FmOkeIndeks.Show(Me)
                    End If
                ElseIf tidx = 50 Then
                    If Not FmOkeIndeks.Visible Then
                        FmOke86ClassicMode.FmView = "INDEKS"
                        FmOkeIndeks.Negara = "Inggris"
                        FmOkeIndeks.Show(Me)
                    End If
                ElseIf tidx = 51 Then
                    ' Code 51 opens FmOkeJlhHuruf instead of FmOkeIndeks.
                    If Not FmOkeJlhHuruf.Visible Then
                        FmOke86ClassicMode.FmView = "JLHHURUF"
                        FmOkeIndeks.Negara = "Mandarin"
                        FmOkeJlhHuruf.Show(Me)
                    End If
                ElseIf tidx = 52 Then
                    If Not FmOkeIndeks.Visible Then
                        FmOke86ClassicMode.FmView = "INDEKS"
                        FmOkeIndeks.Negara = "Lainnya"
                        FmOkeIndeks.Show(Me)
                    End If
                End If
            ElseIf _idx = 3 Or _idx = 4 Then
                If tidx = 49 Then
                    ' Here Negara is set even when FmOke86Lv1 is already visible, and FmView is
                    ' left unchanged.
                    FmOkeIndeks.Negara = "Indonesia"
                    If Not FmOke86Lv1.Visible Then
                        FmOke86Lv1.Show(Me)
                    End If
                ElseIf tidx = 50 Then
                    FmOkeIndeks.Negara = "Inggris"
                    If Not FmOke86Lv1.Visible Then
                        FmOke86Lv1.Show(Me)
                    End If
                ElseIf tidx = 51 Then
                    FmOkeIndeks.Negara = "Mandarin"
                    If Not FmOke86Lv1.Visible Then
                        FmOke86Lv1.Show(Me)
                    End If
                ElseIf tidx = 52 Then
                    FmOkeIndeks.Negara = "Lainnya"
                    If Not FmOke86Lv1.Visible Then
                        FmOke86Lv1.Show(Me)
                    End If
                End If

            End If
        End If


    End Sub
   

    Private Sub FmOkeNegara_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        FmOke86ClassicMode.FmView = "HOME"
    End Sub

    Private Sub FmOkeNegara_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' This frees the Bitmap copy made in Load.
        Dim img As System.Drawing.Image = Me.BackgroundImage
        Me.BackgroundImage = Nothing
        If img IsNot Nothing Then img.Dispose()
    End Sub

    Private Sub FmOkeNegara_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        ' A click in the top-left 100 by 100 pixel corner acts as a close button.
        If e.X < 100 And e.Y < 100 Then
            Me.Close()
        Else
            Dim tx, ty As Double
            ' Coordinates become fractions of the form size so the hit zones scale. For example, a
            ' click at (600, 250) on a 1024 by 768 form gives tx ≈ 0.586 and ty ≈ 0.326, which
            ' falls in the first band and yields 49.
            tx = e.X / Me.Width
            ty = e.Y / Me.Height
            ' The four bands are stacked vertically; clicks outside all of them do nothing.
            If tx >= 0.43118594 And tx <= 0.90702781 And ty >= 0.276041 And ty <= 0.359375 Then
                ProsesIndeks(49)
            ElseIf tx >= 0.43118594 And tx <= 0.9019033 And ty >= 0.459635 And ty <= 0.53385 Then
                ProsesIndeks(50)
            ElseIf tx >= 0.45095 And tx <= 0.9070278 And ty >= 0.6380208333 And ty <= 0.70703125 Then
                ProsesIndeks(51)
            ElseIf tx >= 0.602489 And tx <= 0.9114202 And ty >= 0.80859375 And ty <= 0.8828125 Then
                ProsesIndeks(52)
            End If
        End If
    End Sub
End Class
