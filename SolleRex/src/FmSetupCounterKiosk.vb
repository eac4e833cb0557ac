''' <summary>
''' Edits the counter packages held in DtCounterKiosk, whose rows each hold a name, a time value and
''' a price string. The grid is bound to that table, so selecting a row copies its values into the
''' input controls. Add, update and delete change the table and then write it to PathDtCounterKiosk
''' through T2F with tab separators.
''' </summary>
Public Class FmSetupCounterKiosk

    Private Sub FmSetupCounterKiosk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Bounds = FmKioskSetup.Bounds
        PanelUtama.Left = (Me.Width - PanelUtama.Width) / 2
        PanelUtama.Top = (Me.Height - PanelUtama.Height) / 2
        lblKoma1.Text = tandaKoma
        dgvTimeTable.DataSource = DtCounterKiosk

        dgvTimeTable.Columns(1).Width = 150
        dgvTimeTable.Columns(2).Width = 200
        ' Column 0 takes whatever width is left after the fixed 150 and 200 of the other two
        ' columns.
        dgvTimeTable.Columns(0).Width = dgvTimeTable.Width - 370

    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If tbNamaPaket.Text.Length <= 0 Then
            MsgBox("Isikan nama paket")
            tbNamaPaket.Select()
            Exit Sub
        End If
        ' Price is the whole part, the tandaKoma separator and a two-digit fraction, so 25000 with
        ' fraction 5 is stored as 25000, separator, 05.
        DtCounterKiosk.Rows.Add(tbNamaPaket.Text, nupWaktu.Value.ToString, nupHarga.Value.ToString + lblKoma1.Text + nupBelakangKomaPaket.Value.ToString("00"))
        T2F(PathDtCounterKiosk, vbTab, DtCounterKiosk)
    End Sub

    Private Sub DgvTimeTable_SelectionChanged(sender As Object, e As EventArgs) Handles dgvTimeTable.SelectionChanged
        Dim i = IndeksDGV(dgvTimeTable)
        If i > -1 Then
            tbNamaPaket.Text = dgvTimeTable(0, i).Value.ToString()
            Try
                nupWaktu.Value = CInt(dgvTimeTable(1, i).Value.ToString())
            Catch
            End Try
            ' Splits on the same separator that built the price; a price without it leaves one
            ' element, so aa(1) throws and the empty Catch leaves the fraction control unchanged.
            Dim aa() As String = dgvTimeTable(2, i).Value.ToString().Split(New String() {lblKoma1.Text}, StringSplitOptions.None)
            Try
                nupHarga.Value = CInt(aa(0))
            Catch
            End Try
            Try
                nupBelakangKomaPaket.Value = CInt(aa(1))
            Catch
            End Try
        End If
    End Sub

    Private Sub BtnHapus_Click(sender As Object, e As EventArgs) Handles btnHapus.Click
        Dim i = IndeksDGV(dgvTimeTable)
        If i > -1 Then
            ' Deleting is refused at one row or fewer, so the table always keeps at least one
            ' package.
            If DtCounterKiosk.Rows.Count <= 1 Then
                MsgBox("Minimum satu paket counter song tersisa")
                Exit Sub
            End If
            ' Removes the DataRow behind the selected grid row, so the table itself shrinks before
            ' it is saved.
            DtCounterKiosk.Rows.Remove(CType(dgvTimeTable.Rows(i).DataBoundItem, DataRowView).Row)
            T2F(PathDtCounterKiosk, vbTab, DtCounterKiosk)
        End If
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If tbNamaPaket.Text.Length <= 0 Then
            MsgBox("Isikan nama paket")
            tbNamaPaket.Select()
            Exit Sub
        End If

        Dim i = IndeksDGV(dgvTimeTable)
        If i > -1 Then
            ' Writing to the bound cells changes DtCounterKiosk, which is what T2F then saves.
            dgvTimeTable(0, i).Value = tbNamaPaket.Text
            dgvTimeTable(1, i).Value = nupWaktu.Value.ToString()
            dgvTimeTable(2, i).Value = nupHarga.Value.ToString + lblKoma1.Text + nupBelakangKomaPaket.Value.ToString("00")
            T2F(PathDtCounterKiosk, vbTab, DtCounterKiosk)
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
