' Counts whitespace-separated words in the first two fields of each Chinese-language row and saves
' the result as a tab-separated file. Load fills the shared TabelJlhHuruf from TabelJaldaLia and
' starts the worker, which writes two-digit counts into two appended columns while the label shows
' progress; completion saves the table and closes the form.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Public Class FmOkeJlhHurufGen

    Dim lagibg As Boolean = True
    Dim dtTemp As DataTable

    Private Sub FmOkeJlhHurufGen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Bounds = FmOkeHome.Bounds
        Me.Label1.Left = 10
        Me.Label1.Width = Me.Width - 20
        Me.Label1.Top = (Me.Height - Label1.Height) / 2
        lagibg = True

        ' Clone copies only the schema, so when no row matches the filter the table stays empty
        ' and the worker loop runs zero times.
        TabelJlhHuruf = TabelJaldaLia.Clone

        Dim rsTemp() As DataRow = TabelJaldaLia.Select("Bahasa LIKE 'Mandarin' OR Bahasa LIKE 'Cina' OR Bahasa LIKE 'Chinese' OR Bahasa LIKE 'Kanton'")

        If rsTemp.Length > 0 Then
            TabelJlhHuruf = rsTemp.CopyToDataTable
        End If


        TabelJlhHuruf.Columns.Add("JlhJudul")
        TabelJlhHuruf.Columns.Add("JlhPenyanyi")

        If Not BGWJlhHuruf.IsBusy Then
            BGWJlhHuruf.RunWorkerAsync()
        End If
    End Sub


    Private Sub FmOkeJlhHurufGen_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        Me.Close()
    End Sub

    Private Sub BGWJlhHuruf_DoWork(sender As Object, e As DoWorkEventArgs) Handles BGWJlhHuruf.DoWork

        Dim strJudul As String
        Dim strPenyanyi As String

        Dim hitungjlhkatajudul As Integer
        Dim hitungjlhkatapenyanyi As Integer

        For i As Integer = 0 To TabelJlhHuruf.Rows.Count - 1

            ' \S+ counts runs of non-whitespace, so "Wo Ai Ni" gives 3 and an empty cell gives 0.
            hitungjlhkatajudul = Regex.Matches(TabelJlhHuruf(i).Item(0).ToString, "\S+").Count
            hitungjlhkatapenyanyi = Regex.Matches(TabelJlhHuruf(i).Item(1).ToString, "\S+").Count

            ' Format "00" pads to two digits: 3 becomes "03", while 120 stays "120".
            TabelJlhHuruf(i).Item(16) = hitungjlhkatajudul.ToString("00")
            TabelJlhHuruf(i).Item(17) = hitungjlhkatapenyanyi.ToString("00")

            ' Passes the row index rather than a percentage, and the progress handler adds one for
            ' display.
            BGWJlhHuruf.ReportProgress(i)
        Next
    End Sub

    Private Sub BGWJlhHuruf_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BGWJlhHuruf.ProgressChanged
        Me.Label1.Text = "Mengindeks jumlah huruf mandarin untuk pertama kali..." + (e.ProgressPercentage + 1).ToString + "/" + CType(TabelJlhHuruf.Rows.Count, String)

    End Sub

    Private Sub BGWJlhHuruf_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BGWJlhHuruf.RunWorkerCompleted
        T2F(Application.StartupPath + "\JaldaLia\data\mnd_jlh_kata.tbl", Chr(9), TabelJlhHuruf)
        Me.Close()
    End Sub

End Class
