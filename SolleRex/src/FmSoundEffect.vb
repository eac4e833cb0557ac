''' <summary>
''' Shows a 3×3 grid of buttons, each of which plays a sound clip through an external player
''' process. Load sizes the form and grid from FormGrid, loads each button's picture from a folder
''' under the startup path, and sets up one reusable Process. Each button handler passes its clip's
''' path to PlayEffect, which stops any running clip before starting the player on the new file.
''' Clicking the form background stops playback, disposes the process and closes the form.
''' </summary>
Public Class FmSoundEffect
    Dim VidIntro As Process
    Dim HndlPreview As Integer
    Dim seDir As String

    Private Sub FmSoundEffect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bounds = FormGrid.Bounds
        PnlSoundEffect.Bounds = FormGrid.PnlCtrlCircle.Bounds
        PnlSoundEffect.BackgroundImage = My.Resources.tabel_lagu_border
        ' The form's window handle is later passed to the player with -wid, so playback is tied to
        ' this form's window.
        HndlPreview = Handle

        ' The 14 pixels are a 5 px margin on each side plus two 2 px gaps. For a width of 314,
        ' each button is (314-14)/3 = 100, at left 5, 107 and 209, ending at 309. The Double
        ' result is rounded when assigned.
        BtnApplause.Width = (PnlSoundEffect.Width - 14) / 3
        BtnApplause.Height = (PnlSoundEffect.Height - 14) / 3
        BtnApplause.Top = 5
        BtnApplause.Left = 5

        ' Each button copies an earlier button's bounds, then offsets by that neighbour's Right or
        ' Bottom plus 2. The assignments must run in this order.
        BtnDrum.Bounds = BtnApplause.Bounds
        BtnDrum.Left = BtnApplause.Right + 2
        BtnHorn.Bounds = BtnApplause.Bounds
        BtnHorn.Left = BtnDrum.Right + 2

        BtnKukek.Bounds = BtnApplause.Bounds
        BtnKukek.Top = BtnDrum.Bottom + 2
        BtnMbek.Bounds = BtnKukek.Bounds
        BtnMbek.Left = BtnKukek.Right + 2
        BtnNgok.Bounds = BtnKukek.Bounds
        BtnNgok.Left = BtnMbek.Right + 2

        BtnScream.Bounds = BtnKukek.Bounds
        BtnScream.Top = BtnKukek.Bottom + 2
        BtnTokTok.Bounds = BtnScream.Bounds
        BtnTokTok.Left = BtnScream.Right + 2
        BtnWishler.Bounds = BtnScream.Bounds
        BtnWishler.Left = BtnTokTok.Right + 2

        seDir = Application.StartupPath + "\JaldaLia\tools\SoundEffect\"
        ' One missing or unreadable image skips every later assignment in this block. The
        ' remaining buttons are left without a picture, and no error is shown.
        Try
            BtnApplause.BackgroundImage = Image.FromFile(seDir + "applause.jpg")
            BtnDrum.BackgroundImage = Image.FromFile(seDir + "drum.jpg")
            BtnHorn.BackgroundImage = Image.FromFile(seDir + "horn.jpg")
            BtnKukek.BackgroundImage = Image.FromFile(seDir + "kukek.jpg")
            BtnMbek.BackgroundImage = Image.FromFile(seDir + "mbek.jpg")
            BtnNgok.BackgroundImage = Image.FromFile(seDir + "ngok.jpg")
            BtnScream.BackgroundImage = Image.FromFile(seDir + "scream.jpg")
            BtnTokTok.BackgroundImage = Image.FromFile(seDir + "toktok.jpg")
            BtnWishler.BackgroundImage = Image.FromFile(seDir + "whisler.jpg")
        Catch ex As Exception

        End Try

        ' The same Process object is reused for every clip. Input and output redirection require
        ' UseShellExecute to be False.
        VidIntro = New Process
        VidIntro.StartInfo.FileName = PathPlayer
        VidIntro.StartInfo.UseShellExecute = False
        VidIntro.StartInfo.RedirectStandardInput = True
        VidIntro.StartInfo.RedirectStandardOutput = True
        VidIntro.StartInfo.CreateNoWindow = True
    End Sub

    Private Sub FmSoundEffect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Try
            ' Kill throws before the first Start or once the player has exited.
            VidIntro.Kill()
        Catch

        End Try
        ' After Dispose the process cannot be started again, so the form must close here.
        VidIntro.Dispose()
        Close()
    End Sub

    Private Sub PlayEffect(ByVal _path As String)
        Try
            ' Stopping the previous clip first keeps only one clip playing at a time. Failures are
            ' ignored for the same reasons as in the Click handler.
            VidIntro.Kill()
        Catch

        End Try
        ' The path is wrapped in quotes so file names with spaces stay a single argument.
        VidIntro.StartInfo.Arguments = " -nofontconfig -wid " + HndlPreview.ToString + " -osdlevel 0 -slave -really-quiet -ao dsound,win32, -volume 100 """ + _path + """ -af scaletempo=scale=1:speed=tempo -speed 1"
        VidIntro.Start()
    End Sub

    Private Sub BtnApplause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApplause.Click
        PlayEffect(seDir + "applause.mp3")
    End Sub

    Private Sub BtnDrum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDrum.Click
        PlayEffect(seDir + "drum.mp3")
    End Sub

    Private Sub BtnHorn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHorn.Click
        PlayEffect(seDir + "horn.mp3")
    End Sub

    Private Sub BtnKukek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKukek.Click
        PlayEffect(seDir + "kukek.mp3")
    End Sub

    Private Sub BtnMbek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMbek.Click
        PlayEffect(seDir + "mbek.mp3")
    End Sub

    Private Sub BtnNgok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNgok.Click
        PlayEffect(seDir + "ngok.mp3")
    End Sub

    Private Sub BtnScream_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScream.Click
        PlayEffect(seDir + "scream.mp3")
    End Sub

    Private Sub BtnTokTok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTokTok.Click
        PlayEffect(seDir + "toktok.mp3")
    End Sub

    Private Sub BtnWishler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWishler.Click
        ' The handler plays whisler.mp3, matching the whisler.jpg name used in Load.
        PlayEffect(seDir + "whisler.mp3")
    End Sub

    Private Sub FmSoundEffect_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Any mouse movement over the form zeroes FormGrid.JmlhIdleB1 and sets WIdle to the
        ' current time.
        FormGrid.JmlhIdleB1 = 0
        WIdle = Now
    End Sub
End Class
