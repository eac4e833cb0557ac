Imports System.Text.RegularExpressions
Imports System.Text.ASCIIEncoding
Imports System.IO
Imports System.Net
Imports System.ComponentModel
Imports SolleRex.Modul
Public Class FmVersion
    ''' <summary>
    ''' _vUtama, _vE1 and _vE2 hold the installed versions of the main program and the two helper
    ''' executables as eight-digit strings; each one stays empty when its file is absent.
    ''' </summary>
    Private _vUtama, _vE1, _vE2 As String
    ''' <summary>
    ''' These hold the version texts downloaded in BGWBacaVersi_DoWork. Each one stays empty when
    ''' its download fails, and an empty remote text never counts as newer.
    ''' </summary>
    Private w_vUtama, w_vE1, w_vE2 As String
    ''' <summary>
    ''' This holds the result of the most recent download worker: "ok" on success, otherwise the
    ''' full exception text. BGWE1, BGWE2 and BGWUtama all share it, and each resets it at the start
    ''' of its DoWork before its RunWorkerCompleted reads it.
    ''' </summary>
    Private _sukses As String = "ok"
    Private Sub FmVersion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays invisible while the version check runs, and
        ' BGWBacaVersi_RunWorkerCompleted restores the opacity.
        Me.Opacity = 0
        If Not BGWBacaVersi.IsBusy Then BGWBacaVersi.RunWorkerAsync()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This runs on the worker thread and touches no controls. Its results reach the UI only
    ''' through the six version fields, which RunWorkerCompleted reads.
    ''' </summary>
    Private Sub BGWBacaVersi_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWBacaVersi.DoWork
        ' All six values are cleared first, so a file or download that is missing on this run
        ' cannot leave a stale version from an earlier run.
        _vUtama = ""
        _vE1 = ""
        _vE2 = ""
        w_vUtama = ""
        w_vE1 = ""
        w_vE2 = ""
        Dim pathUtama As String = Application.StartupPath & "\SolleRex.exe"
        If IO.File.Exists(pathUtama) Then
            _vUtama = System.Version.Parse(FileVersionInfo.GetVersionInfo(pathUtama).FileVersion).ToString
            Dim sUtama3 As String() = Regex.Split(_vUtama, "\.")
            If sUtama3.Length > 2 Then
                Try : _vUtama = CInt(sUtama3(0)).ToString("0000") & CInt(sUtama3(1)).ToString("00") & CInt(sUtama3(2)).ToString("00") : Catch : End Try
            End If
        End If

        Dim pathExt1 As String = Application.StartupPath & "\JaldaLia\tools\cariyt\_dl.exe"
        If IO.File.Exists(pathExt1) Then
            _vE1 = System.Version.Parse(FileVersionInfo.GetVersionInfo(pathExt1).FileVersion).ToString
            Dim sEx1 As String() = Regex.Split(_vE1, "\.")
            If sEx1.Length > 2 Then
                Try : _vE1 = CInt(sEx1(0)).ToString("0000") & CInt(sEx1(1)).ToString("00") & CInt(sEx1(2)).ToString("00") : Catch : End Try
            End If
        End If

        Dim pathExt2 As String = Application.StartupPath & "\JaldaLia\tools\cariyt\_dl_32.exe"
        If IO.File.Exists(pathExt2) Then
            _vE2 = System.Version.Parse(FileVersionInfo.GetVersionInfo(pathExt2).FileVersion).ToString
            Dim sEx2 As String() = Regex.Split(_vE2, "\.")
            If sEx2.Length > 2 Then
                Try : _vE2 = CInt(sEx2(0)).ToString("0000") & CInt(sEx2(1)).ToString("00") & CInt(sEx2(2)).ToString("00") : Catch : End Try
            End If
        End If

        ' Each request has its own Try, so one failed download does not stop the others. A failure
        ' leaves that field empty.
        Using client As New WebClient()
            Try : w_vUtama = client.DownloadString("http://updates.example/ver/ver_u.htm") : Catch : End Try
            Try : w_vE1 = client.DownloadString("http://updates.example/ver/ver_e1.htm") : Catch : End Try
            Try : w_vE2 = client.DownloadString("http://updates.example/ver/ver_e2.htm") : Catch : End Try
        End Using
    End Sub

    Private Sub BGWBacaVersi_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWBacaVersi.RunWorkerCompleted
        ' The comparison is a string comparison, not a numeric one, so the remote text must use
        ' the same eight-digit form. For example, remote "00010300" beats local "00010203" and
        ' shows the button. If the local exe is missing, the local value is "", so any non-empty
        ' remote text is treated as an update.
        If w_vUtama > _vUtama Then : LblVUtama.Text = "Update tersedia..." : BtnUtama.Visible = True
        Else : LblVUtama.Text = "Tidak ada update..." : BtnUtama.Visible = False : End If

        If w_vE1 > _vE1 Then : LblVE1.Text = "Update tersedia..." : BtnE1.Visible = True
        Else : LblVE1.Text = "Tidak ada update..." : BtnE1.Visible = False : End If

        If w_vE2 > _vE2 Then : LblVE2.Text = "Update tersedia..." : BtnE2.Visible = True
        Else : LblVE2.Text = "Tidak ada update..." : BtnE2.Visible = False : End If

        ' The form appears only now. The loading form shown elsewhere is closed here.
        Me.Opacity = 1 : FmLoadingCekUpdate.Close()
    End Sub

    Private Sub BtnE2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnE2.Click
        ' The button is hidden at once so a second click cannot start another download. The form
        ' is hidden while the loading form is shown.
        BtnE2.Visible = False
        If Not FmLoadingCekUpdate.Visible Then FmLoadingCekUpdate.Show()
        Me.Opacity = 0
        If Not BGWE2.IsBusy Then BGWE2.RunWorkerAsync()
    End Sub

    Private Sub BtnE1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnE1.Click
        BtnE1.Visible = False
        If Not FmLoadingCekUpdate.Visible Then FmLoadingCekUpdate.Show()
        Me.Opacity = 0
        If Not BGWE1.IsBusy Then BGWE1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The bytes are downloaded into memory first. The file on disk is overwritten only if the
    ''' whole download succeeded, so a failed download leaves the existing helper in place.
    ''' </summary>
    Private Sub BGWE1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWE1.DoWork
        _sukses = "ok"
        Dim pathExt1 As String = Application.StartupPath & "\JaldaLia\tools\cariyt\_dl.exe"
        ' The empty array is the default and is never written, because a failed download changes
        ' _sukses and skips the write.
        Dim byteArr() As Byte = {}
        Using client As New WebClient()
            Try : byteArr = client.DownloadData("https://updates.example/ver/_dl.exe") : Catch ex As Exception : _sukses = ex.ToString : End Try
        End Using
        If _sukses.Equals("ok") Then
            Try : IO.File.WriteAllBytes(pathExt1, byteArr) : Catch ex As Exception : _sukses = ex.ToString : End Try
        End If
    End Sub

    Private Sub BGWE1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWE1.RunWorkerCompleted
        ' The button is hidden on both outcomes. On failure the label shows the complete exception
        ' text stored in _sukses.
        If _sukses.Equals("ok") Then : LblVE1.Text = "OK. Updated!" : BtnE1.Visible = False
        Else : LblVE1.Text = "Err : " & _sukses : BtnE1.Visible = False : End If
        Me.Opacity = 1 : FmLoadingCekUpdate.Close()
    End Sub

    ''' <summary>
    ''' This follows the same steps as BGWE1_DoWork but for the second helper file. It shares
    ''' _sukses with BGWE1 and BGWUtama.
    ''' </summary>
    Private Sub BGWE2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWE2.DoWork
        _sukses = "ok"
        Dim pathExt1 As String = Application.StartupPath & "\JaldaLia\tools\cariyt\_dl_32.exe"
        Dim byteArr() As Byte = {}
        Using client As New WebClient()
            Try : byteArr = client.DownloadData("https://updates.example/ver/_dl_32.exe") : Catch ex As Exception : _sukses = ex.ToString : End Try
        End Using
        If _sukses.Equals("ok") Then
            Try : IO.File.WriteAllBytes(pathExt1, byteArr) : Catch ex As Exception : _sukses = ex.ToString : End Try
        End If
    End Sub

    Private Sub BGWE2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWE2.RunWorkerCompleted
        If _sukses.Equals("ok") Then : LblVE2.Text = "OK. Updated!" : BtnE2.Visible = False
        Else : LblVE2.Text = "Err : " & _sukses : BtnE2.Visible = False : End If
        Me.Opacity = 1 : FmLoadingCekUpdate.Close()
    End Sub

    Private Sub BtnUtama_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUtama.Click
        BtnUtama.Visible = False
        If Not FmLoadingCekUpdate.Visible Then FmLoadingCekUpdate.Show()
        Me.Opacity = 0
        If Not BGWUtama.IsBusy Then BGWUtama.RunWorkerAsync()
    End Sub

    Private Sub BGWUtama_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWUtama.DoWork
        _sukses = "ok"
        ' The downloaded main program is written to this path in the tools folder, not over the
        ' SolleRex.exe at the startup path that the version check reads.
        Dim pathExt1 As String = Application.StartupPath & "\JaldaLia\tools\cariyt\SolleRex.exe"
        Dim byteArr() As Byte = {}
        Using client As New WebClient()
            Try : byteArr = client.DownloadData("https://updates.example/ver/SolleRex.exe") : Catch ex As Exception : _sukses = ex.ToString : End Try
        End Using
        If _sukses.Equals("ok") Then
            Try : IO.File.WriteAllBytes(pathExt1, byteArr) : Catch ex As Exception : _sukses = ex.ToString : End Try
        End If

        ' The updater is checked only after the main download and write have both succeeded.
        If _sukses.Equals("ok") Then
            ' This is the version of the updater embedded in My.Resources, in the same eight-digit
            ' form used for comparison.
            Dim sollerexupdater As String = "20230821"
            ' "00000000" is the value used when no updater exists yet, so the bundled copy is then
            ' always written.
            Dim updateVersion As String = "00000000"
            Dim pathDorrezaUpdater As String = Application.StartupPath & "\sollerexupdater.exe"
            If IO.File.Exists(pathDorrezaUpdater) Then
                updateVersion = System.Version.Parse(FileVersionInfo.GetVersionInfo(pathDorrezaUpdater).FileVersion).ToString
                Dim sUtama3 As String() = Regex.Split(updateVersion, "\.")
                If sUtama3.Length > 2 Then
                    ' The installed updater's FileVersion is normalised as in BGWBacaVersi_DoWork.
                    ' For example, 2023.8.1.0 becomes "20230801".
                    Try : updateVersion = CInt(sUtama3(0)).ToString("0000") & CInt(sUtama3(1)).ToString("00") & CInt(sUtama3(2)).ToString("00") : Catch : End Try
                End If
            End If
            ' The bundled updater is written out only when the installed one is older by string
            ' comparison. For example, "20230821" > "20230801" causes a rewrite, while an equal
            ' version is left untouched.
            If sollerexupdater > updateVersion Then
                Try : IO.File.WriteAllBytes(pathDorrezaUpdater, My.Resources.sollerexupdater) : Catch ex As Exception : _sukses = ex.ToString : End Try
            End If
        End If
    End Sub

    Private Sub BGWUtama_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWUtama.RunWorkerCompleted
        ' The loading form is closed first, whichever branch runs.
        FmLoadingCekUpdate.Close()
        If _sukses.Equals("ok") Then
            Dim pathDorrezaUpdater As String = Application.StartupPath & "\sollerexupdater.exe"
            ' On success the updater is started, then Tuhu2Ndarat is set and FormSolleRex is
            ' closed. On failure this form stays open and shows the error.
            Try : System.Diagnostics.Process.Start(pathDorrezaUpdater) : Catch ex As Exception : _sukses = ex.ToString : End Try
            Tuhu2Ndarat = True : FormSolleRex.Close()
        Else : LblVUtama.Text = "Err : " & _sukses : BtnUtama.Visible = False : Me.Opacity = 1 : End If
    End Sub

End Class
