' Lets the user edit the receipt print settings kept in row 0 of dtReceiptn. Load fills the
' printer and font lists and copies the row's eleven columns into the controls. Apply writes the
' controls back into those same columns as strings, passes the table to T2F with
' modul_printer.pathReceiptn and a tab, then closes. Cancel closes without changing the row. The
' manual checkbox enables the margin group, both at load and on click.
Imports System.Drawing.Printing

Public Class FmReceiptnSetup

    Private Sub FmReceiptnSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbPrinter.Items.Clear()
        For i As Integer = 0 To PrinterSettings.InstalledPrinters.Count - 1
            cmbPrinter.Items.Add(PrinterSettings.InstalledPrinters(i))
        Next
        ' If the stored printer is not installed, the first installed printer is selected instead.
        ' With no printers the list stays empty, and Apply then leaves column 0 unchanged.
        If cmbPrinter.Items.Contains(dtReceiptn(0)(0).ToString) = True Then
            cmbPrinter.Text = dtReceiptn(0)(0).ToString
        Else
            If cmbPrinter.Items.Count > 0 Then cmbPrinter.SelectedIndex = 0
        End If

        cmbFont.Items.Clear()
        For i As Integer = 0 To listFont.Count - 1
            cmbFont.Items.Add(listFont(i))
        Next
        If cmbFont.Items.Contains(dtReceiptn(0)(1).ToString) = True Then
            cmbFont.Text = dtReceiptn(0)(1).ToString
        Else
            If cmbFont.Items.Count > 0 Then cmbFont.SelectedIndex = 0
        End If

        If dtReceiptn(0)(2).ToString = "1" Then
            cbManual.Checked = True
            gbMargin.Enabled = True
        Else
            cbManual.Checked = False
            gbMargin.Enabled = False
        End If

        ' Each number loads in its own Try. A non-numeric string, or a value outside a control's
        ' Minimum and Maximum, leaves only that control at its default while the later fields
        ' still load.
        Try
            nupWidth.Value = CInt(dtReceiptn(0)(3).ToString)
        Catch ex As Exception

        End Try

        Try
            nupHeight.Value = CInt(dtReceiptn(0)(4).ToString)
        Catch ex As Exception

        End Try


        Try
            nupTop.Value = CInt(dtReceiptn(0)(5).ToString)
        Catch ex As Exception

        End Try


        Try
            nupLeft.Value = CInt(dtReceiptn(0)(6).ToString)
        Catch ex As Exception

        End Try

        Try
            nupRight.Value = CInt(dtReceiptn(0)(7).ToString)
        Catch ex As Exception

        End Try

        Try
            nupBottom.Value = CInt(dtReceiptn(0)(8).ToString)
        Catch ex As Exception

        End Try

        Try
            nupFontSize.Value = CInt(dtReceiptn(0)(9).ToString)
        Catch ex As Exception

        End Try

        ' Column 10 holds "0" for auto and "1" for confirm. Any other value, including empty,
        ' selects no printing, which Apply saves as "2".
        If dtReceiptn(0)(10).ToString = "0" Then
            rbAuto.Checked = True
        ElseIf dtReceiptn(0)(10).ToString = "1" Then
            rbConfirm.Checked = True
        Else
            rbNoPrint.Checked = True
        End If

    End Sub



    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If cmbPrinter.Items.Count > 0 Then dtReceiptn(0)(0) = cmbPrinter.SelectedItem.ToString
        If cmbFont.Items.Count > 0 Then dtReceiptn(0)(1) = cmbFont.SelectedItem.ToString
        If cbManual.Checked = True Then
            dtReceiptn(0)(2) = "1"
        Else
            dtReceiptn(0)(2) = "0"
        End If
        ' The Decimal values are saved as text, and Load reads them back with CInt.
        dtReceiptn(0)(3) = nupWidth.Value.ToString
        dtReceiptn(0)(4) = nupHeight.Value.ToString
        dtReceiptn(0)(5) = nupTop.Value.ToString
        dtReceiptn(0)(6) = nupLeft.Value.ToString
        dtReceiptn(0)(7) = nupRight.Value.ToString
        dtReceiptn(0)(8) = nupBottom.Value.ToString
        dtReceiptn(0)(9) = nupFontSize.Value.ToString
        If rbAuto.Checked = True Then
            dtReceiptn(0)(10) = "0"
        ElseIf rbConfirm.Checked = True Then
            dtReceiptn(0)(10) = "1"
        Else
            dtReceiptn(0)(10) = "2"
        End If

        T2F(modul_printer.pathReceiptn, vbTab, dtReceiptn)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Setting Checked in code does not raise Click, so Load sets gbMargin itself. Here the group
    ''' follows the state the click has just produced.
    ''' </summary>
    Private Sub CbManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbManual.Click
        If cbManual.Checked = True Then
            gbMargin.Enabled = True
        Else
            gbMargin.Enabled = False
        End If
    End Sub


End Class
