' Lets an operator add, edit and delete kiosk time packages, each a name, a duration and a price,
' stored as rows of the shared table DtWaktuKiosk. The grid is bound to that table, and selecting
' a row loads its values into the input controls. Each change rewrites the whole table to
' PathDtWaktuKiosk through T2F, tab-separated.
Imports SolleRex.Modul
Public Class FmSetupWaktuKiosk

    Private Sub FmSetupWaktuKiosk_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form takes the setup form's bounds and then centres its panel inside that area.
        Me.Bounds = FmKioskSetup.Bounds

        PanelUtama.Left = (Me.Width - PanelUtama.Width) / 2
        PanelUtama.Top = (Me.Height - PanelUtama.Height) / 2

        lblKoma1.Text = tandaKoma

        dgvTimeTable.DataSource = DtWaktuKiosk
        dgvTimeTable.Columns(1).Width = 150
        dgvTimeTable.Columns(2).Width = 200
        ' Column 0 gets what is left after the 150 and 200 pixel columns, less 20 more pixels.
        dgvTimeTable.Columns(0).Width = dgvTimeTable.Width - 370

    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If tbNamaPaket.Text.Length <= 0 Then
            MsgBox("Isikan nama paket")
            tbNamaPaket.Select()
            Exit Sub
        End If

        ' The price is text built from the whole part, the decimal sign and two fraction digits,
        ' so 5000 and 5 with a comma sign give "5000,05".
        DtWaktuKiosk.Rows.Add(tbNamaPaket.Text,
                        nupWaktu.Value.ToString,
                        nupHarga.Value.ToString & lblKoma1.Text & nupBelakangKomaPaket.Value.ToString("00"))

        T2F(PathDtWaktuKiosk, vbTab, DtWaktuKiosk)
    End Sub

    Private Sub DgvTimeTable_SelectionChanged(sender As Object, e As EventArgs) Handles dgvTimeTable.SelectionChanged
        Dim n = IndeksDGV(dgvTimeTable)
        If n > -1 Then
            tbNamaPaket.Text = dgvTimeTable.Item(0, n).Value.ToString

            ' A value that fails to convert is ignored, and the control keeps its previous value.
            Try
                nupWaktu.Value = CInt(dgvTimeTable.Item(1, n).Value.ToString)
            Catch
            End Try

            ' Splitting on both "." and the current decimal sign parses prices saved with either
            ' sign. When there is no fraction part, sSplit(1) throws and that failure is
            ' swallowed.
            Dim sSplit = dgvTimeTable.Item(2, n).Value.ToString.Split(("." & tandaKoma).ToCharArray())

            Try
                nupHarga.Value = CInt(sSplit(0))
            Catch
            End Try
            Try
                nupBelakangKomaPaket.Value = CInt(sSplit(1))
            Catch
            End Try
        End If

    End Sub

    Private Sub BtnHapus_Click(sender As Object, e As EventArgs) Handles btnHapus.Click
        Dim n = IndeksDGV(dgvTimeTable)
        If n > -1 Then
            ' The table can never be emptied from here, because at least one package must remain.
            If DtWaktuKiosk.Rows.Count <= 1 Then
                MsgBox("Minimum satu paket waktu tersisa")
                Exit Sub
            End If

            ' The row leaves the table the grid shows, which T2F then writes to the file.
            DtWaktuKiosk.Rows.Remove(CType(dgvTimeTable.Rows(n).DataBoundItem, DataRowView).Row)
            T2F(PathDtWaktuKiosk, vbTab, DtWaktuKiosk)
        End If
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If tbNamaPaket.Text.Length <= 0 Then
            MsgBox("Isikan nama paket")
            tbNamaPaket.Select()
            Exit Sub
        End If

        Dim n = IndeksDGV(dgvTimeTable)
        If n > -1 Then
            ' These cells are bound to DtWaktuKiosk, and T2F saves that table rather than the
            ' grid.
            dgvTimeTable.Item(0, n).Value = tbNamaPaket.Text
            dgvTimeTable.Item(1, n).Value = nupWaktu.Value.ToString
            dgvTimeTable.Item(2, n).Value = nupHarga.Value.ToString & lblKoma1.Text & nupBelakangKomaPaket.Value.ToString("00")

            T2F(PathDtWaktuKiosk, vbTab, DtWaktuKiosk)
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
