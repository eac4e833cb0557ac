' Lays out grid rows from the setup form as boxed vouchers, four to a row, and shows them in a
' print preview that can be zoomed, paged, re-fonted and printed. PrintDocument1 drives the flow.
' BeginPrint resets the shared counters, QueryPageSettings counts preview pages, and each
' PrintPage call draws vouchers from startLoop onward until the page fills. startLoop, curY and
' the page counters are form fields, so they carry over between PrintPage calls, and BeginPrint
' must clear them before each job. Font, margin and page setup changes invalidate the preview, so
' the whole document is drawn again.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Math


Public Class FmVoucherPrintKiosk
    ''' <summary>
    ''' Stays False until Load finishes, so the font combo's handler ignores events raised while its
    ''' DataSource is bound.
    ''' </summary>
    Dim loadDung As Boolean = False
    Dim jlhHalaman As Integer = 1
    ''' <summary>
    ''' Index of the next grid row to draw. A page break leaves it at a multiple of four, so i Mod 4
    ''' still gives the right column on the next page.
    ''' </summary>
    Dim startLoop As Integer = 0

    Dim fnt As Font
    Dim lebarKertas As Integer
    Dim tinggiKertas As Integer
    Dim curY As Integer

    Dim lebarDocument As Integer
    Dim tinggiDocument As Integer

    Dim sFormat As StringFormat = New StringFormat()

    ''' <summary>
    ''' False only while BtnPrint_Click prints, so printer pages leave the preview page counters
    ''' alone.
    ''' </summary>
    Dim diPreview As Boolean = True
    ''' <summary>
    ''' Counts QueryPageSettings calls in the current preview, which is the number of the page being
    ''' drawn.
    ''' </summary>
    Dim tQuery As Integer = 0

    Dim br As SolidBrush = New SolidBrush(Color.Black)
    Dim p As Pen = New Pen(br, 1)

    Dim curHalaman As Integer
    Dim totalHalaman As Integer
    Dim zoom As Double = 0.8

    Private Sub FmVoucherPrintKiosk_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Opacity = 0
        loadDung = False

        Me.Bounds = FmVoucherKioskSetup.Bounds

        PanelUtama.Left = (Me.Width - PanelUtama.Width) / 2
        PanelUtama.Top = (Me.Height - PanelUtama.Height) / 2

        btnCancel.Left = PanelUtama.Width - btnCancel.Width - 10
        btnCancel.Top = 10

        pnlPreviewVoucher.Left = 10
        pnlPreviewVoucher.Width = PanelUtama.Width - pnlPrintControl.Left - 20
        pnlPreviewVoucher.Height = PanelUtama.Height - pnlPreviewVoucher.Top - 20

        pnlPrintControl.Width = pnlPreviewVoucher.Width
        pnlHalaman.Left = pnlPrintControl.Width - pnlHalaman.Width - 10
        PrintPreviewControl1.Width = pnlPreviewVoucher.Width
        PrintPreviewControl1.Height = pnlPreviewVoucher.Height - PrintPreviewControl1.Top

        ' Binding can raise SelectedIndexChanged, but loadDung is still False here, so the saved
        ' font is not overwritten before namaFont is selected below.
        cmbFont.DataSource = listFont
        If cmbFont.Items.Contains(namaFont) Then
            cmbFont.Text = namaFont
        End If

        loadDung = True
        tmrNongol.Start()
    End Sub

    Private Sub TmrNongol_Tick(sender As Object, e As EventArgs) Handles tmrNongol.Tick
        ' Adds 0.1 per tick. Once opacity reaches 0.9 it is set to 1 and the timer stops.
        If Me.Opacity < 0.9 Then
            Me.Opacity += 0.1
        Else
            tmrNongol.Stop()
            Me.Opacity = 1
        End If
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Paper sizes are stored in portrait, so width and height swap in landscape.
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
        Dim i As Integer
        curY = marginAtas

        fnt = New Font(namaFont, 11, FontStyle.Regular)
        ' Each box is a quarter of the width less 7. With a 777-unit document, 777 / 4 - 7 =
        ' 187.25 rounds to 187, and the columns start at marginKiri plus 0, 189, 378 and 567.
        Dim wQty As Integer = CInt(lebarDocument / 4 - 7)
        Dim startY = curY
        Dim startX As Integer = marginKiri
        Dim endX As Integer = wQty
        sFormat.Alignment = StringAlignment.Center

        For i = startLoop To FmVoucherKioskSetup.dgvVoucher.RowCount - 1
            ' Column 0 opens a new row at the current curY. Columns 1 to 3 go back to that row's
            ' top, so all four boxes line up.
            If (i Mod 4) = 0 Then
                startX = marginKiri
                startY = curY

            ElseIf (i Mod 4) = 1 Then
                curY = startY
                startX = marginKiri + wQty + 2

            ElseIf (i Mod 4) = 2 Then
                curY = startY
                startX = marginKiri + (wQty * 2) + 4

            ElseIf (i Mod 4) = 3 Then
                curY = startY
                startX = marginKiri + (wQty * 3) + 6

            End If
            endX = startX + wQty
            e.Graphics.DrawLine(p, startX, curY, endX, curY)
            curY += 5
            ' Each text line gets a fresh font, and the previous one is disposed first.
            fnt.Dispose()
            fnt = New Font(namaFont, 11, FontStyle.Regular)
            Print_ln(e.Graphics, FmVoucherKioskSetup.dgvVoucher.Item(0, i).Value.ToString, fnt, sFormat, startX, wQty, Me.Font.Name, curY, Color.Blue)
            fnt.Dispose()
            fnt = New Font(namaFont, 14, FontStyle.Bold)
            ' Column 1 is the bold line. Columns 2 and 3, plus column 4 formatted by FormatRibuan,
            ' make up the third line.
            Print_ln(e.Graphics, FmVoucherKioskSetup.dgvVoucher.Item(1, i).Value.ToString, fnt, sFormat, startX, wQty, Me.Font.Name, curY, Color.Black)
            fnt.Dispose()
            fnt = New Font(namaFont, 11, FontStyle.Italic)
            Print_ln(e.Graphics, FmVoucherKioskSetup.dgvVoucher.Item(2, i).Value.ToString & " " & FmVoucherKioskSetup.dgvVoucher.Item(3, i).Value.ToString & " - " & FormatRibuan(FmVoucherKioskSetup.dgvVoucher.Item(4, i).Value.ToString), fnt, sFormat, startX, wQty, Me.Font.Name, curY, Color.Blue)

            ' The bottom and both sides are drawn at the curY left after the three lines, which
            ' closes the box up to startY.
            e.Graphics.DrawLine(p, startX, curY, endX, curY)
            e.Graphics.DrawLine(p, startX, curY, startX, startY)
            e.Graphics.DrawLine(p, endX, curY, endX, startY)

            curY += 10
            ' Updated after every voucher so the next PrintPage call resumes at the following row.
            startLoop = i + 1
            ' At the end of a row, the page breaks once curY comes within 100 units of tinggiDocument, which leaves
            ' room for another row. The rest of the vouchers then go to the next PrintPage call.
            If (i Mod 4) = 3 AndAlso curY >= tinggiDocument - 100 Then
                curY = marginAtas
                ' If the loop instead reaches the last grid row, HasMorePages stays False and this
                ' becomes the last page.
                e.HasMorePages = True
                jlhHalaman += 1
                If jlhHalaman > totalHalaman Then
                    totalHalaman = jlhHalaman
                End If
                CetakFooter(e, p)
                Exit For
            End If
        Next
        ' Disposes the last font made, or the one made before the loop when no rows remain.
        fnt.Dispose()

    End Sub

    ''' <summary>
    ''' In preview, tQuery is the page just filled, so tQuery + 1 counts the page that follows. A
    ''' break on page 2 sets the maximum to 3.
    ''' </summary>
    Private Sub CetakFooter(e As PrintPageEventArgs, p As Pen)
        If diPreview Then
            nupHalaman.Maximum = tQuery + 1
            lblJmlhHalaman.Text = tQuery + 1
        End If
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Runs before every preview render or print, so each job starts from the first row with
        ' one page counted.
        tQuery = 0
        startLoop = 0
        curHalaman = 0
        jlhHalaman = 1
        totalHalaman = 1
        nupHalaman.Value = 1
        nupHalaman.Maximum = totalHalaman
        lblJmlhHalaman.Text = totalHalaman
    End Sub


    Private Sub PrintDocument1_QueryPageSettings(sender As Object, e As QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        If diPreview Then
            tQuery += 1
        End If
    End Sub

    Private Sub NupHalaman_ValueChanged(sender As Object, e As EventArgs) Handles nupHalaman.ValueChanged
        ' The selector is 1-based and StartPage is 0-based, so a value of 3 shows StartPage 2.
        If nupHalaman.Value > 0 Then
            PrintPreviewControl1.StartPage = nupHalaman.Value - 1
        End If
    End Sub

    Private Sub CmbFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFont.SelectedIndexChanged
        If loadDung Then
            ' The name is written to pathFont so it is kept, and the preview is redrawn in the new
            ' font.
            namaFont = cmbFont.SelectedItem.ToString
            File.WriteAllText(pathFont, namaFont)
            PrintPreviewControl1.InvalidatePreview()
        End If
    End Sub

    Private Sub BtnZoomIn_Click(sender As Object, e As EventArgs) Handles btnZoomIn.Click
        ' Each click lowers the zoom by 0.05 while it is above 0.3.
        If zoom > 0.3 Then
            zoom -= 0.05
            PrintPreviewControl1.Zoom = zoom
        End If
    End Sub


    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Turned off while printing so QueryPageSettings and CetakFooter skip the preview
        ' counters, then turned back on.
        diPreview = False
        ' The preview leaves its own print controller on the document under Mono; printing takes
        ' the one a document has by default, which sends the pages to the printer.
        PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController())
        ' The form closes whether the dialog was accepted or cancelled.
        If PrintDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then PrintDocument1.Print()
        diPreview = True
        Me.Close()
    End Sub

    Private Sub BtnZommOut_Click(sender As Object, e As EventArgs) Handles btnZommOut.Click
        ' Each click raises the zoom by 0.05, up to 10.
        If zoom < 10 Then
            zoom += 0.05
            PrintPreviewControl1.Zoom = zoom
        End If
    End Sub

    Private Sub BtnPageSetup_Click(sender As Object, e As EventArgs) Handles btnPageSetup.Click
        If PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Reads the margins from PrintDocument1's default settings, saves them with
            ' SimpanMargin and redraws the preview with them.
            marginKiri = PrintDocument1.DefaultPageSettings.Margins.Left
            marginKanan = PrintDocument1.DefaultPageSettings.Margins.Right
            marginAtas = PrintDocument1.DefaultPageSettings.Margins.Top
            marginBawah = PrintDocument1.DefaultPageSettings.Margins.Bottom
            SimpanMargin(marginKiri, marginKanan, marginAtas, marginBawah)

            PrintPreviewControl1.InvalidatePreview()
        End If
    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        ' Sets a fixed zoom of 0.9, from which the zoom buttons then step.
        zoom = 0.9
        PrintPreviewControl1.Zoom = zoom
    End Sub
End Class
