''' <summary>
''' Shows a scrolling message strip across the top of FmVipLock, or of FmMusikLTC when the lock is
''' hidden. Load fades it in with TimerNongol, and TimerRT then moves the label left one pixel per
''' tick, wrapping it back to the right edge. SetTeks maps FormSolleRex.StatusRoomVip codes to text.
''' SetPesan applies a "&lt;td&gt;"-separated message with colors, font and size, and falls back to
''' SetTimeout for plain text. While the lock form is hidden, the strip closes itself once 120
''' seconds have passed since load.
''' </summary>
Public Class FmVipRTeks
    Dim wMulai As DateTime
    Private Sub FmVipRTeks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        ' TimerRT measures the 120-second self-close from this start time.
        wMulai = Now
        DefView()
        TimerNongol.Start()
    End Sub

    Sub DefView()
        Me.BackColor = Color.Blue
        LabelRT.BackColor = Color.Blue
        LabelRT.ForeColor = Color.White
        If FmVipLock.Visible Then
            Me.Height = FmVipLock.Height * 9 / 100
            Me.Left = FmVipLock.Left
            Me.Width = FmVipLock.Width
            Me.Top = FmVipLock.Top
        Else
            Me.Height = FmMusikLTC.Height * 9 / 100
            Me.Left = FmMusikLTC.Left
            Me.Width = FmMusikLTC.Width
            Me.Top = FmMusikLTC.Top
        End If
        ' The font size is half the strip height, in points. A 1080-pixel form gives a strip 97
        ' pixels high (97.2 stored as an Integer) and a 48.5-point font.
        Dim Sty As New Drawing.Font(Fontku, Me.Height * 50 / 100, FontStyle.Regular, GraphicsUnit.Point)
        LabelRT.Font = Sty
        SetTeks()
        ' Centring runs after the font and text are set, so it uses the label's new height.
        ' Setting Left to the form width puts the text just past the right edge, where scrolling
        ' begins.
        LabelRT.Top = (Me.Height - LabelRT.Height) / 2
        LabelRT.Left = Me.Width
    End Sub

    Friend Sub SetTeks()
        ' Both branches map codes 0, 2, 3 and 5. For any other code the first branch shows the raw
        ' status, and the second leaves the text unchanged.
        If VIPZensavik Then
            If FormSolleRex.StatusRoomVip.Equals("0") Then
                LabelRT.Text = "Room lock. Please wait..."
            ElseIf FormSolleRex.StatusRoomVip.Equals("2") Then
                LabelRT.Text = "Room IP belum terdaftar pada Zensavik Karaoke server: " & IPADDRESS
            ElseIf FormSolleRex.StatusRoomVip.Equals("3") Then
                LabelRT.Text = "Tidak tersambung ke program Zensavik Karaoke Server"
            ElseIf FormSolleRex.StatusRoomVip.Equals("5") Then
                LabelRT.Text = "Waktu habis..."
            Else
                LabelRT.Text = FormSolleRex.StatusRoomVip
            End If
        Else
            If FormSolleRex.StatusRoomVip.Equals("0") Then
                LabelRT.Text = "Room lock. Please wait..."
            ElseIf FormSolleRex.StatusRoomVip.Equals("2") Then
                LabelRT.Text = "Room IP belum terdaftar pada " & NAMA_OUTLET & " server: " & IPADDRESS
            ElseIf FormSolleRex.StatusRoomVip.Equals("3") Then
                LabelRT.Text = "Tidak tersambung ke program " & NAMA_OUTLET & " Server"
            ElseIf FormSolleRex.StatusRoomVip.Equals("5") Then
                LabelRT.Text = "Waktu habis..."
            End If
        End If
    End Sub

    Public Sub SetTimeout(_pes As String)
        LabelRT.Text = _pes
    End Sub

    Friend Sub SetPesan(_pes As String)
        ' The fields are text, background, foreground, font family, an optional style and a size.
        ' Fewer than four fields means plain text. For example,
        ' "Hi<td>FF0000FF<td>White<td>Arial<td>Bold<td>24" gives opaque blue, since eight hex
        ' digits are read as AARRGGBB; six digits leave alpha at zero.
        Dim myar() As String = System.Text.RegularExpressions.Regex.Split(_pes, "<td>")
        If myar.Length > 3 Then
            If myar(1).Equals("Default") Then
                DefView()
            Else
                ' A failure here, such as too many hex digits for Int32, is swallowed, and any
                ' color not yet set stays as it was.
                Try
                    If System.Text.RegularExpressions.Regex.Match(myar(1), "^([0-9a-fA-F]+)$").Success Then
                        Dim wargaHex As Integer = Convert.ToInt32(myar(1), 16)
                        Me.BackColor = Color.FromArgb(wargaHex)
                        LabelRT.BackColor = Color.FromArgb(wargaHex)
                    Else
                        Me.BackColor = Color.FromName(myar(1))
                        LabelRT.BackColor = Color.FromName(myar(1))
                    End If
                    If System.Text.RegularExpressions.Regex.Match(myar(2), "^([0-9a-fA-F]+)$").Success Then
                        Dim wargaHex As Integer = Convert.ToInt32(myar(2), 16)
                        LabelRT.ForeColor = Color.FromArgb(wargaHex)
                    Else
                        LabelRT.ForeColor = Color.FromName(myar(2))
                    End If
                Catch
                End Try
                Dim fon As String = myar(3)
                Dim style As String = If(myar.Length > 4, myar(4), "")
                ' If the named family cannot be created, Fontku's family is used.
                Dim fam As New FontFamily(Fontku.Name)
                Try
                    fam = New FontFamily(fon)
                Catch
                End Try
                Dim sizef As Integer = 36
                ' The size stays at 36 when the sixth field is missing or not a number; with four
                ' or five fields, myar(5) throws and the throw is caught.
                Try
                    sizef = CInt(myar(5))
                Catch
                End Try

                Dim nari As Font = LabelRT.Font
                ' Only the prefixes "Bold" and "Italic" are recognised. If building the font
                ' fails, the label keeps its current font.
                Try
                    If style.StartsWith("Bold") Then
                        nari = New Font(fam, sizef, FontStyle.Bold, GraphicsUnit.Point)
                    ElseIf style.StartsWith("Italic") Then
                        nari = New Font(fam, sizef, FontStyle.Italic, GraphicsUnit.Point)
                    Else
                        nari = New Font(fam, sizef, FontStyle.Regular, GraphicsUnit.Point)
                    End If
                Catch
                End Try

                LabelRT.Font = nari
                ' The strip is resized to the label's height, with a 5-pixel margin above and
                ' below.
                Me.Height = (LabelRT.Height) + 10
                LabelRT.Top = 5
            End If
            LabelRT.Text = myar(0)
        Else
            SetTimeout(_pes)
        End If
    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Opacity rises by 0.1 per tick to about 0.6, and only then does scrolling start.
        If Me.Opacity < 0.6 Then
            Me.Opacity += 0.1
        Else
            TimerNongol.Stop()
            TimerRT.Start()
        End If
    End Sub

    Private Sub TimerRT_Tick(sender As Object, e As EventArgs) Handles TimerRT.Tick
        If LabelRT.Right <= 0 Then
            LabelRT.Left = Me.Width
        Else
            LabelRT.Left -= 1
        End If
        If Not FmVipLock.Visible Then
            ' The strip closes itself only while the lock form is hidden; while the lock is
            ' visible it scrolls indefinitely.
            If Now.Subtract(wMulai).TotalSeconds > 120 Then
                TimerRT.Stop()
                Me.Close()
            End If
        End If
    End Sub
End Class
