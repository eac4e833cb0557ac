' Counts the whitespace-separated words in the first two columns of Chinese-language rows of
' TabelJaldaLia and writes the results to TabelJlhHuruf. The counts are stored as two-digit
' strings in columns 16 and 17. A BackgroundWorker does the counting in one of two modes, chosen
' on the UI thread before it starts. In full mode the table is rebuilt. In date mode the saved
' table is loaded and only rows with an unseen Path are appended. Each row reports progress and
' polls dicancel. On completion without an error, the table is written back to the same
' tab-separated file.
Imports System.Text.RegularExpressions

Public Class FmRegenJlhHuruf
    ''' <summary>
    ''' Set on the UI thread by STOP and read by the worker after each row, so cancelling takes
    ''' effect only between rows.
    ''' </summary>
    Dim dicancel As Boolean = False
    Dim jlhproses As Integer = 0
    Dim Semua As Boolean = False
    ''' <summary>
    ''' Date bounds are copied to strings before the worker starts, so DoWork does not read the
    ''' pickers.
    ''' </summary>
    Dim _dari As String = ""
    Dim _sd As String = ""
    Private Sub FmRegenJlhHuruf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Bounds = FmDatabase.Bounds

        LblProgres.Left = 10
        LblProgres.Width = Me.Width - 20
        ' Places the label a third of the way down the form; the other controls are stacked from
        ' it.
        LblProgres.Top = (Me.Height - LblProgres.Height) / 3
        LblProgres.Text = "..."
        dicancel = False

        BtnStart.Left = (Me.Width - BtnStart.Width) / 2
        BtnStart.Top = LblProgres.Bottom + 10
        BtnExit.Top = 5
        BtnExit.Left = Me.Width - BtnExit.Width - 5

        PnlPilihan.Left = (Me.Width - PnlPilihan.Width) / 2
        PnlPilihan.Top = BtnStart.Bottom + 20
    End Sub

    Private Sub BGWRegen_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWRegen.DoWork
        Dim dcResult As DataColumn
        Dim dcResult2 As DataColumn
        If Semua Then
            TabelJlhHuruf = New DataTable
            ' The full rebuild covers only the four Chinese language values; Indonesia appears
            ' only in the date-range query.
            TabelJlhHuruf = TabelJaldaLia.Select("Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Kanton'").CopyToDataTable
            dcResult = New DataColumn("JlhJudul", GetType(System.String))
            dcResult.DefaultValue = "00"
            dcResult2 = New DataColumn("JlhPenyanyi", GetType(System.String))
            dcResult2.DefaultValue = "00"
            jlhproses = TabelJlhHuruf.Rows.Count
            TabelJlhHuruf.Columns.Add(dcResult)
            TabelJlhHuruf.Columns.Add(dcResult2)
            For x As Integer = 0 To TabelJlhHuruf.Rows.Count - 1
                ' "\S+" counts runs of non-space characters, so "Wo  Ai Ni" gives 3, stored as
                ' "03"; 123 would stay "123".
                Dim cjudul As Integer = Regex.Matches(TabelJlhHuruf(x)(0).ToString(), "\S+").Count
                Dim cpenyanyi As Integer = Regex.Matches(TabelJlhHuruf(x)(1).ToString(), "\S+").Count

                TabelJlhHuruf(x)(16) = cjudul.ToString("00")
                TabelJlhHuruf(x)(17) = cpenyanyi.ToString("00")

                BGWRegen.ReportProgress(x)
                If dicancel Then
                    ' Cancelling deletes the rows after x, from the end backwards, so the saved
                    ' table holds only rows already counted.
                    For r As Integer = TabelJlhHuruf.Rows.Count - 1 To x + 1 Step -1
                        TabelJlhHuruf.Rows.RemoveAt(r)
                    Next
                    Exit For
                End If
            Next
        Else
            Dim fname As String = Application.StartupPath & "\JaldaLia\data\mnd_jlh_kata.tbl"
            If IO.File.Exists(fname) Then
                TabelJlhHuruf = F2T(fname, vbTab)
            End If

            ' Both bounds are exclusive, and the values are compared as text in a year-first,
            ' fixed-width format.
            Dim criteria As String = "(Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Kanton' OR Bahasa LIKE 'Indonesia') AND TglUpdate > '" & _dari & "'AND TglUpdate < '" & _sd & "'"
            Dim masterrows As DataRow()
            Dim tabelrows As DataRow()
            Dim addrows As DataRow

            masterrows = TabelJaldaLia.Select(criteria)
            jlhproses = masterrows.Count
            For x = 0 To masterrows.Length - 1
                ' The fifth master column is matched against Path, so a song already in the saved
                ' table keeps its old counts.
                tabelrows = TabelJlhHuruf.Select("Path LIKE '" & SafeFilter(masterrows(x)(4).ToString) & "'")
                If tabelrows.Count <= 0 Then
                    addrows = TabelJlhHuruf.NewRow
                    ' Starts the new row from the master values; only columns 16 and 17 are then
                    ' overwritten.
                    addrows.ItemArray = masterrows(x).ItemArray

                    Dim cjudul As Integer = Regex.Matches(masterrows(x)(0).ToString(), "\S+").Count
                    Dim cpenyanyi As Integer = Regex.Matches(masterrows(x)(1).ToString(), "\S+").Count
                    addrows.Item(16) = cjudul.ToString("00")
                    addrows.Item(17) = cpenyanyi.ToString("00")
                    TabelJlhHuruf.Rows.Add(addrows)
                End If
                BGWRegen.ReportProgress(x)
                If dicancel Then
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub BGWRegen_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWRegen.ProgressChanged
        ' ReportProgress sends the row index rather than a percentage, so +1 makes the first row
        ' show "1/N".
        LblProgres.Text = "Regen jumlah karakter mandarin..." & (e.ProgressPercentage + 1).ToString & "/" & jlhproses
    End Sub

    Private Sub BGWRegen_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWRegen.RunWorkerCompleted
        If e.Error Is Nothing Then
            ' A failed run leaves the saved file untouched, but a cancelled run still saves its
            ' partial table.
            T2F(Application.StartupPath & "\JaldaLia\data\mnd_jlh_kata.tbl", vbTab, TabelJlhHuruf)
        End If
        dicancel = True
        BtnStart.Text = "START"
        PnlPilihan.Visible = True

        BtnExit.Visible = True
    End Sub

    Private Sub BtnStart_Click(sender As Object, e As EventArgs) Handles BtnStart.Click
        If BtnStart.Text.Equals("START") Then
            If Not BGWRegen.IsBusy Then
                BtnStart.Text = "STOP"
                PnlPilihan.Visible = False
                BtnExit.Visible = False
                dicancel = False
                If CBSemua.Checked Then
                    Semua = True
                Else
                    Semua = False
                    _dari = DtpDari.Value.ToString("yyyy-MM-dd HH:mm:ss")
                    _sd = DtpSd.Value.ToString("yyyy-MM-dd HH:mm:ss")
                End If
                BGWRegen.RunWorkerAsync()
            End If
        Else
            ' The UI resets at once while the worker may still finish its current row; IsBusy
            ' stops a restart before it completes.
            dicancel = True
            BtnStart.Text = "START"
            PnlPilihan.Visible = True

            BtnExit.Visible = True
        End If
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub CBSemua_Click(sender As Object, e As EventArgs) Handles CBSemua.Click
        If CBSemua.Checked Then
            ' The date range is ignored in full mode, so its group is disabled.
            GBPeriode.Enabled = False
        Else
            GBPeriode.Enabled = True
        End If
    End Sub
End Class
