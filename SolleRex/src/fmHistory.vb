' Shows the kiosk history rows from DtHistoryKiosk in a grid, filtered by date range, mode and
' payment, with a one-row totals grid beneath that sums two columns of the visible rows. The same
' filtered grid feeds a paginated report drawn through PrintDocument1, either into
' PrintPreviewControl1 or to a printer. BeginPrint resets the paging fields; then each PrintPage
' draws a header and continues the table from startLoop until the page is full; the last page also
' gets the totals row, and every page gets a footer. The header, table and footer share curY, fnt,
' sFormat and the pen p, so their call order decides where each piece lands. A separate
' PrintReceipt document reprints the selected row as a receipt, and loadDung keeps filtering and
' font saving off until Load has finished.
Imports System.IO

Public Class FmHistory

    ''' <summary>
    ''' View over DtHistoryKiosk; its RowFilter decides which rows dgvHistory shows, and so which
    ''' rows are summed and printed.
    ''' </summary>
    Dim dvHistory As DataView
    ''' <summary>
    ''' Fades the form in after Load sets Opacity to 0: each tick adds 0.1, and once Opacity reaches
    ''' 0.9 or more the timer stops and Opacity snaps to 1.
    ''' </summary>
    Private Sub TmrNongol_Tick(sender As Object, e As EventArgs) Handles tmrNongol.Tick
        If Me.Opacity < 0.9 Then
            Me.Opacity += 0.1
        Else
            tmrNongol.Stop()
            Me.Opacity = 1
        End If
    End Sub

    ''' <summary>
    ''' False until Load finishes. FilterHistory and the font handler do nothing while it is False,
    ''' so setting combo indexes and the font DataSource during Load neither filters early nor
    ''' rewrites the font file.
    ''' </summary>
    Dim loadDung As Boolean = False
    ''' <summary>
    ''' One-row table shown in dgvTotal. FilterHistory writes the sums into columns 3 and 5, and
    ''' CetakPayment prints its row after the last data row.
    ''' </summary>
    Dim dtTotal As DataTable
    Private Sub FmHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        loadDung = False

        ' Starts fully transparent so tmrNongol can fade the form in, which takes the same bounds
        ' as FmKiosk.
        Me.Opacity = 0
        Me.BackgroundImage = My.Resources.bg3
        Me.Bounds = FmKiosk.Bounds


        btnCancel.Top = 10
        btnCancel.Left = Me.Width - btnCancel.Width - 10
        btnCancel.BackgroundImage = My.Resources.btnKiriKel
        btnFilter.BackgroundImage = My.Resources.btnKiriKel

        pnlFilter.Left = 10
        pnlFilter.Top = btnCancel.Bottom + 10

        ' Sized to a single row template so dgvTotal shows only the totals line.
        dgvTotal.Height = dgvTotal.RowTemplate.Height


        dgvHistory.Top = pnlFilter.Bottom
        dgvHistory.Left = 10
        dgvHistory.Width = 800
        ' The history grid fills the height below the filter panel, leaving a 20 px margin and
        ' room for dgvTotal directly underneath.
        dgvHistory.Height = Me.Height - dgvHistory.Top - 20 - dgvTotal.Height

        dvHistory = New DataView(DtHistoryKiosk)
        dgvHistory.DataSource = dvHistory

        ' Column indexes follow DtHistoryKiosk's column order. FilterHistory sums columns 3 and 5,
        ' and the receipt reads columns 1, 2, 3, 4, 5, 8 and 9 by index, so reordering the table's
        ' columns changes all of these.
        dgvHistory.Columns(4).Visible = False
        dgvHistory.Columns(6).Visible = False
        dgvHistory.Columns(7).Visible = False

        dgvHistory.Columns(0).Width = 134
        dgvHistory.Columns(1).Width = 134
        dgvHistory.Columns(2).Width = 120
        dgvHistory.Columns(3).Width = 80
        dgvHistory.Columns(5).Width = 110
        dgvHistory.Columns(8).Width = 120

        dgvHistory.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvHistory.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Column 9 takes the leftover width. With the grid set to 800, it gets 800 − 688 = 112.
        If dgvHistory.Width > 650 Then
            dgvHistory.Columns(9).Width = dgvHistory.Width - 688
        End If

        dtTotal = New DataTable
        ' Clone copies the schema without rows, so dtTotal's columns line up with the history
        ' columns. Columns 3 and 5 start at "0" until FilterHistory fills them.
        dtTotal = DtHistoryKiosk.Clone
        dtTotal.Rows.Add("Total", "", "", "0", "", "0", "", "", "", "")

        dgvTotal.DataSource = dtTotal
        dgvTotal.Columns(4).Visible = False
        dgvTotal.Columns(6).Visible = False
        dgvTotal.Columns(7).Visible = False

        ' Same widths as dgvHistory so the totals sit under their history columns.
        dgvTotal.Columns(0).Width = 134
        dgvTotal.Columns(1).Width = 134
        dgvTotal.Columns(2).Width = 120
        dgvTotal.Columns(3).Width = 80
        dgvTotal.Columns(5).Width = 110
        dgvTotal.Columns(8).Width = 120

        dgvTotal.Top = dgvHistory.Bottom
        dgvTotal.Left = dgvHistory.Left
        dgvTotal.Width = dgvHistory.Width
        If dgvTotal.Width > 650 Then
            dgvTotal.Columns(9).Width = dgvTotal.Width - 688
        End If

        dgvTotal.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvTotal.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Today's date joined with 00:00:00 and 23:59:59, then parsed back with the invariant
        ' culture, so the default range covers the whole current day. Index 0 of both combos means
        ' no mode or payment condition.
        Dim awal As String = Now.ToString("dd-MM-yy") & " " & "00:00:00"
        Dim akhir As String = Now.ToString("dd-MM-yy") & " " & "23:59:59"

        dtpAwal.Value = DateTime.ParseExact(awal, "dd-MM-yy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        dtpAkhir.Value = DateTime.ParseExact(akhir, "dd-MM-yy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        cmbMode.SelectedIndex = 0
        cmbPayment.SelectedIndex = 0

        ' The print panel takes the space right of the history grid; the preview control fills
        ' everything below the control strip.
        pnlPrint.Left = dgvHistory.Right + 10
        pnlPrint.Top = pnlFilter.Top
        pnlPrint.Width = Me.Width - pnlPrint.Left - 10
        pnlPrint.Height = Me.Height - pnlPrint.Top - 20

        pnlPrintControl.Top = 0
        pnlPrintControl.Left = 0
        pnlPrintControl.Width = pnlPrint.Width

        pnlHalaman.Left = pnlPrintControl.Width - pnlHalaman.Width

        PrintPreviewControl1.Left = 0
        PrintPreviewControl1.Width = pnlPrint.Width
        PrintPreviewControl1.Top = pnlPrintControl.Bottom
        PrintPreviewControl1.Height = pnlPrint.Height - PrintPreviewControl1.Top


        ' The saved namaFont is selected only if the font list contains it; otherwise the combo
        ' keeps whatever the DataSource selected.
        cmbFont.DataSource = listFont

        If cmbFont.Items.Contains(namaFont) Then
            cmbFont.Text = namaFont
        End If

        ' Set just before FilterHistory so this first call actually filters and fills the totals.
        loadDung = True

        FilterHistory()

        tmrNongol.Start()

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Invalidating the preview makes PrintDocument1 render again from BeginPrint with the newly
    ''' filtered rows.
    ''' </summary>
    Private Sub BtnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        FilterHistory()
        PrintPreviewControl1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Builds a RowFilter expression that compares the Start and End columns as quoted yyyy-MM-dd
    ''' HH:mm:ss text, adds optional Mode and Payment conditions, applies it, then recomputes the
    ''' totals row.
    ''' </summary>
    Friend Sub FilterHistory()
        If loadDung Then
            Dim sFilter As String
            sFilter = "Start >= '" & dtpAwal.Value.ToString("yyyy-MM-dd HH:mm:ss") & "' AND End <= '" & dtpAkhir.Value.ToString("yyyy-MM-dd HH:mm:ss") & "'"

            ' Any mode other than index 0 adds an exact match on the Mode column using the
            ' selected item's text.
            If cmbMode.SelectedIndex > 0 Then
                sFilter &= " AND Mode ='" & cmbMode.SelectedItem.ToString & "'"
            End If

            ' Payment indexes 1 and 2 match the selected text exactly. Index 3 and above keep rows
            ' whose Payment is neither CASH nor CARD, which the report header prints as VOUCHER
            ' for index 3.
            If cmbPayment.SelectedIndex > 0 Then
                If cmbPayment.SelectedIndex < 3 Then
                    sFilter &= " AND Payment = '" & cmbPayment.SelectedItem.ToString & "'"
                Else
                    sFilter &= " AND Payment <> 'CASH' AND Payment <> 'CARD'"
                End If


            End If

            ' Setting RowFilter updates dgvHistory immediately, so the loop below walks only the
            ' rows that passed the filter.
            dvHistory.RowFilter = sFilter

            Dim tot As Double = 0
            Dim harga As Double = 0
            ' Sums columns 3 and 5 from the cell text after replacing "." with tandaKoma. A cell
            ' that CDbl cannot convert is skipped by the empty Catch, and the sum carries on. For
            ' example, cells "2", "x" and "3" give 5.
            For i As Integer = 0 To dgvHistory.RowCount - 1
                Try
                    tot += CDbl(dgvHistory(3, i).Value.ToString.Replace(".", tandaKoma))
                Catch

                End Try

                Try
                    harga += CDbl(dgvHistory(5, i).Value.ToString.Replace(".", tandaKoma))
                Catch

                End Try

            Next

            ' The sums are stored as text in the totals row, which dgvTotal displays.
            dtTotal(0).Item(3) = tot.ToString
            dtTotal(0).Item(5) = harga.ToString

        End If

    End Sub


    ''' <summary>
    ''' Page geometry and the running vertical position. PrintPage sets them per page; CetakHeader,
    ''' CetakPayment and CetakFooter read them and advance curY.
    ''' </summary>
    Dim lebarKertas As Integer
    Dim tinggiKertas As Integer
    Dim curY As Integer
    Dim lebarDocument As Integer
    Dim tinggiDocument As Integer
    Dim sFormat As New StringFormat
    ''' <summary>
    ''' In landscape, the paper's height and width are swapped so lebarKertas is always the
    ''' horizontal extent. lebarDocument is paper width minus the left margin, used as the right end
    ''' of rules. tinggiDocument is paper height minus the top margin, used for page breaks and the
    ''' footer. For example, 850 wide with a left margin of 100 ends rules at x = 750.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        If PrintDocument1.DefaultPageSettings.Landscape Then
            lebarKertas = e.PageSettings.PaperSize.Height
            tinggiKertas = e.PageSettings.PaperSize.Width
        Else
            lebarKertas = e.PageSettings.PaperSize.Width
            tinggiKertas = e.PageSettings.PaperSize.Height
        End If


        lebarDocument = lebarKertas - marginKiri
        tinggiDocument = tinggiKertas - marginAtas

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
        e.Graphics.Clear(Color.White)
        ' Each page restarts at the top margin; curHalaman counts pages since BeginPrint set it to
        ' 0, and the footer prints it.
        curY = marginAtas
        curHalaman += 1

        ' The header is repeated on every page; CetakPayment then resumes the table at startLoop.
        CetakHeader(e, p)
        curY += 20
        CetakPayment(e)

    End Sub

    ''' <summary>
    ''' Prints three centred lines from TabelOption rows 35–37 (18 pt, then 12 pt), a rule, and then
    ''' Periode, Mode and Payment rows. Each row has its label, colon and value at left-margin
    ''' offsets 0, 80 and 90, with rows 25 px apart.
    ''' </summary>
    Private Sub CetakHeader(e As Printing.PrintPageEventArgs, p As Pen)

        If fnt IsNot Nothing Then fnt.Dispose()
        fnt = New Font(namaFont, 18, FontStyle.Regular)
        sFormat.Alignment = StringAlignment.Center

        Print_ln(e.Graphics, TabelOption(35)(1).ToString, fnt, sFormat, marginKiri, lebarDocument, Font.Name, curY, Color.Black)

        fnt.Dispose()
        fnt = New Font(namaFont, 12, FontStyle.Regular)
        curY += 4
        Print_ln(e.Graphics, TabelOption(36)(1).ToString, fnt, sFormat, marginKiri, lebarDocument, Font.Name, curY, Color.Blue)
        curY += 3
        Print_ln(e.Graphics, TabelOption(37)(1).ToString, fnt, sFormat, marginKiri, lebarDocument, Font.Name, curY, Color.Blue)

        curY += 10
        ' The shared pen is left at width 4 by CetakFooter, so it is set back to 1 before drawing
        ' this rule.
        p.Width = 1
        e.Graphics.DrawLine(p, marginKiri, curY, lebarDocument, curY)
        curY += 10

        sFormat.Alignment = StringAlignment.Near
        Print_b(e.Graphics, "Periode", fnt, sFormat, marginKiri, lebarDocument - marginKanan, curY)
        Print_b(e.Graphics, ":", fnt, sFormat, marginKiri + 80, lebarDocument - marginKanan, curY)
        Print_b(e.Graphics, dtpAwal.Value.ToString & " to " & dtpAkhir.Value.ToString, fnt, sFormat, marginKiri + 90, lebarDocument - marginKanan, curY)

        curY += 25
        Print_b(e.Graphics, "Mode", fnt, sFormat, marginKiri, lebarDocument - marginKanan, curY)
        Print_b(e.Graphics, ":", fnt, sFormat, marginKiri + 80, lebarDocument - marginKanan, curY)
        ' Index 0 prints ALL instead of the combo text, matching FilterHistory, which adds no
        ' condition for index 0.
        If cmbMode.SelectedIndex = 0 Then
            Print_b(e.Graphics, "ALL", fnt, sFormat, marginKiri + 90, lebarDocument - marginKanan, curY)
        Else
            Print_b(e.Graphics, cmbMode.SelectedItem.ToString, fnt, sFormat, marginKiri + 90, lebarDocument - marginKanan, curY)
        End If

        curY += 25
        Print_b(e.Graphics, "Payment", fnt, sFormat, marginKiri, lebarDocument - marginKanan, curY)
        Print_b(e.Graphics, ":", fnt, sFormat, marginKiri + 80, lebarDocument - marginKanan, curY)
        If cmbPayment.SelectedIndex = 0 Then
            Print_b(e.Graphics, "ALL", fnt, sFormat, marginKiri + 90, lebarDocument - marginKanan, curY)
        ElseIf cmbPayment.SelectedIndex = 3 Then
            Print_b(e.Graphics, "VOUCHER", fnt, sFormat, marginKiri + 90, lebarDocument - marginKanan, curY)
        Else
            Print_b(e.Graphics, cmbPayment.SelectedItem.ToString, fnt, sFormat, marginKiri + 90, lebarDocument - marginKanan, curY)
        End If


        curY += 10

    End Sub

    Dim jlhHalaman As Integer = 1
    Dim startLoop As Integer = 0
    Dim fnt As Font

    ''' <summary>
    ''' Column positions, alignments and headers come from dgvHistory, so the printed table follows
    ''' the grid's visible layout. Rows are printed from startLoop onward, and startLoop advances
    ''' after each row so the next PrintPage resumes where this one stopped.
    ''' </summary>
    Private Sub CetakPayment(e As Printing.PrintPageEventArgs)
        Dim dgvPos As Single() = GetDGVPos(dgvHistory)
        Dim dgvAlign As StringAlignment() = GetDGVAlligment(dgvHistory)
        Dim headerPayment As String() = GetDGVHeader(dgvHistory)

        If fnt IsNot Nothing Then fnt.Dispose()
        fnt = New Font(namaFont, 10, FontStyle.Bold)

        ' The column header is drawn only while rows remain, so a page after the last row gets no
        ' empty header.
        If startLoop < dgvHistory.Rows.Count Then

            Print_row_border(e.Graphics, headerPayment, dgvPos, fnt, dgvAlign, marginKiri, lebarDocument - marginKanan, namaFont, curY, False)
        End If

        fnt.Dispose()
        fnt = New Font(namaFont, 10, FontStyle.Regular)
        p.Width = 1

        Dim dgvIsidgvHistoryory As String()() = GetDGVIsiRibuan(dgvHistory)

        For i As Integer = startLoop To dgvIsidgvHistoryory.Length - 1
            Print_row_border_longgar_format_ribuan(e.Graphics, dgvIsidgvHistoryory(i), dgvPos, fnt, dgvAlign, marginKiri, lebarDocument - marginKanan, namaFont, curY, False)
            startLoop = i + 1

            ' Breaks once curY is within 100 of tinggiDocument, leaving room for the footer at
            ' tinggiDocument − 20. For example, with tinggiDocument 1000 the break comes at curY ≥
            ' 900. HasMorePages asks for another PrintPage, and totalHalaman tracks the highest
            ' page count reached.
            If curY >= tinggiDocument - 100 Then
                curY = marginAtas
                e.HasMorePages = True
                jlhHalaman += 1
                If jlhHalaman > totalHalaman Then
                    totalHalaman = jlhHalaman

                End If

                CetakFooter(e, p)
                Exit Sub
            End If

        Next

        ' Reached only after every row fits, so the totals row prints once, on the last page, with
        ' the final argument True where data rows pass False.
        Dim dIsidgvTotal As String()() = GetDGVIsiRibuan(dgvTotal)
        Print_row_border_longgar_format_ribuan(e.Graphics, dIsidgvTotal(0), dgvPos, fnt, dgvAlign, marginKiri, lebarDocument - marginKanan, namaFont, curY, True)

        curY += 30

        CetakFooter(e, p)

    End Sub

    ''' <summary>
    ''' Saves the chosen font to pathFont and rerenders the preview. It is skipped during Load
    ''' because binding cmbFont raises this event.
    ''' </summary>
    Private Sub CmbFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFont.SelectedIndexChanged
        If loadDung Then
            namaFont = cmbFont.SelectedItem.ToString
            File.WriteAllText(pathFont, namaFont)
            PrintPreviewControl1.InvalidatePreview()
        End If

    End Sub


    ''' <summary>
    ''' Zoom shared by the zoom buttons: BtnZoomIn lowers it by 0.05 while above 0.3, BtnZommOut
    ''' raises it by 0.05 while below 10, and Label13 resets it to 0.5.
    ''' </summary>
    Dim zoom As Double = 0.5
    Private Sub BtnZoomIn_Click(sender As Object, e As EventArgs) Handles btnZoomIn.Click

        If zoom > 0.3 Then
            zoom -= 0.05
            PrintPreviewControl1.Zoom = zoom
        End If

    End Sub

    Private Sub BtnZommOut_Click(sender As Object, e As EventArgs) Handles btnZommOut.Click

        If zoom < 10 Then
            zoom += 0.05
            PrintPreviewControl1.Zoom = zoom
        End If

    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' While False, the footer prints "Halaman x dari y" and QueryPageSettings stops counting.
        ' It goes back to True afterwards so later preview renders count pages again.
        diPreview = False
        ' The preview leaves its own print controller on the document under Mono; printing takes
        ' the one a document has by default, which sends the pages to the printer.
        PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New Printing.StandardPrintController())
        If PrintDialog1.ShowDialog(Me) = DialogResult.OK Then
            PrintDocument1.Print()
        End If
        diPreview = True

    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        zoom = 0.5
        PrintPreviewControl1.Zoom = zoom
    End Sub

    ''' <summary>
    ''' Copies the margins from PrintDocument1's default page settings into the shared margin
    ''' values, stores them with SimpanMargin, and rerenders the preview.
    ''' </summary>
    Private Sub BtnPageSetup_Click(sender As Object, e As EventArgs) Handles btnPageSetup.Click
        If PageSetupDialog1.ShowDialog() = DialogResult.OK Then
            marginKiri = PrintDocument1.DefaultPageSettings.Margins.Left
            marginKanan = PrintDocument1.DefaultPageSettings.Margins.Right
            marginAtas = PrintDocument1.DefaultPageSettings.Margins.Top
            marginBawah = PrintDocument1.DefaultPageSettings.Margins.Bottom
            SimpanMargin(marginKiri, marginKanan, marginAtas, marginBawah)
            PrintPreviewControl1.InvalidatePreview()
        End If

    End Sub

    ''' <summary>
    ''' Runs only when IndeksDGV reports a row (&gt; −1). Both forms are hidden before the receipt
    ''' prints, and tmrNongol2 is started afterwards.
    ''' </summary>
    Private Sub BtnReprintReceipt_Click(sender As Object, e As EventArgs) Handles btnReprintReceipt.Click
        If IndeksDGV(dgvHistory) > -1 Then

            FmKiosk.Opacity = 0
            Me.Opacity = 0
            PrintReceipt.Print()
            tmrNongol2.Start()

        End If

    End Sub

    ''' <summary>
    ''' Lays out a receipt for the selected row. The defaults are 280 wide, top 5, and 9 pt Times
    ''' New Roman. Row 0 of dtReceiptn can override these: column 9 sets the size, column 1 the font
    ''' if listFont contains it, and when column 2 is "1", columns 3 and 5 set width and top.
    ''' Otherwise width and top come from the paper size and margin bounds. Any failed conversion
    ''' keeps the default.
    ''' </summary>
    Private Sub PrintReceipt_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintReceipt.PrintPage

        Dim paupeper As Double = 280
        Dim ukuran As SizeF
        ukuran = New SizeF
        Dim Y As Double = 5

        Dim fontSize As Integer = 9
        Dim fontName As String = "Times New Roman"
        Try
            fontSize = CInt(dtReceiptn(0)(9).ToString)
        Catch

        End Try

        If listFont.Contains(dtReceiptn(0)(1).ToString) Then
            fontName = dtReceiptn(0)(1).ToString
        End If

        If dtReceiptn(0)(2).ToString = "1" Then
            Try
                paupeper = CInt(dtReceiptn(0)(3).ToString)
            Catch

            End Try

            Try
                Y = CInt(dtReceiptn(0)(5).ToString)
            Catch

            End Try

            Try
                Dim x As Double = CInt(dtReceiptn(0)(6).ToString)
            Catch

            End Try


        Else
            paupeper = e.PageSettings.PaperSize.Width
            Y = e.MarginBounds.Top
            Dim x As Double = e.MarginBounds.Left

        End If


        Dim X1 As Double = 0
        ' Values start at X2 and labels at X1 = 0; with the default 280, X2 = 280 × 0.357142857… =
        ' 100.
        Dim X2 As Double = 0.35714285714285715 * paupeper

        Dim fntJudul As New Font(fontName, fontSize + 2, FontStyle.Bold)
        Dim fntJudul2 As New Font(fontName, fontSize + 1, FontStyle.Regular)
        Dim fntRegular As New Font(fontName, fontSize, FontStyle.Regular)
        Dim fntTotal As New Font(fontName, fontSize, FontStyle.Regular)
        Dim fntHarga As New Font(fontName, fontSize, FontStyle.Bold)
        Dim fntItalic As New Font(fontName, fontSize, FontStyle.Italic)
        Dim fntKecil As New Font(fontName, fontSize - 1, FontStyle.Regular)

        ' Each title is centred at (paupeper − text width) / 2, so text 180 wide on 280 starts at
        ' x = 50; Y then moves down by the measured height.
        ukuran = e.Graphics.MeasureString(TabelOption(35)(1).ToString, fntJudul)
        e.Graphics.DrawString(TabelOption(35)(1).ToString, fntJudul, Brushes.Black, ((paupeper - ukuran.Width) / 2), Y)

        Y += ukuran.Height
        ukuran = e.Graphics.MeasureString(TabelOption(36)(1).ToString, fntJudul2)
        e.Graphics.DrawString(TabelOption(36)(1).ToString, fntJudul2, Brushes.Black, ((paupeper - ukuran.Width) / 2), Y)

        Y += ukuran.Height
        ukuran = e.Graphics.MeasureString(TabelOption(37)(1).ToString, fntJudul2)
        e.Graphics.DrawString(TabelOption(37)(1).ToString, fntJudul2, Brushes.Black, ((paupeper - ukuran.Width) / 2), Y)

        Y += ukuran.Height
        ukuran = e.Graphics.MeasureString("RE-PRINT", fntJudul2)
        e.Graphics.DrawString("RE-PRINT", fntJudul2, Brushes.Black, ((paupeper - ukuran.Width) / 2), Y)

        ' From here on, every line step reuses the height measured for "RE-PRINT".
        Y += ukuran.Height * 1.2
        e.Graphics.DrawLine(Pens.DarkGreen, 0, CSng(Y), CSng(paupeper), CSng(Y))
        Y += ukuran.Height * 0.5

        e.Graphics.DrawString("Date", fntRegular, Brushes.Black, X1, Y)
        ' Values come from the row of the first selected cell in dgvHistory, reading columns 1, 9,
        ' 8, 2 and 3 by index.
        e.Graphics.DrawString(": " & dgvHistory(1, dgvHistory.SelectedCells(0).RowIndex).Value.ToString, fntRegular, Brushes.Black, X2, Y)

        Y += ukuran.Height
        e.Graphics.DrawString("Operator", fntRegular, Brushes.Black, X1, Y)
        e.Graphics.DrawString(": " & dgvHistory(9, dgvHistory.SelectedCells(0).RowIndex).Value.ToString, fntRegular, Brushes.Black, X2, Y)

        Y += ukuran.Height
        e.Graphics.DrawString("Payment", fntRegular, Brushes.Black, X1, Y)
        e.Graphics.DrawString(": " & dgvHistory(8, dgvHistory.SelectedCells(0).RowIndex).Value.ToString, fntRegular, Brushes.Black, X2, Y)

        Y += ukuran.Height
        e.Graphics.DrawString("Mode", fntRegular, Brushes.Black, X1, Y)
        e.Graphics.DrawString(": " & dgvHistory(2, dgvHistory.SelectedCells(0).RowIndex).Value.ToString, fntRegular, Brushes.Black, X2, Y)

        Y += ukuran.Height
        e.Graphics.DrawString("Total Unit", fntRegular, Brushes.Black, X1, Y)
        e.Graphics.DrawString(": " & dgvHistory(3, dgvHistory.SelectedCells(0).RowIndex).Value.ToString, fntRegular, Brushes.Black, X2, Y)

        Y += ukuran.Height
        e.Graphics.DrawString("Harga Per Unit", fntRegular, Brushes.Black, X1, Y)

        ' Column 4, and column 5 below, are shown as currency with "C2" in the current culture
        ' after replacing "." with tandaKoma. If conversion fails, the raw cell text is printed
        ' instead.
        Dim Harga As String = dgvHistory(4, dgvHistory.SelectedCells(0).RowIndex).Value.ToString
        Try
            Harga = CDbl(Harga.Replace(".", tandaKoma)).ToString("C2")
        Catch

        End Try

        e.Graphics.DrawString(": " & Harga, fntRegular, Brushes.Black, X2, Y)

        Y += ukuran.Height
        e.Graphics.DrawLine(Pens.DarkGreen, 0, CSng(Y), CSng(paupeper), CSng(Y))
        Y += ukuran.Height * 0.5

        e.Graphics.DrawString("Total Harga", fntHarga, Brushes.Black, X1, Y)

        Dim TotBiay As String = dgvHistory(5, dgvHistory.SelectedCells(0).RowIndex).Value.ToString
        Try
            TotBiay = CDbl(TotBiay.Replace(".", tandaKoma)).ToString("C2")
        Catch

        End Try
        e.Graphics.DrawString(": " & TotBiay, fntHarga, Brushes.Black, X2, Y)

        Y += ukuran.Height

        ' All seven fonts are created on each call and disposed here before returning.
        fntJudul.Dispose()
        fntJudul2.Dispose()
        fntRegular.Dispose()
        fntTotal.Dispose()
        fntHarga.Dispose()
        fntItalic.Dispose()
        fntKecil.Dispose()

    End Sub

    Private Sub TmrNongol2_Tick(sender As Object, e As EventArgs) Handles tmrNongol2.Tick

    End Sub

    ''' <summary>
    ''' Draws a thin rule at tinggiDocument − 20 and a width-4 rule 5 px lower, then the print time
    ''' on the left and NamaOperator in the centre, 10 px further down. When printing, it adds the
    ''' page number out of nupHalaman.Maximum, a total that the most recent preview stored. In
    ''' preview, it instead copies tQuery, the pages started so far, into the page selector and
    ''' label.
    ''' </summary>
    Private Sub CetakFooter(e As Printing.PrintPageEventArgs, p As Pen)

        sFormat.Alignment = StringAlignment.Near

        Dim footTop As Integer = tinggiDocument - 20
        e.Graphics.DrawLine(p, marginKiri, footTop, lebarDocument, footTop)

        footTop += 5

        p.Width = 4
        e.Graphics.DrawLine(p, marginKiri, footTop, lebarDocument, footTop)

        footTop += 10
        If fnt IsNot Nothing Then fnt.Dispose()
        fnt = New Font(namaFont, 10, FontStyle.Regular)

        Print_b(e.Graphics, "Dicetak Tanggal: " & Now.ToString("dd-MM-yyyy HH:mm:ss"), fnt, sFormat, marginKiri, lebarDocument, footTop)

        sFormat.Alignment = StringAlignment.Center
        Print_b(e.Graphics, "Dicetak oleh : " & NamaOperator, fnt, sFormat, marginKiri, lebarDocument - marginKanan, footTop)

        If diPreview = False Then
            sFormat.Alignment = StringAlignment.Far
            Print_b(e.Graphics, "Halaman " & curHalaman & " dari " & nupHalaman.Maximum, fnt, sFormat, marginKiri, lebarDocument - marginKanan, footTop)
        Else
            nupHalaman.Maximum = tQuery
            lblJmlhHalaman.Text = tQuery

        End If

    End Sub

    ''' <summary>
    ''' Page selector values are 1-based, while StartPage is 0-based, so value 1 shows preview page
    ''' 0.
    ''' </summary>
    Private Sub NupHalaman_ValueChanged(sender As Object, e As EventArgs) Handles nupHalaman.ValueChanged
        If nupHalaman.Value > 0 Then
            PrintPreviewControl1.StartPage = nupHalaman.Value - 1
        End If

    End Sub

    ''' <summary>
    ''' diPreview is True except during BtnPrint. tQuery counts QueryPageSettings events in preview
    ''' and is reset by BeginPrint.
    ''' </summary>
    Dim diPreview As Boolean = True
    Dim tQuery As Integer = 0
    ''' <summary>
    ''' Resets all paging state so every render, whether a preview refresh or a print, starts at row
    ''' 0 and page 0. Without resetting startLoop, a new render would begin after the rows drawn by
    ''' the previous one.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        tQuery = 0
        startLoop = 0
        curHalaman = 0
        jlhHalaman = 1
        totalHalaman = 1
        If diPreview Then
            nupHalaman.Value = 1
            nupHalaman.Maximum = totalHalaman
            lblJmlhHalaman.Text = totalHalaman.ToString
        End If

    End Sub

    ''' <summary>
    ''' Shared pen for the report rules; CetakHeader and CetakFooter change its width as they draw.
    ''' </summary>
    Dim br As New SolidBrush(Color.Black)
    Dim p As New Pen(br, 1)

    ''' <summary>
    ''' Raised before each page, so during preview tQuery equals the number of pages started.
    ''' </summary>
    Private Sub PrintDocument1_QueryPageSettings(sender As Object, e As Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        If diPreview Then
            tQuery += 1
        End If

    End Sub

    ''' <summary>
    ''' curHalaman is the page being drawn; totalHalaman is the highest page count CetakPayment has
    ''' reached in this render.
    ''' </summary>
    Dim curHalaman As Integer
    Dim totalHalaman As Integer

End Class
