' Builds a list of the rows selected in FmDatabase's grid, then works through them on a background
' worker, which writes a status for each path into a private copy of the table. A timer on the UI
' thread reads the shared counter CtrProses, animates the label and copies the current row's
' status from that copy into the grid's bound table. To protect a file, fScr checks for a marker
' header and writes the marker plus the file's reordered contents to a temp file through
' ProsesScramble. It then empties the original and copies the temp file back into it. The form
' closes itself when the worker finishes, or at once if nothing was selected.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
''' <summary>
''' Protects the files selected in FmDatabase one at a time on a background worker, while a
''' timer animates the label and copies each row's status into the grid.
''' </summary>
Public Class FmMultiScramble
    ''' <summary>
    ''' Table bound to DGVData; only the load handler and the timer, both on the UI thread, write to
    ''' it.
    ''' </summary>
    Dim dtScramble As DataTable
    ''' <summary>
    ''' Worker-side copy of dtScramble; DoWork writes statuses only here and the timer copies them
    ''' across, so the bound table is not changed from the worker thread.
    ''' </summary>
    Dim dtDummy As DataTable
    ''' <summary>
    ''' Index of the row being processed; advanced by DoWork and read by the timer to pick the row
    ''' to animate.
    ''' </summary>
    Dim CtrProses As Integer = 0
    Dim MaxProses As Integer = 0
    ''' <summary>
    ''' Set by BtnClose; DoWork checks it only between files, so a file already being processed is
    ''' finished first.
    ''' </summary>
    Dim diCancel As Boolean = False
    ''' <summary>
    ''' Temp file for the file now being processed; fScr sets it before calling ProsesScramble,
    ''' which appends to it.
    ''' </summary>
    Dim TempPathScr As String = ""
    Private Sub FmMultiScramble_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Taking the bounds of FmDatabase before maximizing makes the window open on that
        ' form's screen.
        Me.Bounds = FmDatabase.Bounds
        Me.WindowState = FormWindowState.Maximized

        BtnClose.Left = Me.Width - BtnClose.Width - 5
        BtnClose.Top = 3

        DGVData.Left = 5
        DGVData.Width = Me.Width - 10
        DGVData.Top = BtnClose.Bottom + 10
        DGVData.Height = Me.Height - DGVData.Top - 10


        dtScramble = New DataTable
        dtScramble.Columns.Add("No")
        dtScramble.Columns.Add("Nama File")
        dtScramble.Columns.Add("Lokasi")
        dtScramble.Columns.Add("Status")


        dtDummy = New DataTable

        ' menentukan isi DGV dengan data.
        DGVData.DataSource = dtScramble

        ' menentukan lebar kolom.
        DGVData.Columns(0).Width = 50
        DGVData.Columns(1).Width = 250
        DGVData.Columns(3).Width = 200
        ' The fixed columns take 50 + 250 + 200 = 500 pixels; the location column gets the rest,
        ' less a 20-pixel allowance.
        DGVData.Columns(2).Width = DGVData.Width - 520

        ' menentukan posisi custom cell style.
        DGVData.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGVData.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        For i As Integer = 0 To FmDatabase.DGVData.SelectedRows.Count - 1
            Dim drx As DataRow = dtScramble.NewRow
            drx(0) = i + 1
            ' Cell 4 of the selected FmDatabase row holds the full path; the name shown in column
            ' 1 is derived from it.
            drx(2) = FmDatabase.DGVData.SelectedRows(i).Cells(4).Value.ToString
            drx(1) = Path.GetFileNameWithoutExtension(drx(2).ToString)
            drx(3) = ""
            dtScramble.Rows.Add(drx)
        Next

        ' Copied after filling, so both tables have the same rows in the same order and an index
        ' means the same row in each.
        dtDummy = dtScramble.Copy

        CtrProses = 0
        MaxProses = dtScramble.Rows.Count
        diCancel = False

        ' With no selected rows the form closes straight away; the IsBusy check keeps a second
        ' RunWorkerAsync from throwing.
        If MaxProses > 0 Then
            If Not Me.BGWScramble.IsBusy Then
                Me.BGWScramble.RunWorkerAsync()
                Me.TmrCekScramble.Start()
            End If
        Else
            Me.Close()
        End If


    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Disabled so the cancel is requested only once; the form closes when the worker's loop
        ' ends.
        diCancel = True
        BtnClose.Enabled = False
    End Sub
    Private Sub BGWScramble_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWScramble.DoWork
        ' Rows are processed strictly in order, and the loop stops between files once diCancel is
        ' set.
        Do While CtrProses < MaxProses And diCancel = False
            If CtrProses < dtDummy.Rows.Count Then
                If File.Exists(dtDummy(CtrProses)(2).ToString) Then
                    ' CekScramble is asked first; only when it returns False does fScr do the
                    ' work, and fScr checks the marker again itself.
                    If CekScramble(dtDummy(CtrProses)(2).ToString) Then
                        dtDummy(CtrProses)(3) = "Scrambled"
                    Else
                        dtDummy(CtrProses)(3) = fScr(dtDummy(CtrProses)(2).ToString)
                    End If
                Else
                    dtDummy(CtrProses)(3) = "file tidak ada"
                End If
                ' The pause gives the timer time to show the row and its status before the counter
                ' moves on.
                Threading.Thread.Sleep(200)
            End If
            CtrProses += 1
        Loop
    End Sub
    Private Sub BGWScramble_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWScramble.RunWorkerCompleted
        If e.Error IsNot Nothing Then MessageBox.Show(e.Error.Message)
        ' Reached on normal end and on cancel alike, after showing the message if DoWork threw.
        Me.Close()
    End Sub

    Private Sub TmrCekScramble_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrCekScramble.Tick
        If diCancel Then
            ' The label texts cycle through zero to three dots, one step per tick.
            If LblScramble.Text = "Proses selanjutnya akan dibatalkan. Mohon ditunggu" Then
                LblScramble.Text = "Proses selanjutnya akan dibatalkan. Mohon ditunggu."
            ElseIf LblScramble.Text = "Proses selanjutnya akan dibatalkan. Mohon ditunggu." Then
                LblScramble.Text = "Proses selanjutnya akan dibatalkan. Mohon ditunggu.."
            ElseIf LblScramble.Text = "Proses selanjutnya akan dibatalkan. Mohon ditunggu.." Then
                LblScramble.Text = "Proses selanjutnya akan dibatalkan. Mohon ditunggu..."
            Else
                LblScramble.Text = "Proses selanjutnya akan dibatalkan. Mohon ditunggu"
            End If
        Else
            ' CtrProses is read once so every use in this tick refers to the same row even if the
            ' worker advances it meanwhile.
            Dim idx As Integer = CtrProses
            If idx < dtScramble.Rows.Count Then
                If LblScramble.Text = "Scramble : " & dtScramble(idx)(1).ToString Then
                    LblScramble.Text = "Scramble : " & dtScramble(idx)(1).ToString & "."
                ElseIf LblScramble.Text = "Scramble : " & dtScramble(idx)(1).ToString & "." Then
                    LblScramble.Text = "Scramble : " & dtScramble(idx)(1).ToString & ".."
                ElseIf LblScramble.Text = "Scramble : " & dtScramble(idx)(1).ToString & ".." Then
                    LblScramble.Text = "Scramble : " & dtScramble(idx)(1).ToString & "..."
                Else
                    LblScramble.Text = "Scramble : " & dtScramble(idx)(1).ToString
                End If
                ' Only the row at the current index is copied on each tick.
                dtScramble(idx)(3) = dtDummy(idx)(3).ToString
                ' Toggling the selection on every tick makes the current row blink.
                If DGVData.Rows(idx).Selected = True Then
                    DGVData.Rows(idx).Selected = False
                Else
                    DGVData.Rows(idx).Selected = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns "Scrambled" when the file is protected or already carries the marker, otherwise a
    ''' message or exception text.
    ''' </summary>
    Public Function fScr(ByVal _pathna As String) As String
        Dim tres As String = "Scrambled"
        If File.Exists(_pathna) Then
            Dim HasilScramble As String = "OK"
            ' The marker is UTF-16 encoded, so it takes (9 + length of ScramblePass) × 2 bytes; an
            ' 8-character pass gives 34 bytes.
            Dim txtForFile As String = "JaldaLia" & vbTab & ScramblePass
            Dim TempbyteBuffer As Byte() = Encoding.Unicode.GetBytes(txtForFile)
            ' VB's upper-bound syntax makes this one byte longer than the marker; only the
            ' marker's length is read into it.
            Dim bytestemp As Byte() = New Byte(TempbyteBuffer.Length) {}
            Dim fSizeInfo As New System.IO.FileInfo(_pathna)
            ' A file no longer than the marker is left as is.
            If fSizeInfo.Length <= TempbyteBuffer.Length Then
                tres = "Ukuran File terlalu kecil"
            Else
                Using fs As New FileStream(_pathna, FileMode.Open, FileAccess.Read)
                    fs.Seek(0, SeekOrigin.Begin)
                    fs.Read(bytestemp, 0, TempbyteBuffer.Length)
                End Using
                Dim dicekTemp As String = Encoding.Unicode.GetString(bytestemp)
                ' A file that already starts with the marker is not processed again, so running
                ' twice does not reorder its content a second time.
                If dicekTemp.StartsWith(txtForFile) Then
                    tres = "Scrambled"
                Else
                    ' Temp file named after the source; WriteAllBytes replaces any earlier file of
                    ' that name, so the marker becomes its first bytes.
                    TempPathScr = Path.GetTempPath + Path.GetFileName(_pathna)
                    IO.File.WriteAllBytes(TempPathScr, TempbyteBuffer)
                    Using fs As New FileStream(_pathna, FileMode.Open, FileAccess.Read)

                        Dim bufferSize As Integer = 1024 * 1024
                        Dim eachSize As Integer = 1024 * 4
                        Dim buffer As Byte() = New Byte(bufferSize) {}
                        Dim bytes As Byte() = New Byte(bufferSize) {}

                        fs.Seek(0, SeekOrigin.Begin)
                        Dim BacaList As Integer = fs.Read(buffer, 0, bufferSize)
                        While BacaList > 0

                            ' Only full 1 MiB chunks are reordered; a shorter final chunk is
                            ' written unchanged. For a 2.5 MiB file: two reordered chunks, then
                            ' 0.5 MiB as is.
                            If BacaList = bufferSize Then
                                For i As Integer = 0 To 255
                                    ' 256 blocks × 4096 bytes = 1048576 = bufferSize; output block
                                    ' i is input block 255 − i, so output bytes 0–4095 come from
                                    ' input offsets 1044480–1048575. Reversing the block order
                                    ' again restores the chunk.
                                    Array.Copy(buffer, eachSize * (255 - i), bytes, eachSize * i, eachSize)
                                Next
                                Array.Copy(bytes, buffer, bufferSize)
                            End If

                            ' Appends the chunk to TempPathScr; any result other than "OK" is an
                            ' error text that ends the loop.
                            Dim TempStatus As String = ProsesScramble(buffer, BacaList)
                            If Not TempStatus.Equals("OK") Then
                                HasilScramble = TempStatus
                                BacaList = 0
                            Else
                                BacaList = fs.Read(buffer, 0, bufferSize)
                            End If

                        End While
                    End Using

                    If HasilScramble.Equals("OK") Then

                        ' Truncates the original to zero bytes; from here until the copy-back
                        ' finishes, the temp file holds the only complete content.
                        File.WriteAllBytes(_pathna, New Byte() {})

                        Using fs As New FileStream(TempPathScr, FileMode.Open, FileAccess.Read)
                            fs.Seek(0, SeekOrigin.Begin)
                            Dim satue As Integer = 1024 * 1024
                            Dim bufmus As Byte() = New Byte(satue) {}

                            Dim Bacalagi As Integer = fs.Read(bufmus, 0, satue)
                            While Bacalagi > 0
                                Try
                                    ' Opened anew per chunk in append mode, so each write lands
                                    ' after the previous one.
                                    Using fsdone As New FileStream(_pathna, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
                                        fsdone.Write(bufmus, 0, Bacalagi)
                                        fsdone.Close()
                                    End Using
                                    Bacalagi = fs.Read(bufmus, 0, satue)
                                Catch ex As Exception
                                    HasilScramble = ex.ToString
                                    Bacalagi = 0
                                End Try
                            End While
                        End Using
                        Try
                            ' The temp file is removed only on success; if the copy-back failed it
                            ' stays in the temp folder, and a failed delete is ignored.
                            If HasilScramble.Equals("OK") Then File.Delete(TempPathScr)
                        Catch
                        End Try
                    End If


                    If HasilScramble.Equals("OK") Then
                        tres = "Scrambled"
                    Else
                        tres = HasilScramble
                    End If
                End If
            End If
        Else
            tres = "File tidak ada!"
        End If
        Return tres
    End Function
    ''' <summary>
    ''' Appends the first gedangna bytes of buffer to TempPathScr, which fScr must have set; returns
    ''' "OK" or the exception text instead of throwing.
    ''' </summary>
    Public Function ProsesScramble(ByVal buffer As Byte(), ByVal gedangna As Integer) As String
        Try
            Using fsdone As New FileStream(TempPathScr, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
                fsdone.Write(buffer, 0, gedangna)
                fsdone.Close()
            End Using
            Return "OK"
        Catch ex As Exception
            Return ex.ToString
        End Try
    End Function
End Class
