' Loads printer settings from tab-separated files and provides GDI+ helpers that draw receipt and
' report text onto a Graphics surface, either line by line or as table rows. InitPrinterSetting
' must run first. It fills the shared paths, the receipt settings table, the four page margins,
' the font name and the installed-font list that other code reads. SimpanMargin writes back to the
' same margin file. Each drawing routine takes a vertical cursor curY, draws at it and, in most
' variants, advances it by the height it used, so a print handler can chain calls down the page.
' Table rows take column widths as percentages of a total width. The GetDGV and
' GetTabel/GetIsiTabel helpers turn a DataGridView or DataTable into the header, width, alignment
' and cell arrays that the row routines take, and Kuformat and FormatRibuan format numeric cells
' with Indonesian thousands grouping.
Imports System.IO
Imports System.Text.RegularExpressions
Module modul_printer
    ''' <summary>
    ''' Full paths of the font and margin settings files. Both stay unset until InitPrinterSetting
    ''' runs, so SimpanMargin can only write to the right file after that call.
    ''' </summary>
    Friend pathFont, pathMargin As String
    ''' <summary>
    ''' Names of the font families installed on the machine, refilled on every InitPrinterSetting
    ''' call.
    ''' </summary>
    Friend listFont As New List(Of String)
    ''' <summary>
    ''' Font name for printing. It starts as the main form's font and is replaced by the text of
    ''' font.txt when that file exists.
    ''' </summary>
    Friend namaFont As String = ""
    ''' <summary>
    ''' Indonesian culture used for thousands grouping. Its group separator is a dot, so 1500
    ''' formatted with "0,0" becomes "1.500".
    ''' </summary>
    Friend idID As Globalization.CultureInfo = Globalization.CultureInfo.CreateSpecificCulture("id-ID")

    ''' <summary>
    ''' Path of the receipt settings file that dtReceiptn is loaded from or written to.
    ''' </summary>
    Friend pathReceiptn As String
    ''' <summary>
    ''' Receipt settings held as a table of text columns; InitPrinterSetting gives it one default
    ''' row when no settings file exists.
    ''' </summary>
    Friend dtReceiptn As DataTable
    ''' <summary>
    ''' Page margins in the order left, right, top, bottom. They keep their built-in defaults unless
    ''' the margin file supplies readable values.
    ''' </summary>
    Friend marginKiri, marginKanan, marginAtas, marginBawah As Integer
    ''' <summary>
    ''' Creates each settings file with defaults when it is absent, so every later start reads the
    ''' same values back. Run it before any code reads the paths, margins, font name or font list.
    ''' </summary>
    Friend Sub InitPrinterSetting()
        ' All three settings files live in the Data folder under PathJaldaLia. File.WriteAllText
        ' throws if that folder does not exist.
        pathMargin = PathJaldaLia & "\Data\margin.txt"
        pathReceiptn = PathJaldaLia & "\Data\receiptn3.cfg"
        ' Builds an empty table with the eleven expected columns, so that a default row can be
        ' added when no settings file exists yet.
        dtReceiptn = New DataTable
        dtReceiptn.Columns.Add("Printer")
        dtReceiptn.Columns.Add("Font")
        dtReceiptn.Columns.Add("Manual")
        dtReceiptn.Columns.Add("Lebar")
        dtReceiptn.Columns.Add("Tinggi")
        dtReceiptn.Columns.Add("MarginAtas")
        dtReceiptn.Columns.Add("MarginKiri")
        dtReceiptn.Columns.Add("MarginKanan")
        dtReceiptn.Columns.Add("MarginBawah")
        dtReceiptn.Columns.Add("UkuranFont")
        dtReceiptn.Columns.Add("KonfirmasiCetak")

        ' When the file exists, the table read from it replaces the one built above, so its
        ' columns come from the file and not from the Columns.Add calls.
        If File.Exists(pathReceiptn) Then
            dtReceiptn = F2T(pathReceiptn, vbTab)
        Else
            ' Default values in column order: empty printer name, Times New Roman, Manual "1",
            ' Lebar "280", Tinggi "4000", MarginAtas "0", MarginKiri "5", MarginKanan "5",
            ' MarginBawah "0", UkuranFont "9", KonfirmasiCetak "2".
            dtReceiptn.Rows.Add("", "Times New Roman", "1", "280", "4000", "0", "5", "5", "0", "9", "2")
            ' The default row is saved at once, so the next start takes the File.Exists branch.
            T2F(pathReceiptn, vbTab, dtReceiptn)
        End If

        ' These defaults hold when the margin file is missing, and also for any field in it that
        ' cannot be read.
        marginKiri = 15
        marginKanan = 15
        marginAtas = 30
        marginBawah = 15
        If Not File.Exists(pathMargin) Then
            ' The fields are joined with tabs in the order left, right, top, bottom, the same
            ' order the parser below and SimpanMargin use. The defaults give "15\t15\t30\t15".
            Dim sMargin As String = marginKiri.ToString & vbTab & marginKanan & vbTab & marginAtas & vbTab & marginBawah
            File.WriteAllText(pathMargin, sMargin)
        Else
            ' The text is split on tabs and each field is converted on its own, so one bad field
            ' does not discard the others.
            Dim arraympg() As String = Regex.Split(File.ReadAllText(pathMargin), vbTab)
            ' Each empty Catch absorbs both a failed conversion and a missing field. For example,
            ' a file holding "20\t20" sets left and right to 20 and leaves top and bottom at 30
            ' and 15.
            Try : marginKiri = CInt(arraympg(0)) : Catch : End Try
            Try : marginKanan = CInt(arraympg(1)) : Catch : End Try
            Try : marginAtas = CInt(arraympg(2)) : Catch : End Try
            Try : marginBawah = CInt(arraympg(3)) : Catch : End Try
        End If

        pathFont = PathJaldaLia & "\Data\font.txt"
        ' The main form's font is the fallback name, and it is written to font.txt when that file
        ' is missing.
        namaFont = My.Forms.FormSolleRex.Font.Name

        If Not File.Exists(pathFont) Then
            File.WriteAllText(pathFont, namaFont)
        Else
            ' The whole file text becomes the font name with no trimming, so any line break saved
            ' in the file is part of the name.
            namaFont = File.ReadAllText(pathFont)
        End If

        Dim installedFonts As New Drawing.Text.InstalledFontCollection
        ' The list is cleared first, so calling InitPrinterSetting again does not duplicate font
        ' names.
        listFont.Clear()
        For Each fFamily As FontFamily In installedFonts.Families
            listFont.Add(fFamily.Name)
        Next
    End Sub

#Region "PRINT_LN"
    ''' <summary>
    ''' Draws one text line in black, starting at x = _mKiri in a box _mLebar wide, then moves curY
    ''' down by the text height. The height comes from MeasureString with no width limit, which
    ''' measures the text as a single unwrapped line.
    ''' </summary>
    Friend Sub Print_ln(ByVal _g As Graphics, ByVal _teks As String, ByVal fnt As Font, ByVal _sf As StringFormat,
                        ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String,
                        ByRef curY As Integer)
        Dim sb As New SolidBrush(Color.Black)
        Dim sizeString As SizeF = _g.MeasureString(_teks, fnt)
        ' The Single coordinates and the measured height are narrowed to whole pixels, because
        ' Rectangle takes Integer values.
        Dim rect As New Rectangle(_mKiri, curY, _mLebar, sizeString.Height)
        _g.DrawString(_teks, fnt, sb, rect, _sf)

        ' CInt rounds half to even, so a height of 14.5 advances the cursor by 14 and a height of
        ' 15.5 advances it by 16.
        curY += CInt(sizeString.Height)
    End Sub

    ''' <summary>
    ''' Same layout and cursor advance as the black Print_ln, but the text is drawn with the
    ''' caller's colour.
    ''' </summary>
    Friend Sub Print_ln(ByVal _g As Graphics, ByVal _teks As String, ByVal fnt As Font, ByVal _sf As StringFormat,
                        ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String,
                        ByRef curY As Integer, ByVal warna As Color)
        Dim sb As New SolidBrush(warna)
        Dim sizeString As SizeF = _g.MeasureString(_teks, fnt)
        Dim rect As New Rectangle(_mKiri, curY, _mLebar, sizeString.Height)
        _g.DrawString(_teks, fnt, sb, rect, _sf)

        curY += CInt(sizeString.Height)
    End Sub

    ''' <summary>
    ''' Draws the text inside a one-pixel black box that is 10 pixels taller than the text, then
    ''' moves curY to the box's bottom edge.
    ''' </summary>
    Friend Sub Print_ln_border(ByVal _g As Graphics, ByVal _teks As String, ByVal fnt As Font,
                               ByVal _sf As StringFormat, ByVal _mKiri As Single, ByVal _mLebar As Single,
                               ByVal _nmFont As String, ByRef curY As Integer)
        Dim sb As New SolidBrush(Color.Black)
        Dim pelek As New Pen(sb, 1)
        ' The top edge is drawn at the current cursor position, before the text is measured.
        _g.DrawLine(pelek, _mKiri, curY, _mKiri + _mLebar, curY)

        Dim sizeString As SizeF = _g.MeasureString(_teks, fnt)
        ' The text starts 5 pixels below the top edge, which leaves 5 pixels of padding above and
        ' below it inside the 10 + height box.
        Dim rect As New Rectangle(_mKiri, curY + 5, _mLebar, sizeString.Height)
        _g.DrawString(_teks, fnt, sb, rect, _sf)

        ' The bottom edge sits at curY + 10 + text height. The two side lines below join the top
        ' edge to it.
        _g.DrawLine(pelek, _mKiri, curY + 10 + sizeString.Height, _mKiri + _mLebar, curY + 10 + sizeString.Height)

        _g.DrawLine(pelek, _mKiri, curY, _mKiri, curY + 10 + sizeString.Height)
        _g.DrawLine(pelek, _mKiri + _mLebar, curY, _mKiri + _mLebar, curY + 10 + sizeString.Height)

        ' For example, with curY = 200 and a text height of 16, the box spans 200 to 226 and curY
        ' becomes 226, so the next boxed line's top edge lands on this bottom edge.
        curY += 10 + CInt(sizeString.Height)
    End Sub
