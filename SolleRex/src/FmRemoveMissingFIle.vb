''' <summary>
''' Removes every row of the shared TabelJaldaLia table whose column 4 file path no longer exists,
''' while showing a progress overlay on top of FmDatabase. On load the form lays out its controls
''' and fades in on TimerNongol, and only once fully shown does it start the scan. Tables under
''' 10000 rows are scanned by one BackgroundWorker that builds a filtered copy and swaps it in.
''' Larger tables are split into ten index blocks scanned by ten workers into their own tables, and
''' TimerCekMulti polls their completion flags before merging the results back. Both paths refresh
''' FmDatabase's grid, save the table through T2F and close the form, and the shared dicancel flag
''' lets Cancel stop every loop.
''' </summary>
Public Class FmRemoveMissingFIle


    Dim DtTemp As DataTable
    ''' <summary>
    ''' Read by every scanning loop after each row; once True, the loops stop and the table is left
    ''' as it was.
    ''' </summary>
    Dim dicancel As Boolean = False


    Private Sub FmRemoveMissingFIle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form starts invisible so that TimerNongol can fade it in before any scanning begins.
        Me.Opacity = 0
        Me.Bounds = FmDatabase.Bounds
        PanelBG.Width = Me.Width
        PanelBG.Left = 0
        ' The panel is half the form's height and centred vertically; the Double results are
        ' rounded when assigned to the Integer properties.
        PanelBG.Height = Me.Height / 2
        PanelBG.Top = (Me.Height - PanelBG.Height) / 2

        LblProgres.Width = PanelBG.Width
        LblProgres.Left = 0

        BtnCancel.Left = 2
        BtnCancel.Top = 2

        LblPersen.Top = 2
        LblPersen.Left = PanelBG.Width - LblPersen.Width - 2
        LblPersen.Height = BtnCancel.Height


        LabelJudul.Top = BtnCancel.Top
        LabelJudul.Left = BtnCancel.Right + 5
        LabelJudul.Height = BtnCancel.Height
        ' The title fills the gap between the Cancel button and the counter label, leaving 5
        ' pixels on each side.
        LabelJudul.Width = LblPersen.Left - LabelJudul.Left - 5
        LabelJudul.Text = "Remove mising file"

        LblProgres.Top = LabelJudul.Bottom
        ' The progress label takes the rest of the panel below the title row.
        LblProgres.Height = PanelBG.Height - LblProgres.Top

        ' Clears any cancel left from an earlier run of this instance; otherwise the loops would
        ' exit on their first row.
        dicancel = False
        TimerNongol.Start()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        ' Only raises the flag; a running worker stops at its next check after finishing the
        ' current row.
        dicancel = True
        Me.Close()

    End Sub

    Private Sub BGWScanning_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWScanning.DoWork

        ' Clone copies only the schema, so the table starts empty and collects only rows whose
        ' file is found.
        Dim DtTempT As DataTable = TabelJaldaLia.Clone
        For i As Integer = 0 To TabelJaldaLia.Rows.Count - 1

            If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                ' Adds an empty row and then fills it with the source row's values, so the row can
                ' belong to the new table.
                DtTempT.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray

            End If

            ' The row index is passed as the progress value, and ProgressChanged adds 1 to turn it
            ' into a count.
            BGWScanning.ReportProgress(i)

            If dicancel Then Exit For
        Next

        ' On cancel the filtered copy is thrown away, so a partial scan never replaces the table.
        If dicancel = False Then TabelJaldaLia = DtTempT.Copy

    End Sub

    Private Sub BGWScanning_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BGWScanning.ProgressChanged
        ' For row index 0 of 500 the label reads "1/500".
        LblPersen.Text = (e.ProgressPercentage + 1).ToString & "/" & TabelJaldaLia.Rows.Count
    End Sub

    Private Sub BGWScanning_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWScanning.RunWorkerCompleted
        ' TabelJaldaLia now refers to a new table, so the view and the grid binding are rebuilt
        ' on it. The old view would still show the old rows.
        FmDatabase.DVView = New DataView(TabelJaldaLia)
        ' Sorts descending on the TglUpdate column before the grid is rebound to the new view.
        FmDatabase.DVView.Sort = "TglUpdate Desc"
        FmDatabase.DGVData.DataSource = FmDatabase.DVView
        FmDatabase.FilterData()
        ' The table is written back, as the multi-worker path does.
        Call T2F(PathTabelJaldaLia, vbTab, TabelJaldaLia)
        Me.Close()
    End Sub


    ''' <summary>
    ''' Raises opacity in 0.2 steps on each tick until it reaches 0.8, then sets it to fully opaque
    ''' and starts the scan, so scanning never begins while the form is still fading in.
    ''' </summary>
    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick

        If Me.Opacity < 0.8 Then
            Me.Opacity = Me.Opacity + 0.2
        Else

            TimerNongol.Stop()
            Me.Opacity = 1

            ' 10000 rows is the point where the table is split across ten workers instead of one.
            If TabelJaldaLia.Rows.Count < 10000 Then

                ' The IsBusy check stops a second RunWorkerAsync call, which would throw while the
                ' worker is still running.
                If Not BGWScanning.IsBusy Then BGWScanning.RunWorkerAsync()
            Else

                MultiScan()

            End If

        End If

    End Sub

    '*****yang bawah untuk multi scan


    Private Sub MultiScan()

        ' All ten flags must start False, because TimerCekMulti treats the scan as finished only
        ' when every one is True.
        BGW1F = False
        BGW2F = False
        BGW3F = False
        BGW4F = False
        BGW5F = False
        BGW6F = False
        BGW7F = False
        BGW8F = False
        BGW9F = False
        BGW10F = False

        ' Each worker fills its own empty schema copy, so no two workers add rows to the same
        ' table.
        DT1 = TabelJaldaLia.Clone
        DT2 = TabelJaldaLia.Clone
        DT3 = TabelJaldaLia.Clone
        DT4 = TabelJaldaLia.Clone
        DT5 = TabelJaldaLia.Clone
        DT6 = TabelJaldaLia.Clone

        Dt7 = TabelJaldaLia.Clone
        Dt8 = TabelJaldaLia.Clone
        dt9 = TabelJaldaLia.Clone
        dt10 = TabelJaldaLia.Clone


        ' Block size; the Double quotient is rounded when stored. For 10005 rows, 1000.5 becomes
        ' 1000, so workers 1 to 9 take rows 0 to 8999 and worker 10 takes 9000 to 10004. For 10016
        ' rows, 1001.6 becomes 1002, worker 10's range runs to 10019, and the row-count check
        ' skips 10016 to 10019.
        bagi10 = TabelJaldaLia.Rows.Count / 10


        ' Per-worker counts of indices visited, summed by TimerCekMulti for the on-screen count.
        p1 = 0
        p2 = 0
        p3 = 0
        p4 = 0
        p5 = 0
        p6 = 0
        p7 = 0
        p8 = 0
        p9 = 0
        p10 = 0


        ' Timer ticks run on the UI thread, so polling cannot begin until every worker below has
        ' been started.
        TimerCekMulti.Start()

        If Not BGW1.IsBusy Then BGW1.RunWorkerAsync()
        If Not BGW2.IsBusy Then BGW2.RunWorkerAsync()
        If Not BGW3.IsBusy Then BGW3.RunWorkerAsync()
        If Not BGW4.IsBusy Then BGW4.RunWorkerAsync()
        If Not BGW5.IsBusy Then BGW5.RunWorkerAsync()
        If Not BGW6.IsBusy Then BGW6.RunWorkerAsync()
        If Not BGW7.IsBusy Then BGW7.RunWorkerAsync()
        If Not BGW8.IsBusy Then BGW8.RunWorkerAsync()
        If Not BGW9.IsBusy Then BGW9.RunWorkerAsync()
        If Not BGW10.IsBusy Then BGW10.RunWorkerAsync()


    End Sub


    ''' <summary>
    ''' Set only in each worker's RunWorkerCompleted handler, which raises them after that worker's
    ''' loop has ended.
    ''' </summary>
    Dim BGW1F As Boolean
    Dim BGW2F As Boolean
    Dim BGW3F As Boolean
    Dim BGW4F As Boolean
    Dim BGW5F As Boolean
    Dim BGW6F As Boolean
    Dim BGW7F As Boolean
    Dim BGW8F As Boolean
    Dim BGW9F As Boolean
    Dim BGW10F As Boolean


    Private Sub BGW1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW1.DoWork

        ' Worker 1 covers indices 0 to bagi10 - 1; each following worker covers the next block of
        ' the same size.
        For i As Integer = 0 To bagi10 - 1

            ' Rounding bagi10 up can push a block's end past the last row; this check skips those
            ' indices.
            If i < TabelJaldaLia.Rows.Count Then

                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    DT1.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If

            End If
            If dicancel Then Exit For
            ' Counts the index even when it was skipped, so the total tracks indices visited
            ' rather than rows kept.
            p1 += 1
        Next

    End Sub

    ''' <summary>
    ''' DT1 to DT6 hold the surviving rows of blocks 1 to 6, and Dt7 to dt10 those of blocks 7 to
    ''' 10.
    ''' </summary>
    Dim DT1 As DataTable



    Dim DT2 As DataTable
    Dim DT3 As DataTable
    Dim DT4 As DataTable
    Dim DT5 As DataTable
    Dim DT6 As DataTable


    Private Sub BGW1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW1.RunWorkerCompleted
        BGW1F = True
    End Sub



    Private Sub BGW2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW2.DoWork


        For i As Integer = bagi10 To bagi10 * 2 - 1

            If i < TabelJaldaLia.Rows.Count Then
                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    DT2.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If
            End If
            If dicancel Then Exit For
            p2 += 1
        Next

    End Sub

    Private Sub BGW2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW2.RunWorkerCompleted
        BGW2F = True
    End Sub



    Private Sub BGW3_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW3.DoWork


        For i As Integer = bagi10 * 2 To bagi10 * 3 - 1

            If i < TabelJaldaLia.Rows.Count Then

                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    DT3.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If

            End If
            If dicancel Then Exit For
            p3 += 1
        Next

    End Sub
    Private Sub BGW3_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW3.RunWorkerCompleted
        BGW3F = True
    End Sub

    Private Sub BGW4_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW4.DoWork


        For i As Integer = bagi10 * 3 To bagi10 * 4 - 1
            If i < TabelJaldaLia.Rows.Count Then
                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    DT4.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If
            End If
            If dicancel Then Exit For
            p4 += 1
        Next
    End Sub

    Private Sub BGW4_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW4.RunWorkerCompleted
        BGW4F = True
    End Sub


    Private Sub BGW5_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW5.DoWork


        For i As Integer = bagi10 * 4 To bagi10 * 5 - 1
            If i < TabelJaldaLia.Rows.Count Then

                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    DT5.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If

            End If
            If dicancel Then Exit For
            p5 += 1
        Next
    End Sub

    Private Sub BGW5_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW5.RunWorkerCompleted
        BGW5F = True
    End Sub

    Private Sub BGW6_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW6.DoWork


        For i As Integer = bagi10 * 5 To bagi10 * 6 - 1
            If i < TabelJaldaLia.Rows.Count Then
                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    DT6.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If

            End If
            If dicancel Then Exit For
            p6 += 1
        Next
    End Sub

    Private Sub BGW6_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW6.RunWorkerCompleted
        BGW6F = True
    End Sub

    Dim Dt7 As DataTable
    Dim Dt8 As DataTable
    Dim dt9 As DataTable
    Dim dt10 As DataTable

    Dim p1 As Integer
    Dim p2 As Integer
    Dim p3 As Integer
    Dim p4 As Integer
    Dim p5 As Integer
    Dim p6 As Integer
    Dim p7 As Integer
    Dim p8 As Integer
    Dim p9 As Integer
    Dim p10 As Integer

    ''' <summary>
    ''' Rows per block for the ten-worker scan, set once in MultiScan before any worker starts.
    ''' </summary>
    Dim bagi10 As Integer

    Private Sub BGW7_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW7.DoWork

        For i As Integer = bagi10 * 6 To bagi10 * 7 - 1
            If i < TabelJaldaLia.Rows.Count Then
                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    Dt7.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If

            End If
            If dicancel Then Exit For
            p7 += 1
        Next
    End Sub

    Private Sub BGW7_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW7.RunWorkerCompleted
        BGW7F = True
    End Sub

    Private Sub BGW8_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW8.DoWork

        For i As Integer = bagi10 * 7 To bagi10 * 8 - 1
            If i < TabelJaldaLia.Rows.Count Then
                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    Dt8.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If

            End If
            If dicancel Then Exit For
            p8 += 1
        Next
    End Sub

    Private Sub BGW8_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW8.RunWorkerCompleted
        BGW8F = True
    End Sub


    Private Sub BGW9_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW9.DoWork

        For i As Integer = bagi10 * 8 To bagi10 * 9 - 1
            If i < TabelJaldaLia.Rows.Count Then

                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    dt9.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If

            End If
            If dicancel Then Exit For
            p9 += 1
        Next
    End Sub

    Private Sub BGW9_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW9.RunWorkerCompleted
        BGW9F = True
    End Sub

    Private Sub BGW10_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW10.DoWork

        ' The last block runs to the larger of ten full blocks and the row count, so rows left
        ' over when bagi10 was rounded down are still scanned.
        For i As Integer = bagi10 * 9 To Math.Max(bagi10 * 10, TabelJaldaLia.Rows.Count) - 1
            If i < TabelJaldaLia.Rows.Count Then
                If IO.File.Exists(TabelJaldaLia(i).Item(4).ToString) Then

                    dt10.Rows.Add().ItemArray = TabelJaldaLia(i).ItemArray


                End If

            End If
            If dicancel Then Exit For
            p10 += 1
        Next
    End Sub

    Private Sub BGW10_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW10.RunWorkerCompleted
        BGW10F = True
    End Sub

    Private Sub TimerCekMulti_Tick(sender As Object, e As EventArgs) Handles TimerCekMulti.Tick

        ' Every tick checks all ten flags; until they are all set, the Else branch only updates
        ' the progress display.
        If BGW1F And BGW2F And BGW3F And BGW4F And BGW5F And BGW6F And BGW7F And BGW8F And BGW9F And BGW10F Then
            TimerCekMulti.Stop()

            If dicancel = False Then
                ' Unlike the single-worker path, the rows are cleared and refilled in the same
                ' table object rather than replaced with a new one.
                TabelJaldaLia.Rows.Clear()
                ' Blocks are merged in index order, from DT1 to dt10.
                TabelJaldaLia.Merge(DT1)

                TabelJaldaLia.Merge(DT2)

                TabelJaldaLia.Merge(DT3)

                TabelJaldaLia.Merge(DT4)

                TabelJaldaLia.Merge(DT5)

                TabelJaldaLia.Merge(DT6)

                TabelJaldaLia.Merge(Dt7)

                TabelJaldaLia.Merge(Dt8)

                TabelJaldaLia.Merge(dt9)

                TabelJaldaLia.Merge(dt10)
                ' The grid is refreshed through FmDatabase only when the table was actually
                ' rebuilt.
                FmDatabase.RefreshTabel()

            End If

            ' Runs on both outcomes; after a cancel the table still holds its original rows.
            Call T2F(PathTabelJaldaLia, vbTab, TabelJaldaLia)
            Me.Close()
        Else

            Dim tot As Integer = p1 + p2 + p3 + p4 + p5 + p6 + p7 + p8 + p9 + p10
            ' Each tick moves the label one step through a four-state dot animation, and any other
            ' text restarts it at "scanning".
            If LblProgres.Text = "scanning" Then
                LblProgres.Text = ".scanning."
            ElseIf LblProgres.Text = ".scanning." Then
                LblProgres.Text = "..scanning.."
            ElseIf LblProgres.Text = "..scanning.." Then
                LblProgres.Text = "...scanning..."
            Else
                LblProgres.Text = "scanning"
            End If

            ' Shows the summed visited indices against the table's current row count.
            LblPersen.Text = tot.ToString & "/" & TabelJaldaLia.Rows.Count.ToString
        End If

    End Sub
End Class
