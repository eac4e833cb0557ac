' Shows two stacked labels over a background image and keeps them sized to the control. Every
' load, resize or font change reruns SetLayout, which splits the height about in half between
' LabelAtas and LabelBawah and sets pixel-sized fonts from the control's own font family.
' SetLayout then calls SetFont, which replaces those fonts with ones built from Fontku, made
' larger and bold when VIPOke86 and Oke86BigOnMonitor1 are both true. GantiFont swaps each label's
' font and disposes the font it replaced.
Imports System.Drawing.Text
Imports System.Windows.Forms

Public Class DataGridKu
    ''' <summary>
    ''' Ini adalah UC dari GridBarang untuk ditempatkan di Form Tabel
    ''' </summary>

    Friend Path As String
    ''' <summary>
    ''' These settings are kept as strings, and the constructor gives them their starting values.
    ''' </summary>
    Friend Gain As String
    Friend Channel As String
    Friend AudioTrack As String
    Friend EQ As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BackgroundImage = TabelGrid_Rsc
        LabelAtas.Text = ""
        LabelBawah.Text = ""
        Path = ""
        Gain = "100"
        Channel = "-1"
        AudioTrack = "0"
        EQ = "0"
    End Sub

    Private Sub DataGridKu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetLayout()
    End Sub

    Private Sub SetLayout()
        '-----Beri top, width, left, height pad label1 (lebih cepat karena akses proc internal daripada external)
        LabelAtas.Top = 3
        LabelAtas.Width = Width - 20
        LabelAtas.Left = 10
        ' Example: with Height 100, LabelAtas gets top 3 and height 48, so its bottom is at 51.
        LabelAtas.Height = Height * 48 / 100
        '-----Beri top, width, left, height pad label2
        LabelBawah.Bounds = LabelAtas.Bounds
        LabelBawah.Top = LabelAtas.Bottom
        ' Continuing the example, LabelBawah gets top 51 and height 100 - 51 - 3 = 46, leaving a
        ' 3-pixel margin at the bottom to match the top.
        LabelBawah.Height = Height - LabelBawah.Top - 3

        Dim NewFont As Drawing.Font
        '----------Adjust fontsize LabelAtas
        NewFont = New Drawing.Font(Font.FontFamily, LabelAtas.Height * 70 / 100, Font.Style, GraphicsUnit.Pixel)
        GantiFont(LabelAtas, NewFont)
        '----------Adjust fontsize LabelBawah
        NewFont = New Drawing.Font(Font.FontFamily, LabelBawah.Height * 70 / 100, Font.Style, GraphicsUnit.Pixel)
        GantiFont(LabelBawah, NewFont)
        '---------Panggil Pembuat Font custom
        SetFont()
    End Sub
    Friend Sub SetFont()
        ' A label taller than 75% of the control gets a 40% font size; otherwise it gets 80%, e.g.
        ' 38.4 px for a 48-pixel label.
        If LabelAtas.Height > Height * 75 / 100 Then  'Ini berarti karakter maksimal: AJKLZa @#$%^&*Wgm)(-+?/:\"'
            Dim NewFont As Drawing.Font
            Try
                ' If the Fontku font cannot be built, the exception is swallowed and the label
                ' keeps the font that SetLayout gave it.
                NewFont = New Drawing.Font(Fontku, LabelAtas.Height * 40 / 100, Font.Style, GraphicsUnit.Pixel)
                GantiFont(LabelAtas, NewFont)
            Catch
            End Try
            ' When both flags are true, this bold font immediately replaces the one just set.
            If VIPOke86 And Oke86BigOnMonitor1 Then
                Try
                    NewFont = New Drawing.Font(Fontku, LabelAtas.Height * 65 / 100, Drawing.FontStyle.Bold, GraphicsUnit.Pixel)
                    GantiFont(LabelAtas, NewFont)
                Catch
                End Try
            End If
        Else
            Dim NewFont As Drawing.Font
            Try
                NewFont = New Drawing.Font(Fontku, LabelAtas.Height * 80 / 100, Font.Style, GraphicsUnit.Pixel)
                GantiFont(LabelAtas, NewFont)
            Catch
            End Try
            If VIPOke86 And Oke86BigOnMonitor1 Then
                Try
                    NewFont = New Drawing.Font(Fontku, LabelAtas.Height * 85 / 100, Drawing.FontStyle.Bold, GraphicsUnit.Pixel)
                    GantiFont(LabelAtas, NewFont)
                Catch
                End Try
            End If
        End If

        If LabelBawah.Height > Height * 75 / 100 Then  'Ini berarti karakter maksimal: AJKLZakibqwWgm)(-+?/:\"'
            Dim NewFont As Drawing.Font
            Try
                ' In normal mode the lower label is italic, but when both flags are true it is
                ' bold instead.
                NewFont = New Drawing.Font(Fontku, LabelBawah.Height * 40 / 100, Drawing.FontStyle.Italic, GraphicsUnit.Pixel)
                GantiFont(LabelBawah, NewFont)
            Catch
            End Try
            If VIPOke86 And Oke86BigOnMonitor1 Then
                Try
                    NewFont = New Drawing.Font(Fontku, LabelBawah.Height * 65 / 100, Drawing.FontStyle.Bold, GraphicsUnit.Pixel)
                    GantiFont(LabelBawah, NewFont)
                Catch
                End Try
            End If
        Else
            Dim NewFont As Drawing.Font
            Try
                NewFont = New Drawing.Font(Fontku, LabelBawah.Height * 80 / 100, Drawing.FontStyle.Italic, GraphicsUnit.Pixel)
                GantiFont(LabelBawah, NewFont)
            Catch
            End Try
            If VIPOke86 And Oke86BigOnMonitor1 Then
                Try
                    NewFont = New Drawing.Font(Fontku, LabelBawah.Height * 85 / 100, Drawing.FontStyle.Bold, GraphicsUnit.Pixel)
                    GantiFont(LabelBawah, NewFont)
                Catch
                End Try
            End If
        End If
    End Sub

    Private Sub DataGridKu_FontChanged(sender As Object, e As EventArgs) Handles Me.FontChanged
        SetLayout()
    End Sub

    Private Sub DataGridKu_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        SetLayout()
    End Sub

    Private Sub GantiFont(Target As Control, NewFont As Drawing.Font)
        Dim FontLama As Drawing.Font = Target.Font
        Target.Font = NewFont
        ' The old font is disposed only if it is not the new font and not the control's own Font,
        ' which a label can report as its inherited font.
        If FontLama IsNot Nothing AndAlso FontLama IsNot NewFont AndAlso FontLama IsNot Font Then
            FontLama.Dispose()
        End If
    End Sub

End Class