#End Region

#Region "PRINT_B"
    ''' <summary>
    ''' curY is passed by value here, so the text is drawn without moving the caller's cursor. This
    ''' lets several Print_b calls place text on the same line before the caller advances the cursor
    ''' itself.
    ''' </summary>
    Friend Sub Print_b(ByVal _g As Graphics, ByVal _teks As String, ByVal fnt As Font, ByVal _sf As StringFormat,
                       ByVal _mKiri As Single, ByVal _mLebar As Single,
                       ByVal curY As Integer)
        Dim sb As New SolidBrush(Color.Black)
        Dim sizeString As SizeF = _g.MeasureString(_teks, fnt)
        Dim rect As New Rectangle(_mKiri, curY, _mLebar, sizeString.Height)
        _g.DrawString(_teks, fnt, sb, rect, _sf)
    End Sub

    ''' <summary>
    ''' Draws the same 10-pixel-padded box as Print_ln_border, but never changes curY, even though
    ''' it is passed ByRef. The caller must advance the cursor.
    ''' </summary>
    Friend Sub Print_b_border(ByVal _g As Graphics, ByVal _teks As String, ByVal fnt As Font,
                              ByVal _sf As StringFormat, ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String,
                              ByRef curY As Integer)
        Dim sb As New SolidBrush(Color.Black)
        Dim pelek As New Pen(sb, 1)
        _g.DrawLine(pelek, _mKiri, curY, _mKiri + _mLebar, curY)

        Dim sizeString As SizeF = _g.MeasureString(_teks, fnt)
        Dim rect As New Rectangle(_mKiri, curY + 5, _mLebar, sizeString.Height)
        _g.DrawString(_teks, fnt, sb, rect, _sf)

        _g.DrawLine(pelek, _mKiri, curY + 10 + sizeString.Height, _mKiri + _mLebar, curY + 10 + sizeString.Height)

        _g.DrawLine(pelek, _mKiri, curY, _mKiri, curY + 10 + sizeString.Height)
        _g.DrawLine(pelek, _mKiri + _mLebar, curY, _mKiri + _mLebar, curY + 10 + sizeString.Height)


    End Sub

    ''' <summary>
    ''' Same box as the previous overload, and also leaves curY unchanged. When _pake_bg is True,
    ''' the whole box area is filled with NavajoWhite first.
    ''' </summary>
    Friend Sub Print_b_border(ByVal _g As Graphics, ByVal _teks As String, ByVal fnt As Font,
                              ByVal _sf As StringFormat, ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String,
                              ByRef curY As Integer, ByVal _pake_bg As Boolean)
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        _g.DrawLine(pelek, _mKiri, curY, _mKiri + _mLebar, curY)

        Dim sizeString As SizeF = _g.MeasureString(_teks, fnt)
        Dim rect As New Rectangle(_mKiri, curY + 5, _mLebar, sizeString.Height)
        ' The fill is painted before the text and the edges, so it does not cover them. It spans
        ' curY to curY + height + 10, exactly the area inside the lines.
        If _pake_bg Then
            Dim rect_bg As New Rectangle(_mKiri, curY, _mLebar, sizeString.Height + 10)
            _g.FillRectangle(sbRect, rect_bg)
        End If
        _g.DrawString(_teks, fnt, sb, rect, _sf)
        _g.DrawLine(pelek, _mKiri, curY + 10 + sizeString.Height, _mKiri + _mLebar, curY + 10 + sizeString.Height)

        _g.DrawLine(pelek, _mKiri, curY, _mKiri, curY + 10 + sizeString.Height)
        _g.DrawLine(pelek, _mKiri + _mLebar, curY, _mKiri + _mLebar, curY + 10 + sizeString.Height)
    End Sub
#End Region

#Region "PRINT_ROW"
    ''' <summary>
    ''' Draws one row of cells side by side in black with no lines. Each cell's width is a
    ''' percentage of _mLebar minus twice _mKiri, and the cursor then moves down by the tallest
    ''' cell.
    ''' </summary>
    Friend Sub Print_row(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim size_string As SizeF
        Dim rect As Rectangle

        Dim smaks As Integer = 0
        Dim curX As Single = _mKiri
        For i As Integer = 0 To _teks.Length - 1
            ' Example: _mLebar = 500, _mKiri = 20 and _posisi(i) = 30 give (500 - 40) * 30 / 100 =
            ' 138. The result is rounded into an Integer.
            Dim wdth As Integer = ((_mLebar - (_mKiri * 2)) * _posisi(i)) / 100
            ' Passing the width makes MeasureString wrap the text, so a long cell reports the
            ' height of all its wrapped lines.
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX, curY, wdth, size_string.Height)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)

            curX += wdth
            ' Tracks the tallest cell, so the next row starts below the deepest wrapped text.
            If size_string.Height > smaks Then smaks = size_string.Height
        Next
        curY += smaks
    End Sub

    ''' <summary>
    ''' Returns the tallest wrapped height among the cells when each cell is _mlebar * _posisi(i) /
    ''' 100 wide. This width rule is the one the bordered row routines use; it does not subtract the
    ''' margins the way Print_row does. An empty _teks returns 0.
    ''' </summary>
    Friend Function GetTinggiMaks(ByVal _g As Graphics, ByVal _teks As String(), ByVal _fnt As Font, ByVal _mlebar As Single, ByVal _posisi As Single()) As Single
        Dim _size As SizeF
        Dim smaks As Single = 0.0

        For i As Integer = 0 To _teks.Length - 1
            Try
                Dim wdth As Single = _mlebar * _posisi(i) / 100
                _size = _g.MeasureString(_teks(i), _fnt, wdth)
                If _size.Height > smaks Then smaks = _size.Height
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Next
        Return smaks
    End Function

    ''' <summary>
    ''' DataRow overload of GetTinggiMaks. It walks the row's ItemArray, and each item is handed to
    ''' MeasureString as an object value and converted to text by VB's implicit conversion.
    ''' </summary>
    Friend Function GetTinggiMaks(ByVal _g As Graphics, ByVal _teks As DataRow, ByVal _fnt As Font, ByVal _mlebar As Single, ByVal _posisi As Single()) As Single
        Dim _size As SizeF
        Dim smaks As Single = 0.0

        For i As Integer = 0 To _teks.ItemArray.Length - 1
            Try
                Dim wdth As Single = _mlebar * _posisi(i) / 100
                _size = _g.MeasureString(_teks(i), _fnt, wdth)
                If _size.Height > smaks Then smaks = _size.Height
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Next
        Return smaks
    End Function

    ''' <summary>
    ''' Draws a full grid row with the text padded 10 pixels above and below, a vertical line at
    ''' every column boundary, and lines along the top and bottom. The cursor ends at the bottom
    ''' line.
    ''' </summary>
    Friend Sub Print_row_border(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect As Rectangle

        ' The row height is found before anything is drawn, so every cell gets the same box height
        ' and all vertical lines reach the same depth.
        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        ' Top padding: the text starts 10 pixels below the row's top line.
        curY += 10

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            ' Each cell's text box is inset 2 pixels on each side so the text does not touch the
            ' vertical lines, and every box uses the shared row height.
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        curX = _mKiri
        ' The lines follow _posisi and not _teks. One line is drawn at the left edge of each
        ' column, and the line after the loop closes the right edge at _mKiri plus the sum of the
        ' widths.
        For i As Integer = 0 To _posisi.Length - 1
            _g.DrawLine(pelek, curX, curY - 10, curX, curY + smaks + 10)
            curX += _mLebar * _posisi(i) / 100
        Next
        _g.DrawLine(pelek, curX, curY - 10, curX, curY + smaks + 10)
        _g.DrawLine(pelek, _mKiri, curY - 10, curX, curY - 10)
        ' Example: curY = 100 and smaks = 14 put the text at 110, the top line at 100 and the
        ' bottom line at 134, and curY ends at 134. Each row is therefore smaks + 20 tall and
        ' shares its top line with the previous row's bottom line.
        curY += CInt(smaks)
        curY += 10
        _g.DrawLine(pelek, _mKiri, curY, curX, curY)
    End Sub

    ''' <summary>
    ''' Same padding and text layout as Print_row_border, but the only line drawn is a rule under
    ''' the row; there is no top line and there are no column lines.
    ''' </summary>
    Friend Sub Print_row_garis(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                        ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 10

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        ' This loop only adds up the column widths to find where the underline ends. Widths that
        ' sum to 100 end it at _mKiri + _mLebar.
        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            curX += _mLebar * _posisi(i) / 100
        Next
        curY += CInt(smaks)
        curY += 10
        _g.DrawLine(pelek, _mKiri, curY, curX, curY)
    End Sub

    ''' <summary>
    ''' DataRow overload of Print_row_garis. It takes one cell per ItemArray entry, so _posisi and
    ''' _sf need at least that many entries.
    ''' </summary>
    Friend Sub Print_row_garis(ByVal _g As Graphics, ByVal _teks As DataRow, ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                        ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 10

        For i As Integer = 0 To _teks.ItemArray.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            curX += _mLebar * _posisi(i) / 100
        Next
        curY += CInt(smaks)
        curY += 10
        _g.DrawLine(pelek, _mKiri, curY, curX, curY)
    End Sub

    ''' <summary>
    ''' Draws a row of DataRow cells with the second cell (index 1) in blue and the others in black,
    ''' with no lines. It adds 10 pixels above the text and none below, so the cursor moves down by
    ''' 10 + smaks.
    ''' </summary>
    Friend Sub Print_row_hasil_pemeriksaan(ByVal _g As Graphics, ByVal _teks As DataRow, ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                        ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 10

        For i As Integer = 0 To _teks.ItemArray.Length - 1
            ' One brush is recoloured for each cell, and every cell other than index 1 is set back
            ' to black.
            If i = 1 Then
                sb.Color = Color.Blue
            Else
                sb.Color = Color.Black
            End If
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            curX += _mLebar * _posisi(i) / 100
        Next
        curY += CInt(smaks)
    End Sub

    ''' <summary>
    ''' Same as Print_row_garis, but every cell is filled with NavajoWhite behind its text and the
    ''' row is then underlined.
    ''' </summary>
    Friend Sub Print_row_garis_bg(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                        ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 10

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            ' The fill covers the padded cell from curY - 10 to curY + smaks + 10, the full height
            ' of the row.
            rect_bg = New Rectangle(curX, curY - 10, wdth, smaks + 20)
            _g.FillRectangle(sbRect, rect_bg)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        ' w holds the right end of the underline. It equals the sum of the column widths added to
        ' _mKiri, and stays at _mKiri when _posisi is empty.
        Dim w As Single = _mKiri
        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            curX += _mLebar * _posisi(i) / 100
            w = curX
        Next
        curY += CInt(smaks)
        curY += 10
        _g.DrawLine(pelek, _mKiri, curY, w, curY)
    End Sub

    ''' <summary>
    ''' Grid row like the first Print_row_border, but the NavajoWhite cell fill is drawn only when
    ''' _pake_bg is True.
    ''' </summary>
    Friend Sub Print_row_border(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer, ByVal _pake_bg As Boolean)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 10

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            If _pake_bg Then
                rect_bg = New Rectangle(curX, curY - 10, wdth, smaks + 20)
                _g.FillRectangle(sbRect, rect_bg)
            End If
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        Dim w As Single = _mKiri
        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            _g.DrawLine(pelek, curX, curY - 10, curX, curY + smaks + 10)
            curX += _mLebar * _posisi(i) / 100
            w = curX
        Next
        _g.DrawLine(pelek, curX, curY - 10, curX, curY + smaks + 10)
        _g.DrawLine(pelek, _mKiri, curY - 10, w, curY - 10)
        curY += CInt(smaks)
        curY += 10
        _g.DrawLine(pelek, _mKiri, curY, w, curY)
    End Sub

    ''' <summary>
    ''' Compact grid row: the same structure as Print_row_border with the Boolean fill, but with 3
    ''' pixels of padding above and below, so each row is smaks + 6 tall.
    ''' </summary>
    Friend Sub Print_row_border_padat(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer, ByVal _pake_bg As Boolean)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 3

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            If _pake_bg Then
                ' The fill spans curY - 3 to curY + smaks + 3, matching the vertical lines.
                rect_bg = New Rectangle(curX, curY - 3, wdth, smaks + 6)
                _g.FillRectangle(sbRect, rect_bg)
            End If
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        Dim w As Single = _mKiri
        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            _g.DrawLine(pelek, curX, curY - 3, curX, curY + smaks + 3)
            curX += _mLebar * _posisi(i) / 100
            w = curX
        Next
        _g.DrawLine(pelek, curX, curY - 3, curX, curY + smaks + 3)
        _g.DrawLine(pelek, _mKiri, curY - 3, w, curY - 3)
        curY += CInt(smaks)
        curY += 3
        _g.DrawLine(pelek, _mKiri, curY, w, curY)
    End Sub

    ''' <summary>
    ''' Grid row with 6 pixels of padding above and below, so each row is smaks + 12 tall. The lines
    ''' run from curY - 6 to curY + smaks + 6.
    ''' </summary>
    Friend Sub Print_row_border_longgar(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer, ByVal _pake_bg As Boolean)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 6

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            If _pake_bg Then
                ' The fill starts 3 pixels above the text and is smaks + 12 tall.
                rect_bg = New Rectangle(curX, curY - 3, wdth, smaks + 12)
                _g.FillRectangle(sbRect, rect_bg)
            End If
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        Dim w As Single = _mKiri
        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            _g.DrawLine(pelek, curX, curY - 6, curX, curY + smaks + 6)
            curX += _mLebar * _posisi(i) / 100
            w = curX
        Next
        _g.DrawLine(pelek, curX, curY - 6, curX, curY + smaks + 6)
        _g.DrawLine(pelek, _mKiri, curY - 6, w, curY - 6)
        curY += CInt(smaks)
        curY += 6
        _g.DrawLine(pelek, _mKiri, curY, w, curY)
    End Sub

    ''' <summary>
    ''' Grid row with 6-pixel padding in which each cell is passed through the one-argument Kuformat
    ''' before drawing. The row height still comes from GetTinggiMaks, which measures the raw
    ''' strings.
    ''' </summary>
    Friend Sub Print_row_border_longgar_format(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer, ByVal _pake_bg As Boolean)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 6

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            ' The one-argument Kuformat groups whole numbers above 999; for example, "25000" is
            ' drawn as "25.000".
            size_string = _g.MeasureString(Kuformat(_teks(i)), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            If _pake_bg Then
                rect_bg = New Rectangle(curX, curY - 3, wdth, smaks + 12)
                _g.FillRectangle(sbRect, rect_bg)
            End If
            string_format.Alignment = _sf(i)
            _g.DrawString(Kuformat(_teks(i)), fnt, sb, rect, string_format)
            curX += wdth
        Next

        Dim w As Single = _mKiri
        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            _g.DrawLine(pelek, curX, curY - 6, curX, curY + smaks + 6)
            curX += _mLebar * _posisi(i) / 100
            w = curX
        Next
        _g.DrawLine(pelek, curX, curY - 6, curX, curY + smaks + 6)
        _g.DrawLine(pelek, _mKiri, curY - 6, w, curY - 6)
        curY += CInt(smaks)
        curY += 6
        _g.DrawLine(pelek, _mKiri, curY, w, curY)
    End Sub


    ''' <summary>
    ''' Grid row with 6-pixel padding in which each cell is passed through FormatRibuan before
    ''' drawing. As in the Kuformat variant, the row height is measured from the unformatted text.
    ''' </summary>
    Friend Sub Print_row_border_longgar_format_ribuan(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer, ByVal _pake_bg As Boolean)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.NavajoWhite)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 6

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            ' For example, "1250000" is drawn as "1.250.000", and text containing a dot is drawn
            ' as currency.
            size_string = _g.MeasureString(FormatRibuan(_teks(i)), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            If _pake_bg Then
                rect_bg = New Rectangle(curX, curY - 3, wdth, smaks + 12)
                _g.FillRectangle(sbRect, rect_bg)
            End If
            string_format.Alignment = _sf(i)
            _g.DrawString(FormatRibuan(_teks(i)), fnt, sb, rect, string_format)
            curX += wdth
        Next

        Dim w As Single = _mKiri
        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            _g.DrawLine(pelek, curX, curY - 6, curX, curY + smaks + 6)
            curX += _mLebar * _posisi(i) / 100
            w = curX
        Next
        _g.DrawLine(pelek, curX, curY - 6, curX, curY + smaks + 6)
        _g.DrawLine(pelek, _mKiri, curY - 6, w, curY - 6)
        curY += CInt(smaks)
        curY += 6
        _g.DrawLine(pelek, _mKiri, curY, w, curY)
    End Sub

    ''' <summary>
    ''' Grid row with 10-pixel padding in which every cell is always filled with the given colour,
    ''' instead of the optional NavajoWhite fill.
    ''' </summary>
    Friend Sub Print_row_border(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer, ByVal _warna_bg As Color)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(_warna_bg)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 10

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            rect_bg = New Rectangle(curX, curY - 10, wdth, smaks + 20)
            _g.FillRectangle(sbRect, rect_bg)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        Dim w As Single = _mKiri
        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            _g.DrawLine(pelek, curX, curY - 10, curX, curY + smaks + 10)
            curX += _mLebar * _posisi(i) / 100
            w = curX
        Next
        _g.DrawLine(pelek, curX, curY - 10, curX, curY + smaks + 10)
        _g.DrawLine(pelek, _mKiri, curY - 10, w, curY - 10)
        curY += CInt(smaks)
        curY += 10
        _g.DrawLine(pelek, _mKiri, curY, w, curY)
    End Sub

    ''' <summary>
    ''' Draws the cells with the 2-pixel side inset and the shared row height, but with no padding
    ''' and no lines. The cursor moves down by exactly the tallest cell.
    ''' </summary>
    Friend Sub Print_row_la_border(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                        ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        curX = _mKiri
        For i As Integer = 0 To _posisi.Length - 1
            curX += _mLebar * _posisi(i) / 100
        Next
        curY += CInt(smaks)
    End Sub
#End Region

#Region "PRINT KOTAK"
    ''' <summary>
    ''' Draws the row with 10-pixel padding inside one outer box, with no lines between columns.
    ''' When _pake_bg is True, each cell is filled with Silver.
    ''' </summary>
    Friend Sub Print_row_kotak(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer, ByVal _pake_bg As Boolean)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.Silver)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 10

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            If _pake_bg Then
                rect_bg = New Rectangle(curX, curY - 10, wdth, smaks + 20)
                _g.FillRectangle(sbRect, rect_bg)
            End If
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        ' The left side sits at _mKiri and the right side at curX, which is the sum of the drawn
        ' widths. The box width therefore follows the number of _teks entries, not the number of
        ' _posisi entries.
        _g.DrawLine(pelek, _mKiri, curY - 10, _mKiri, curY + smaks + 10)
        _g.DrawLine(pelek, curX, curY - 10, curX, curY + smaks + 10)
        _g.DrawLine(pelek, _mKiri, curY - 10, curX, curY - 10)
        curY += CInt(smaks)
        curY += 10
        _g.DrawLine(pelek, _mKiri, curY, curX, curY)
    End Sub

    ''' <summary>
    ''' Outer-box row in which every cell is always filled with the given colour.
    ''' </summary>
    Friend Sub Print_row_kotak(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer, ByVal _warna_bg As Color)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(_warna_bg)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 10

        For i As Integer = 0 To _teks.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            rect_bg = New Rectangle(curX, curY - 10, wdth, smaks + 20)
            _g.FillRectangle(sbRect, rect_bg)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        _g.DrawLine(pelek, _mKiri, curY - 10, _mKiri, curY + smaks + 10)
        _g.DrawLine(pelek, curX, curY - 10, curX, curY + smaks + 10)
        _g.DrawLine(pelek, _mKiri, curY - 10, curX, curY - 10)
        curY += CInt(smaks)
        curY += 10
        _g.DrawLine(pelek, _mKiri, curY, curX, curY)
    End Sub

    ''' <summary>
    ''' DataRow overload of the Silver-fill Print_row_kotak. Its cells come from ItemArray.
    ''' </summary>
    Friend Sub Print_row_kotak(ByVal _g As Graphics, ByVal _teks As DataRow, ByVal _posisi As Single(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer, ByVal _pake_bg As Boolean)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim sbRect As New SolidBrush(Color.Silver)
        Dim pelek As New Pen(sb, 1)
        Dim size_string As SizeF
        Dim rect, rect_bg As Rectangle

        Dim smaks As Single = GetTinggiMaks(_g, _teks, fnt, _mLebar, _posisi)
        Dim curX As Single = _mKiri

        curY += 10

        For i As Integer = 0 To _teks.ItemArray.Length - 1
            Dim wdth As Single = _mLebar * _posisi(i) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX + 2, curY, wdth - 4, smaks)
            If _pake_bg Then
                rect_bg = New Rectangle(curX, curY - 10, wdth, smaks + 20)
                _g.FillRectangle(sbRect, rect_bg)
            End If
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)
            curX += wdth
        Next

        _g.DrawLine(pelek, _mKiri, curY - 10, _mKiri, curY + smaks + 10)
        _g.DrawLine(pelek, curX, curY - 10, curX, curY + smaks + 10)
        _g.DrawLine(pelek, _mKiri, curY - 10, curX, curY - 10)
        curY += CInt(smaks)
        curY += 10
        _g.DrawLine(pelek, _mKiri, curY, curX, curY)
    End Sub
#End Region

#Region "PRINT DGV"
    ''' <summary>
    ''' Draws a row the same way as Print_row, but with whole-number percentages. Cell widths come
    ''' from _mLebar minus twice _mKiri, and the cursor moves down by the tallest wrapped cell.
    ''' </summary>
    Friend Sub Print_dgv(ByVal _g As Graphics, ByVal _teks As String(), ByVal _posisi As Integer(), ByVal fnt As Font, ByVal _sf As StringAlignment(),
                         ByVal _mKiri As Single, ByVal _mLebar As Single, ByVal _nmFont As String, ByRef curY As Integer)
        Dim string_format As New StringFormat
        Dim sb As New SolidBrush(Color.Black)
        Dim size_string As SizeF
        Dim rect As Rectangle

        Dim smaks As Integer = 0
        Dim curX As Single = _mKiri
        For i As Integer = 0 To _teks.Length - 1
            ' "/" is floating-point division here, and the result is rounded into an Integer. For
            ' example, (600 - 30) * 15 / 100 = 85.5 rounds to 86.
            Dim wdth As Integer = ((_mLebar - (_mKiri * 2)) * _posisi(i)) / 100
            size_string = _g.MeasureString(_teks(i), fnt, wdth)
            rect = New Rectangle(curX, curY, wdth, size_string.Height)
            string_format.Alignment = _sf(i)
            _g.DrawString(_teks(i), fnt, sb, rect, string_format)

            curX += wdth
            If size_string.Height > smaks Then smaks = size_string.Height
        Next
        curY += smaks
    End Sub

    ''' <summary>
    ''' Returns the header text of the visible columns in the order of the Columns collection, not
    ''' their on-screen display order.
    ''' </summary>
    Friend Function GetDGVHeader(ByVal _dgna As DataGridView) As String()
        Dim lst As New List(Of String)
        For i As Integer = 0 To _dgna.ColumnCount - 1
            If _dgna.Columns(i).Visible Then lst.Add(_dgna.Columns(i).HeaderText)
        Next
        Return lst.ToArray
    End Function

    ''' <summary>
    ''' Each visible column's width as a percentage of the whole control's width. For example, a
    ''' 150-pixel column in a 600-pixel grid gives 25.
    ''' </summary>
    Friend Function GetDGVPos(ByVal _dgna As DataGridView) As Single()
        Dim lst As New List(Of Single)
        For i As Integer = 0 To _dgna.ColumnCount - 1
            If _dgna.Columns(i).Visible Then lst.Add((_dgna.Columns(i).Width / _dgna.Width) * 100)
        Next
        Return lst.ToArray
    End Function

    Friend Function GetDGVAlligment(ByVal _dgna As DataGridView) As StringAlignment()
        Dim lst As New List(Of StringAlignment)
        For i As Integer = 0 To _dgna.ColumnCount - 1
            ' The cell alignment of each visible column: left is Near, centre Center, right Far.
            If _dgna.Columns(i).Visible Then
                ' InheritedStyle is used so that alignment set on the grid's default styles counts
                ' too. NotSet and all Left values fall through to Near.
                Select Case _dgna.Columns(i).InheritedStyle.Alignment
                    Case DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter
                        lst.Add(StringAlignment.Center)
                    Case DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                        lst.Add(StringAlignment.Far)
                    Case Else
                        lst.Add(StringAlignment.Near)
                End Select
            End If
        Next
        Return lst.ToArray
    End Function

    ''' <summary>
    ''' Copies the grid's cell text into a jagged array with one inner array per row, holding only
    ''' the visible columns in collection order. String-typed columns are kept as they are, and
    ''' every other column goes through Kuformat.
    ''' </summary>
    Friend Function GetDGVIsi(ByVal _dgna As DataGridView) As String()()
        Dim lst1(_dgna.RowCount - 1) As List(Of String)
        Dim hasil As String()()

        For i As Integer = 0 To _dgna.RowCount - 1
            lst1(i) = New List(Of String)
            For j As Integer = 0 To _dgna.ColumnCount - 1
                If _dgna.Columns(j).Visible Then
                    ' For example, an Integer column holding 1500 becomes "1.500", while a String
                    ' column holding "1500" stays "1500".
                    If _dgna.Columns(j).ValueType Is GetType(String) Then
                        lst1(i).Add(_dgna(j, i).Value.ToString)
                    Else
                        lst1(i).Add(Kuformat(_dgna(j, i).Value.ToString))
                    End If
                End If
            Next
        Next

        ' The outer array gets one slot per row, and each inner array is sized to that row's list.
        ' A grid with no rows yields an empty array.
        Erase hasil
        ReDim hasil(_dgna.RowCount - 1)
        For i As Integer = 0 To _dgna.RowCount - 1
            ReDim hasil(i)(lst1(i).Count - 1)
            For j As Integer = 0 To lst1(i).Count - 1
                hasil(i)(j) = lst1(i)(j)
            Next
        Next

        Return hasil
    End Function

    ''' <summary>
    ''' Same row-by-row copy of the visible cells as GetDGVIsi, but every value keeps its plain
    ''' ToString text. Formatting is left to the caller, for example FormatRibuan in
    ''' Print_row_border_longgar_format_ribuan.
    ''' </summary>
    Friend Function GetDGVIsiRibuan(ByVal _dgna As DataGridView) As String()()
        Dim lst1(_dgna.RowCount - 1) As List(Of String)
        Dim hasil As String()()

        For i As Integer = 0 To _dgna.RowCount - 1
            lst1(i) = New List(Of String)
            For j As Integer = 0 To _dgna.ColumnCount - 1
                If _dgna.Columns(j).Visible Then lst1(i).Add(_dgna(j, i).Value.ToString)
            Next
        Next

        Erase hasil
        ReDim hasil(_dgna.RowCount - 1)
        For i As Integer = 0 To _dgna.RowCount - 1
            ReDim hasil(i)(lst1(i).Count - 1)
            For j As Integer = 0 To lst1(i).Count - 1
                hasil(i)(j) = lst1(i)(j)
            Next
        Next

        Return hasil
    End Function


    ''' <summary>
    ''' Returns every column name of the table in column order; hidden columns are not filtered out
    ''' here.
    ''' </summary>
    Friend Function GetTabelHeader(ByVal dtna As DataTable) As String()
        Dim lst As New List(Of String)
        For i As Integer = 0 To dtna.Columns.Count - 1
            lst.Add(dtna.Columns(i).ColumnName)
        Next
        Return lst.ToArray
    End Function

    ''' <summary>
    ''' Copies every cell of the table into a jagged array, one inner array per row, passing each
    ''' value through the one-argument Kuformat.
    ''' </summary>
    Friend Function GetIsiTabel(ByVal dtna As DataTable) As String()()
        Dim lst1(dtna.Rows.Count - 1) As List(Of String)
        Dim hasil As String()()

        For i As Integer = 0 To dtna.Rows.Count - 1
            lst1(i) = New List(Of String)
            For j As Integer = 0 To dtna.Columns.Count - 1
                lst1(i).Add(Kuformat(dtna(i)(j).ToString))
            Next
        Next

        Erase hasil
        ReDim hasil(dtna.Rows.Count - 1)
        For i As Integer = 0 To dtna.Rows.Count - 1
            ReDim hasil(i)(lst1(i).Count - 1)
            For j As Integer = 0 To lst1(i).Count - 1
                hasil(i)(j) = lst1(i)(j)
            Next
        Next

        Return hasil
    End Function

#End Region

    ''' <summary>
    ''' Scales the image to exactly lebar by tinggi pixels, without keeping the aspect ratio, and
    ''' returns a new Bitmap.
    ''' </summary>
    Friend Function ResizeGambar(ByVal gambarna As Image, ByVal lebar As Integer, ByVal tinggi As Integer) As Image
        Dim bitmapna As New Bitmap(gambarna, New Size(lebar, tinggi))
        Return bitmapna
    End Function

    ''' <summary>
    ''' Writes the margins in the tab-separated order left, right, top, bottom that
    ''' InitPrinterSetting reads. It does not update marginKiri and the other fields, so the new
    ''' values take effect on the next InitPrinterSetting call.
    ''' </summary>
    Friend Sub SimpanMargin(ByVal ki As Integer, ByVal ka As Integer, ByVal a As Integer, ByVal b As Integer)
        Dim smg As String = ki.ToString & vbTab & ka.ToString & vbTab & a.ToString & vbTab & b.ToString
        File.WriteAllText(pathMargin, smg)
    End Sub

    ''' <summary>
    ''' Right-aligns text in a field gedanna characters wide by padding it on the left with spaces.
    ''' Text that is not numeric is padded unchanged, and nonzero whole numbers are grouped with
    ''' dots first.
    ''' </summary>
    Friend Function Kuformat(ByVal isidekah As String, ByVal gedanna As Integer) As String
        Dim hasil As String = isidekah
        Dim charna As Char = " "c
        If Not IsNumeric(hasil) Then
            hasil = hasil.PadLeft(gedanna, charna)
            Return hasil
        End If

        Dim nilai As Integer = 0
        Try
            nilai = CInt(isidekah)
        Catch : End Try
        ' Example: "2500" with width 8 becomes "2.500" and then "   2.500". When the value is zero
        ' or CInt could not convert it, the original text is padded as it is. The "0,0" pattern
        ' always prints at least two digits, so 7 becomes "07".
        If nilai <> 0 Then hasil = CLng(nilai).ToString("0,0", idID)
        hasil = hasil.PadLeft(gedanna, charna)
        Return hasil
    End Function

    ''' <summary>
    ''' Trims the text and left-pads it to gedanna characters without any number formatting. For
    ''' example, " 12 " with width 5 becomes "   12".
    ''' </summary>
    Friend Function Kuformat(ByVal isidekah As String, ByVal gedanna As Integer, ByVal enggo As Boolean) As String
        Dim hasil As String = isidekah.Trim
        Dim charna As Char = " "c
        hasil = hasil.PadLeft(gedanna, charna)
        Return hasil
    End Function

    ''' <summary>
    ''' Groups whole numbers above 999 with dots. Text that is not numeric, and numbers of 999 or
    ''' less, are returned unchanged.
    ''' </summary>
    Friend Function Kuformat(ByVal isidekah As String) As String
        Dim hasil As String = isidekah
        If Not IsNumeric(hasil) Then
            Return hasil
        End If

        Dim nilai As Integer = 0
        Try
            nilai = CInt(isidekah)
        Catch : End Try
        ' Example: "1500" gives "1.500", while "999" and negative numbers keep their original
        ' text. Values that CInt cannot convert leave nilai at 0, so their text is returned as it
        ' is.
        If nilai > 999 Then hasil = CDbl(nilai).ToString("0,0", idID)

        Return hasil
    End Function

    ''' <summary>
    ''' Formats numeric text: values with a dot are formatted as currency, and whole numbers above
    ''' 999 are grouped with dots. Text that is not numeric comes back unchanged.
    ''' </summary>
    Friend Function FormatRibuan(ByVal isidekah As String) As String
        If Not IsNumeric(isidekah) Then Return isidekah
        ' Any text containing a dot has the dot replaced by tandaKoma, is parsed as a Double and
        ' is formatted as currency. The currency symbol and decimal places come from the current
        ' culture, not from idID.
        If isidekah.Contains(".") Then Return CDbl(isidekah.Replace(".", tandaKoma)).ToString("C", Globalization.CultureInfo.CurrentCulture)
        Dim nilai As Integer = 0
        Try
            nilai = CInt(isidekah)
        Catch : End Try
        ' Whole numbers above 999 are grouped with idID. Smaller numbers, and values CInt could
        ' not convert, return the original string.
        If nilai > 999 Then Return CLng(nilai).ToString("0,0", idID)
        Return isidekah
    End Function

End Module
