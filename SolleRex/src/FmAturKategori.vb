''' <summary>
''' Edits two category tables, TabelFlag and TabelTag, in two grids shown side by side on one
''' screen. Load lays out the controls, binds each grid to its table, and labels and sizes three
''' columns per grid. It then starts TimerNongol, which fades the form in. The add handlers check
''' three text boxes, append a row and rewrite the table's whole .dt file through T2F with tab
''' separators. The delete handlers remove the selected bound row and save the same way.
''' </summary>
Public Class FmAturKategori
    Private Sub FmAturKategori_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form starts fully transparent; TimerNongol raises the opacity once the layout below
        ' is done.
        Me.Opacity = 0
        ' Takes the same bounds as FmDatabase, so this screen covers it exactly.
        Me.Bounds = FmDatabase.Bounds

        BtnClose.Left = 5
        BtnClose.Top = 5
        DGVFlag.Left = 5
        LabelFlag.Left = 5
        LabelFlag.Top = BtnClose.Bottom + 15

        ' The panel sits 10 pixels above the bottom edge, and the grid fills the space between the
        ' label and the panel. For example, with a form height of 700 and a panel height of 100,
        ' the panel top is 590; a grid top of 60 then gives a grid height of 520.
        PanelFlags.Top = Me.Height - PanelFlags.Height - 10
        DGVFlag.Top = LabelFlag.Bottom + 5
        ' Each grid takes half the width that is left after 30 pixels of margins. A width of 1015
        ' gives 985 / 2 = 492.5, and the conversion to Integer rounds that to 492.
        DGVFlag.Width = (Me.Width - 30) / 2
        DGVFlag.Height = PanelFlags.Top - DGVFlag.Top - 10
        DGVFlag.DataSource = TabelFlag

        ' These indexes assume the bound table has at least three columns. Otherwise Columns(2) is
        ' out of range.
        DGVFlag.Columns(0).HeaderText = "VIEW"
        DGVFlag.Columns(1).HeaderText = "KODE"
        DGVFlag.Columns(2).HeaderText = "Referensi"

        DGVFlag.Columns(0).Width = 100
        DGVFlag.Columns(1).Width = 100
        ' The third column takes the rest of the width after the two 100-pixel columns and 20
        ' spare pixels.
        DGVFlag.Columns(2).Width = DGVFlag.Width - 220

        ' With sorting off, rows stay in the table's own order.
        For i = 0 To DGVFlag.Columns.Count - 1
            DGVFlag.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        PanelFlags.Left = DGVFlag.Left
        PanelFlags.Width = DGVFlag.Width
        TBTampilanFlag.Width = PanelFlags.Width - TBTampilanFlag.Left - 5
        TBReferensiFlag.Width = PanelFlags.Width - TBReferensiFlag.Left - 5
        BtnAddFlag.Top = BtnDeleteFlag.Top
        BtnAddFlag.Height = BtnDeleteFlag.Height
        BtnAddFlag.Left = PanelFlags.Width - BtnAddFlag.Width - 5

        LabelTags.Left = DGVFlag.Right + 10
        ' The tag grid copies the flag grid's size and sits 10 pixels to its right, so both halves
        ' match.
        DGVTags.Bounds = DGVFlag.Bounds
        DGVTags.Left = DGVFlag.Right + 10
        PanelTags.Bounds = PanelFlags.Bounds
        PanelTags.Left = DGVTags.Left
        TBTampilanTag.Width = PanelTags.Width - TBTampilanTag.Left - 5
        TBReferensiTag.Width = PanelTags.Width - TBReferensiTag.Left - 5
        BtnAddTag.Top = BtnDeleteTag.Top
        BtnAddTag.Height = BtnDeleteTag.Height
        BtnAddTag.Left = PanelTags.Width - BtnAddTag.Width - 5

        DGVTags.DataSource = TabelTag

        DGVTags.Columns(0).HeaderText = "VIEW"
        DGVTags.Columns(1).HeaderText = "KODE"
        DGVTags.Columns(2).HeaderText = "Referensi"

        DGVTags.Columns(0).Width = 100
        DGVTags.Columns(1).Width = 100
        DGVTags.Columns(2).Width = DGVTags.Width - 220

        For i = 0 To DGVTags.Columns.Count - 1
            DGVTags.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        TimerNongol.Start()

    End Sub

    Private Sub TimerNongol_Tick(sender As Object, e As EventArgs) Handles TimerNongol.Tick
        ' Each tick adds 0.2 until the opacity reaches 0.8. The Else branch then stops the timer
        ' and sets the opacity to exactly 1.
        If Me.Opacity < 0.8 Then
            Me.Opacity += 0.2
        Else
            TimerNongol.Stop()
            Me.Opacity = 1
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDeleteFlag.Click
        ' An index of -1 means no row is selected, and the handler then ends without changes.
        Dim idx As Integer = IndeksDGV(DGVFlag)
        If idx > -1 Then
            ' A delete needs more than one grid row, so that at least one flag category remains.
            If DGVFlag.Rows.Count > 1 Then
                ' The row leaves TabelFlag, which the grid shows, and the table is saved whole.
                TabelFlag.Rows.Remove(CType(DGVFlag.Rows(idx).DataBoundItem, DataRowView).Row)
                T2F(Application.StartupPath & "\JaldaLia\data\flag.dt", vbTab, TabelFlag)
            Else
                MsgBox("Harus tersisa paling tidak satu kategori flags")
                Exit Sub
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAddFlag.Click
        ' The boxes are checked in order: name, then display, then reference. The first empty box
        ' gets a message and the focus, and nothing is added or saved.
        If TBNamaFlag.TextLength <= 0 Then
            MsgBox("Isikan nama kategori flag!")
            TBNamaFlag.Focus()
            Exit Sub
        Else
            If TBTampilanFlag.TextLength <= 0 Then
                MsgBox("Isikan tampilan kategori flag!")
                TBTampilanFlag.Focus()
                Exit Sub
            Else
                If TBReferensiFlag.TextLength <= 0 Then
                    MsgBox("Isikan referensi filter kategori flag!")
                    TBReferensiFlag.Focus()
                    Exit Sub
                Else
                    ' The name goes to column 0, the display text to column 1 and the reference to
                    ' column 2. These are the same three columns the grid labels.
                    Dim barisBaru = TabelFlag.NewRow()
                    barisBaru(0) = TBNamaFlag.Text
                    barisBaru(1) = TBTampilanFlag.Text
                    barisBaru(2) = TBReferensiFlag.Text
                    TabelFlag.Rows.Add(barisBaru)
                    T2F(Application.StartupPath & "\JaldaLia\data\flag.dt", vbTab, TabelFlag)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like the flag delete, but on TabelTag and tag.dt.
    ''' </summary>
    Private Sub BtnDeleteTag_Click(sender As Object, e As EventArgs) Handles BtnDeleteTag.Click
        Dim idx As Integer = IndeksDGV(DGVTags)
        If idx > -1 Then
            If DGVTags.Rows.Count > 1 Then
                TabelTag.Rows.Remove(CType(DGVTags.Rows(idx).DataBoundItem, DataRowView).Row)
                T2F(Application.StartupPath & "\JaldaLia\data\tag.dt", vbTab, TabelTag)
            Else
                MsgBox("Harus tersisa paling tidak satu kategori tags")
                Exit Sub
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Works like the flag add, with the three tag boxes, TabelTag and tag.dt.
    ''' </summary>
    Private Sub BtnAddTag_Click(sender As Object, e As EventArgs) Handles BtnAddTag.Click
        If TBNamaTag.TextLength <= 0 Then
            MsgBox("Isikan nama kategori tag!")
            TBNamaTag.Focus()
            Exit Sub
        Else
            If TBTampilanTag.TextLength <= 0 Then
                MsgBox("Isikan tampilan kategori tag!")
                TBTampilanTag.Focus()
                Exit Sub
            Else
                If TBReferensiTag.TextLength <= 0 Then
                    MsgBox("Isikan referensi filter kategori tag!")
                    TBReferensiTag.Focus()
                    Exit Sub
                Else
                    Dim barisBaru = TabelTag.NewRow()
                    barisBaru(0) = TBNamaTag.Text
                    barisBaru(1) = TBTampilanTag.Text
                    barisBaru(2) = TBReferensiTag.Text
                    TabelTag.Rows.Add(barisBaru)
                    T2F(Application.StartupPath & "\JaldaLia\data\tag.dt", vbTab, TabelTag)
                End If
            End If
        End If
    End Sub
End Class
