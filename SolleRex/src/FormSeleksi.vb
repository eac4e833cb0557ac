' Applies one batch edit, chosen by NamaProses, to the rows selected in FmDatabase's grid: setting
' the title, artist, flag or tag, swapping two of those columns, or deleting the rows. Load copies
' the shared TabelJaldaLia and starts TimerPreProses, whose ticks gather the selected rows' path
' values into ListPath in slices while showing progress. When every path is gathered, the timer
' stops and BGWProses runs the edit off the UI thread. Fewer than 200 selected rows are edited in
' place in DtCopy by path lookup; 200 or more are rebuilt row by row into DtTemp.
' RunWorkerCompleted publishes the result to TabelJaldaLia and the grid unless DiSetop was set or
' the worker failed, and the form then closes.
Imports System.ComponentModel

Public Class FormSeleksi
    ''' <summary>
    ''' Picks the operation in DoWork and is shown in LabelProses, so the caller must set it and the
    ''' matching Value field before Load runs; a string matching none of the names compared in
    ''' DoWork leaves every row unchanged.
    ''' </summary>
    Friend NamaProses As String = ""
    Friend ValueTag As String = ""
    Friend ValueFlag As String = ""
    Friend ValueTitle As String = ""
    Friend ValueArtist As String = ""

    ''' <summary>
    ''' Path values of the selected grid rows, filled completely by the timer before the worker
    ''' starts; the worker only reads it.
    ''' </summary>
    Private ListPath As List(Of String)

    ''' <summary>
    ''' Index of the next selected row to read; it persists across ticks so each tick resumes where
    ''' the previous one stopped.
    ''' </summary>
    Private IndeksPreProses As Integer = 0
    ''' <summary>
    ''' Selected row count at load, used both as the progress maximum and as the threshold that
    ''' picks the edit strategy in DoWork.
    ''' </summary>
    Private JumlahTerpilih As Integer
    ''' <summary>
    ''' Cancellation flag set by ButtonCancel and polled by the timer and by every worker loop;
    ''' RunWorkerCompleted also checks it to discard the result.
    ''' </summary>
    Friend DiSetop As Boolean
    ''' <summary>
    ''' Same columns as DtCopy but no rows; in the bulk branches it receives the rebuilt table.
    ''' </summary>
    Private DtTemp As DataTable
    Private DtCopy As DataTable

    ''' <summary>
    ''' Set once a bulk branch runs, telling RunWorkerCompleted that DtTemp rather than DtCopy holds
    ''' the result.
    ''' </summary>
    Private BanyakBaris As Boolean
    ''' <summary>
    ''' Number of rows matched in a bulk branch, sent as the progress value.
    ''' </summary>
    Private JumlahDiproses As Integer

    ''' <summary>
    ''' Lays the panel out over a form sized like FmDatabase, e.g. an 800-wide form gets a 400-wide
    ''' panel at left 200; with no selected row the form closes without starting the timer or
    ''' worker.
    ''' </summary>
    Private Sub FormSeleksi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IndeksPreProses = 0
        JumlahTerpilih = 0

        Me.Bounds = FmDatabase.Bounds

        PanelProses.Width = Me.Width / 2
        PanelProses.Left = (Me.Width - PanelProses.Width) / 2
        PanelProses.Top = (Me.Height - PanelProses.Height) / 2

        LabelProses.Left = (PanelProses.Width - LabelProses.Width) / 2
        LabelReport.Left = (PanelProses.Width - LabelReport.Width) / 2

        ProgressBarProses.Left = 10
        ProgressBarProses.Width = PanelProses.Width - 20

        LabelProses.Text = NamaProses
        LabelScanning.Left = ProgressBarProses.Left

        ButtonCancel.Top = 5
        ButtonCancel.Left = PanelProses.Width - ButtonCancel.Width - 5

        ListPath = New List(Of String)
        ListPath.Clear()

        ' Work is prepared only when the grid has a selection, because ListPath is built from
        ' SelectedRows.
        If FmDatabase.DGVData.SelectedRows.Count > 0 Then
            DiSetop = False
            BanyakBaris = False
            JumlahDiproses = 0
            ' All edits happen on this copy, and TabelJaldaLia is replaced only in
            ' RunWorkerCompleted.
            DtCopy = TabelJaldaLia.Copy
            DtTemp = DtCopy.Clone
            DtTemp.Rows.Clear()

            JumlahTerpilih = FmDatabase.DGVData.SelectedRows.Count

            LabelProses.Text = NamaProses
            ' The same maximum serves the gathering phase and the worker phase.
            ProgressBarProses.Maximum = JumlahTerpilih
            ProgressBarProses.Value = 0
            LabelReport.Text = "0/" & JumlahTerpilih.ToString

            LabelScanning.Text = "indexing..."

            ' Gathering runs in timer ticks on the UI thread, so the form repaints and
            ' ButtonCancel can be clicked between slices.
            TimerPreProses.Start()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub TimerPreProses_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPreProses.Tick
        ' A cancel during gathering closes the form before the worker ever runs, so TabelJaldaLia
        ' is untouched.
        If DiSetop = True Then
            TimerPreProses.Stop()
            Me.Close()

            Exit Sub
        End If

        ' Each tick reads up to 801 rows (0 to 800 inclusive); e.g. 2000 selected rows take three
        ' ticks of 801, 801 and 398 rows, and the third tick then reaches the Else branch.
        For i = 0 To 800
            If IndeksPreProses < JumlahTerpilih Then

                ' Cell 4 of each selected grid row supplies the path later matched against the
                ' table.
                ListPath.Add(FmDatabase.DGVData.SelectedRows(IndeksPreProses).Cells(4).Value.ToString)

                IndeksPreProses += 1

                LabelReport.Text = IndeksPreProses.ToString & "/" & JumlahTerpilih.ToString

                ' Value is kept strictly below Maximum while gathering, since a Value above
                ' Maximum makes the ProgressBar throw; the bar is reset to 0 when gathering ends.
                If IndeksPreProses < ProgressBarProses.Maximum Then
                    ProgressBarProses.Value = IndeksPreProses
                End If

                ' Cycles the dots once per row: "indexing" to "indexing." to "indexing.." to
                ' "indexing..." and back; any other text restarts the cycle at "indexing".
                If LabelScanning.Text = "indexing" Then
                    LabelScanning.Text = "indexing."
                ElseIf LabelScanning.Text = "indexing." Then
                    LabelScanning.Text = "indexing.."
                ElseIf LabelScanning.Text = "indexing.." Then
                    LabelScanning.Text = "indexing..."
                Else
                    LabelScanning.Text = "indexing"
                End If

            Else
                ' Stopping the timer prevents further ticks, but the remaining iterations of this
                ' For loop still run and land in this Else branch again.
                TimerPreProses.Stop()

                LabelScanning.Text = "processing..."
                ProgressBarProses.Value = 0
                LabelReport.Text = "0/" & JumlahTerpilih.ToString

                ' RunWorkerAsync throws if the worker is already busy; the later iterations of the
                ' same loop reach this line after it has started, and this check keeps them from
                ' starting it twice.
                If Not BGWProses.IsBusy Then
                    BGWProses.RunWorkerAsync()
                End If

            End If

            If DiSetop = True Then
                Exit For
            End If

        Next

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and reads only ListPath, DtCopy, DtTemp and the Value fields; it
    ''' touches no control, and progress goes to the UI through ReportProgress.
    ''' </summary>
    Private Sub BGWProses_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWProses.DoWork
        ' DtTemp must start empty because the bulk branches append the whole table to it.
        DtTemp.Rows.Clear()

        If NamaProses = "SET TAG" Then
            ' Below 200 selected rows, one Select per path edits only the first matching row in
            ' DtCopy; from 200 up, a single pass over every DtCopy row copies it into DtTemp and
            ' edits every row whose column 4 equals a listed path.
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    ' The path, passed through SafeFilter, is quoted into a LIKE expression on the
                    ' Path column.
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        ' Columns are fixed by position throughout: 0 title, 1 artist, 2 flag, 3
                        ' tag, 4 path.
                        DtSelected(0)(3) = ValueTag
                    End If

                    ' Reports the zero-based index of the path just handled, so five paths report
                    ' 0 through 4.
                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                ' Set before the loop so RunWorkerCompleted takes DtTemp even when no row matches.
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    ' Every row is copied, matched or not, so DtTemp ends as the full table;
                    ' ItemArray puts the values into a new row, and the edit then goes to that
                    ' newly added last row.
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    ' List.Contains compares strings exactly and case-sensitively, and scans
                    ' ListPath once per table row.
                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        DtTemp(DtTemp.Rows.Count - 1)(3) = ValueTag

                        JumlahDiproses += 1
                    End If

                    ' Reports the number of matches so far, not the row index, so the bar moves
                    ' only when a row matches.
                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "SET TITLE" Then
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        DtSelected(0)(0) = ValueTitle
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        DtTemp(DtTemp.Rows.Count - 1)(0) = ValueTitle

                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "SET ARTIST" Then
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        DtSelected(0)(1) = ValueArtist
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        DtTemp(DtTemp.Rows.Count - 1)(1) = ValueArtist

                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "SET FLAG" Then
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        DtSelected(0)(2) = ValueFlag
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        DtTemp(DtTemp.Rows.Count - 1)(2) = ValueFlag

                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "SWITCH TITLE ARTIST" Then
            ' The first value is saved as a string before being overwritten; e.g. title "A" and
            ' artist "B" become title "B" and artist "A", and a DBNull artist becomes an empty
            ' title because DBNull.ToString returns an empty string.
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        Dim BufferTag As String = DtSelected(0)(1).ToString

                        DtSelected(0)(1) = DtSelected(0)(0)
                        DtSelected(0)(0) = BufferTag
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                ' The bulk swap edits the copied row in DtTemp, so DtCopy keeps its original
                ' values.
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        Dim BufferTag As String = DtTemp(DtTemp.Rows.Count - 1)(1)
                        DtTemp(DtTemp.Rows.Count - 1)(1) = DtTemp(DtTemp.Rows.Count - 1)(0)
                        DtTemp(DtTemp.Rows.Count - 1)(0) = BufferTag

                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "SWITCH TITLE FLAG" Then
            ' Same swap pattern, between flag (column 2) and title (column 0).
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        Dim BufferTag As String = DtSelected(0)(2).ToString

                        DtSelected(0)(2) = DtSelected(0)(0)
                        DtSelected(0)(0) = BufferTag
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        Dim BufferTag As String = DtTemp(DtTemp.Rows.Count - 1)(2).ToString
                        DtTemp(DtTemp.Rows.Count - 1)(2) = DtTemp(DtTemp.Rows.Count - 1)(0)
                        DtTemp(DtTemp.Rows.Count - 1)(0) = BufferTag

                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "SWITCH TITLE TAG" Then
            ' Same swap pattern, between tag (column 3) and title (column 0).
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        Dim BufferTag As String = DtSelected(0)(3).ToString

                        DtSelected(0)(3) = DtSelected(0)(0)
                        DtSelected(0)(0) = BufferTag
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        Dim BufferTag As String = DtTemp(DtTemp.Rows.Count - 1)(3)
                        DtTemp(DtTemp.Rows.Count - 1)(3) = DtTemp(DtTemp.Rows.Count - 1)(0)
                        DtTemp(DtTemp.Rows.Count - 1)(0) = BufferTag

                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "SWITCH ARTIST FLAG" Then
            ' Same swap pattern, between flag (column 2) and artist (column 1).
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        Dim BufferTag As String = DtSelected(0)(2).ToString

                        DtSelected(0)(2) = DtSelected(0)(1)
                        DtSelected(0)(1) = BufferTag
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        Dim BufferTag As String = DtTemp(DtTemp.Rows.Count - 1)(2)
                        DtTemp(DtTemp.Rows.Count - 1)(2) = DtTemp(DtTemp.Rows.Count - 1)(1)
                        DtTemp(DtTemp.Rows.Count - 1)(1) = BufferTag

                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "SWITCH ARTIST TAG" Then
            ' Same swap pattern, between tag (column 3) and artist (column 1).
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        Dim BufferTag As String = DtSelected(0)(3)

                        DtSelected(0)(3) = DtSelected(0)(1)
                        DtSelected(0)(1) = BufferTag
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        Dim BufferTag As String = DtTemp(DtTemp.Rows.Count - 1)(3)
                        DtTemp(DtTemp.Rows.Count - 1)(3) = DtTemp(DtTemp.Rows.Count - 1)(1)
                        DtTemp(DtTemp.Rows.Count - 1)(1) = BufferTag

                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "SWITCH FLAG TAG" Then
            ' Same swap pattern, between tag (column 3) and flag (column 2).
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        Dim BufferTag As String = DtSelected(0)(3)

                        DtSelected(0)(3) = DtSelected(0)(2)
                        DtSelected(0)(2) = BufferTag
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    If ListPath.Contains(DtCopy(i)(4).ToString) Then
                        Dim BufferTag As String = DtTemp(DtTemp.Rows.Count - 1)(3).ToString
                        DtTemp(DtTemp.Rows.Count - 1)(3) = DtTemp(DtTemp.Rows.Count - 1)(2)
                        DtTemp(DtTemp.Rows.Count - 1)(2) = BufferTag

                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        ElseIf NamaProses = "DELETE" Then
            If JumlahTerpilih < 200 Then
                For i = 0 To ListPath.Count - 1
                    Dim DtSelected = DtCopy.Select("Path LIKE '" & SafeFilter(ListPath(i)) & "'")
                    If DtSelected.Length > 0 Then
                        ' Removing rows does not disturb the loop, because it walks ListPath by
                        ' index, and Select already returned a separate array of rows.
                        DtCopy.Rows.Remove(DtSelected(0))
                    End If

                    BGWProses.ReportProgress(i)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            Else
                BanyakBaris = True
                JumlahDiproses = 0

                For i = 0 To (DtCopy.Rows.Count - 1)
                    ' Only unlisted rows are copied, so DtTemp ends as the table minus every row
                    ' whose path was selected; skipped rows are counted as processed.
                    If Not ListPath.Contains(DtCopy(i)(4).ToString) Then
                        DtTemp.Rows.Add(DtCopy.Rows(i).ItemArray)

                    Else
                        JumlahDiproses += 1
                    End If

                    BGWProses.ReportProgress(JumlahDiproses)
                    If DiSetop Then
                        Exit For
                    End If

                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread; ProgressPercentage carries a raw index or count, not a percentage.
    ''' </summary>
    Private Sub BGWProses_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWProses.ProgressChanged
        ' A bulk count can exceed the maximum when several table rows share a selected path, e.g.
        ' 200 selected paths matching 210 rows; the bar then stays where it is instead of
        ' throwing.
        If e.ProgressPercentage <= ProgressBarProses.Maximum Then
            ProgressBarProses.Value = e.ProgressPercentage
        End If

        If LabelScanning.Text = "processing" Then
            LabelScanning.Text = "processing."
        ElseIf LabelScanning.Text = "processing." Then
            LabelScanning.Text = "processing.."
        ElseIf LabelScanning.Text = "processing.." Then
            LabelScanning.Text = "processing..."
        Else
            LabelScanning.Text = "processing"
        End If

        ' The label uses the reported value even when the bar was not moved, so it can read e.g.
        ' 210/200.
        LabelReport.Text = e.ProgressPercentage.ToString & "/" & ProgressBarProses.Maximum.ToString
    End Sub

    ''' <summary>
    ''' Changes are committed only when the user has not cancelled. DtCopy is a copy of
    ''' TabelJaldaLia, so on cancel any rows already edited are dropped and the shared table stays
    ''' as it was.
    ''' </summary>
    Private Sub BGWProses_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWProses.RunWorkerCompleted
        ' A cancel or an exception in DoWork leaves TabelJaldaLia and the grid as they were.
        If Not DiSetop AndAlso e.Error Is Nothing Then
            ' In the bulk branches the finished table is in DtTemp; in the per-path branches
            ' DtCopy was edited directly.
            If BanyakBaris Then
                DtCopy = DtTemp.Copy
            End If

            ' The table is copied again so TabelJaldaLia does not share rows with this form's
            ' working table.
            TabelJaldaLia = DtCopy.Copy

            ' The grid is rebound to a new DataView over the replaced table, sorted newest
            ' TglUpdate first, and FmDatabase's FilterData runs afterward.
            FmDatabase.DVView = New DataView(TabelJaldaLia) With {.Sort = "TglUpdate Desc"}
            FmDatabase.DGVData.DataSource = FmDatabase.DVView
            FmDatabase.FilterData()

        End If

        ' The form closes after every outcome: commit, cancel or error.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only raises the flag; work stops when the timer tick or the worker loop next checks it, and
    ''' the worker then completes normally so RunWorkerCompleted can discard the result.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        DiSetop = True
    End Sub

End Class
