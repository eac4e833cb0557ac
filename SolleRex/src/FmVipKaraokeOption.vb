Imports System.IO
''' <summary>
''' VIP room options kept in JaldaLia\VIPConfig: the remaining-time display
''' (VIPTampilkanWaktu.txt), one-monitor mode (VIP1MonitorMode.txt) and the advert delay in
''' seconds (delayIklandetik.txt). CekPlayer reads them at start, so they apply after a restart.
''' </summary>
Public Class FmVipKaraokeOption
    Dim PathFolderConfig As String = Application.StartupPath & "\JaldaLia\VIPConfig"

    Private Sub FmVipKaraokeOption_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Owner IsNot Nothing Then
            Left = Owner.Left + CInt((Owner.Width - Width) / 2)
            Top = Owner.Top + CInt((Owner.Height - Height) / 2)
        End If
        CBTampilkanWaktu.Checked = VIPTampilkanWaktu
        CBSatuMonitor.Checked = VIPSatuMonitor
        ' The delay is read back from its file; CekPlayer writes 10 when it is missing.
        Dim detik As Integer = 10
        Try
            detik = CInt(File.ReadAllText(PathFolderConfig & "\delayIklandetik.txt"))
        Catch
        End Try
        NUDDetikIklan.Value = Math.Max(NUDDetikIklan.Minimum, Math.Min(NUDDetikIklan.Maximum, detik))
    End Sub

    Private Sub BtnSimpan_Click(sender As Object, e As EventArgs) Handles BtnSimpan.Click
        Try
            If Not Directory.Exists(PathFolderConfig) Then Directory.CreateDirectory(PathFolderConfig)
            File.WriteAllText(PathFolderConfig & "\VIPTampilkanWaktu.txt", If(CBTampilkanWaktu.Checked, "1", "0"))
            File.WriteAllText(PathFolderConfig & "\VIP1MonitorMode.txt", If(CBSatuMonitor.Checked, "1", "0"))
            File.WriteAllText(PathFolderConfig & "\delayIklandetik.txt", CInt(NUDDetikIklan.Value).ToString)
        Catch ex As Exception
            MsgBox("Gagal menyimpan! " & ex.Message)
            Exit Sub
        End Try
        MsgBox("OK. Silahkan restart programnya.")
        Close()
    End Sub

    Private Sub BtnTutup_Click(sender As Object, e As EventArgs) Handles BtnTutup.Click
        Close()
    End Sub
End Class
