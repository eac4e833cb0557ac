''' <summary>
''' Manages the kiosk voucher table DtVoucher through a DataView whose RowFilter is rebuilt from the
''' combo boxes and numeric controls. It also generates batches of random codes as READY rows,
''' deletes the selected row or every filtered row, and exports the filtered view. After each
''' generate or delete, the full table goes to T2F with PathDtVoucher and a tab separator. loadDung
''' stays False during Load, so the change handlers that fire on SelectedIndex assignments build no
''' filter before dvVoucher exists. Load starts the form at opacity 0 and tmrNongol fades it in.
''' </summary>
Public Class FmVoucherKioskSetup

    Dim dvVoucher As DataView
    ''' <summary>
    ''' Guard read by FilterVoucher, set True only at the end of Load once dvVoucher is bound.
    ''' </summary>
    Dim loadDung As Boolean = False

    Private Sub FmVoucherKioskSetup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Opacity = 0
        loadDung = False

        ' Takes FmKioskSetup's position and size, then centres PanelUtama inside that area.
        Me.Bounds = My.Forms.FmKioskSetup.Bounds

        PanelUtama.Left = (Me.Width - PanelUtama.Width) / 2
        PanelUtama.Top = (Me.Height - PanelUtama.Height) / 2

        cmbUnit.Items.Clear()
        cmbUnit.Items.Add("ALL")
        cmbUnit.Items.Add("Minute")
        cmbUnit.Items.Add("Song")
        ' This fires CmbStatus_SelectedIndexChanged, but loadDung is still False, so FilterVoucher
        ' does nothing yet.
        cmbUnit.SelectedIndex = 0

        cmbStatus.Items.Clear()
        cmbStatus.Items.Add("ALL")
        cmbStatus.Items.Add("READY")
        cmbStatus.Items.Add("USED")
        cmbStatus.SelectedIndex = 1
        cmbQty.SelectedIndex = 0
        cmbHarga.SelectedIndex = 0

        tbStation.Text = My.Computer.Name

        dvVoucher = New DataView(DtVoucher)
        dgvVoucher.DataSource = dvVoucher
        ' The first two columns share the grid width minus 400; for a 1000-wide grid, column 0
        ' gets 300 and column 1 gets 282.
        dgvVoucher.Columns(0).Width = (dgvVoucher.Width - 400) / 2
        dgvVoucher.Columns(1).Width = dgvVoucher.Columns(0).Width - 18
        For indeks = 0 To dgvVoucher.ColumnCount - 1
            dgvVoucher.Columns(indeks).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        lblKoma2.Text = tandaKoma
        loadDung = True
        tmrNongol.Start()

    End Sub
    Private Sub TmrNongol_Tick(sender As Object, e As EventArgs) Handles tmrNongol.Tick
        ' Opacity rises in 0.2 steps until it reaches 0.8, then the timer stops and the form is
        ' made fully opaque.
        If Me.Opacity < 0.8 Then
            Me.Opacity += 0.2
        Else
            tmrNongol.Stop()
            Me.Opacity = 1

        End If
    End Sub
    Private Sub TbVoucher_TextChanged(sender As Object, e As EventArgs)
        FilterVoucher()
    End Sub

    ''' <summary>
    ''' The filter starts with a condition matching any voucher, so each optional clause can simply
    ''' be appended with AND. Index 0 of every combo adds no clause.
    ''' </summary>
    Private Sub FilterVoucher()
        If loadDung = True Then

            Dim Filter As String = "Voucher LIKE '%'"

            If cmbUnit.SelectedIndex > 0 Then
                Filter += " AND Unit ='" & cmbUnit.SelectedItem.ToString & "'"
            End If

            If cmbStatus.SelectedIndex > 0 Then
                Filter += " AND Status ='" & cmbStatus.SelectedItem.ToString & "'"
            End If

            ' Indexes 1, 2 and 3 pick <, = and > against nupQty, written as a quoted literal;
            ' index 3 with 5 appends " AND Value > '5'".
            If cmbQty.SelectedIndex > 0 Then
                If cmbQty.SelectedIndex = 1 Then
                    Filter += " AND Value < '" & nupQty.Value.ToString & "'"
                ElseIf cmbQty.SelectedIndex = 2 Then
                    Filter += " AND Value = '" & nupQty.Value.ToString & "'"
                ElseIf cmbQty.SelectedIndex = 3 Then
                    Filter += " AND Value > '" & nupQty.Value.ToString & "'"
                End If
            End If

            If cmbHarga.SelectedIndex > 0 Then
                If cmbHarga.SelectedIndex = 1 Then
                    ' The price literal is the whole part, a dot and two decimal digits; nupHarga
                    ' 12 with nupKoma 5 gives '12.05'.
                    Filter += " AND Harga < '" & nupHarga.Value.ToString & "." & nupKoma.Value.ToString("00") & "'"
                ElseIf cmbHarga.SelectedIndex = 2 Then
                    Filter += " AND Harga = '" & nupHarga.Value.ToString & "." & nupKoma.Value.ToString("00") & "'"
                ElseIf cmbHarga.SelectedIndex = 3 Then
                    Filter += " AND Harga > '" & nupHarga.Value.ToString & "." & nupKoma.Value.ToString("00") & "'"
                End If
            End If

            dvVoucher.RowFilter = Filter
        End If

    End Sub

    Private Sub CbUsed_Click(sender As Object, e As EventArgs)
        FilterVoucher()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click


        Dim iJamValue As String = nupValue.Value.ToString
        Dim strUnit As String = "Minute"
        If rbCounter.Checked = True Then
            strUnit = "Song"
        End If

        Dim strVolcher As String
        ' Uses the same whole.two-digit format as the Harga filter, so 10 and 50 give "10.50".
        Dim strHarga As String = nupHargaVoucher.Value.ToString & "." & nupBelakangKomaVoucher.Value.ToString("00")

        ' Runs nupJumlah times; a code already present in DtVoucher is skipped, not regenerated,
        ' so fewer rows may be added.
        For indek = 1 To Convert.ToInt32(nupJumlah.Value)
            Dim iLength As Integer = 12
            strVolcher = GenerateRandomString(iLength)
            If DtVoucher.Select("Voucher = '" & strVolcher & "'").Count <= 0 Then
                ' Values go in column order: station, code, value, unit (Song when rbCounter is
                ' checked, else Minute), price and status READY.
                DtVoucher.Rows.Add(tbStation.Text, strVolcher, nupValue.Value.ToString, strUnit, strHarga, "READY")
            End If
        Next

        T2F(PathDtVoucher, vbTab, DtVoucher)

    End Sub
    ''' <summary>
    ''' Each character uses four fresh bytes from the cryptographic generator, read as a UInt32 and
    ''' reduced modulo the character set length to index _charBuffer.
    ''' </summary>
    Function GenerateRandomString(ByRef iLength As Integer) As String
        Dim _rdmSrc As String = "ABCDEFGHIJKLOMNOPQRSTUVWXYZ0123456789"
        Dim _charBuffer() As Char = _rdmSrc.ToCharArray()
        Dim _result As String = ""
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            Dim _randomBytes(3) As Byte
            For _Index As Integer = 0 To iLength - 1
                rng.GetBytes(_randomBytes)
                _result += _charBuffer(CInt(BitConverter.ToUInt32(_randomBytes, 0) Mod CUInt(_charBuffer.Length)))
            Next
        End Using
        Return _result
    End Function

    Private Sub BtnDeleteSelected_Click(sender As Object, e As EventArgs) Handles btnDeleteSelected.Click

        ' Only a result above -1 removes a row; T2F is called either way.
        Dim Indeks As Integer = IndeksDGV(dgvVoucher)
        If Indeks > -1 Then
            ' DataBoundItem is a DataRowView of dvVoucher, and its Row is the underlying DtVoucher
            ' row, so the right row goes even while a filter is active.
            DtVoucher.Rows.Remove(CType(dgvVoucher.Rows(Indeks).DataBoundItem, DataRowView).Row)
        End If

        T2F(PathDtVoucher, vbTab, DtVoucher)

    End Sub

    Private Sub BtnDeleteAll_Click(sender As Object, e As EventArgs) Handles btnDeleteAll.Click

        ' The rows of the bound grid are deleted from DtVoucher. Going backwards keeps the
        ' remaining indices valid. Only rows passing the current filter are removed.
        For indeks As Integer = dgvVoucher.RowCount - 1 To 0 Step -1
            DtVoucher.Rows.Remove(CType(dgvVoucher.Rows(indeks).DataBoundItem, DataRowView).Row)
        Next
        T2F(PathDtVoucher, vbTab, DtVoucher)

    End Sub

    ''' <summary>
    ''' All four filter combos share this handler, so any change re-applies the whole filter.
    ''' </summary>
    Private Sub CmbStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStatus.SelectedIndexChanged,
        cmbUnit.SelectedIndexChanged, cmbQty.SelectedIndexChanged, cmbHarga.SelectedIndexChanged
        FilterVoucher()
    End Sub
    ''' <summary>
    ''' The three numeric filter inputs also rebuild the filter on every change.
    ''' </summary>
    Private Sub NupQty_ValueChanged(sender As Object, e As EventArgs) Handles nupQty.ValueChanged, nupHarga.ValueChanged, nupKoma.ValueChanged
        FilterVoucher()
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim dlgDir As New FolderBrowserDialog
        dlgDir.ShowDialog()
        ' An empty SelectedPath, such as after cancelling the dialog, skips the export.
        If dlgDir.SelectedPath <> "" Then
            ' The time uses hyphens because Windows file names cannot contain colons.
            Dim strNamaFile As String = "Voucher" & "-" & Now.ToString("yyyy-MM-dd HH-mm-ss") & ".csv"
            ' The current culture's list separator is used, for example ';' where the comma is the
            ' decimal mark.
            Dim iSeparator As String = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
            ' ToTable copies only the rows that pass the current filter, in the view's order.
            T2F(dlgDir.SelectedPath & "\" & strNamaFile, iSeparator, dvVoucher.ToTable())
        End If

    End Sub
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Opens the print form owned by this one, only when it is not already showing.
        If My.Forms.FmVoucherPrintKiosk.Visible = False Then
            My.Forms.FmVoucherPrintKiosk.Show(Me)
        End If
    End Sub

End Class
