''' <summary>
''' Lets an operator list be edited in a grid bound directly to the shared DtOperator table, sized
''' to match FmKioskSetup's window. Add, Update and Delete each change that table and then call T2F
''' to write it to PathDtOperator as tab-separated text, so every accepted change is saved at once.
''' Before writing, Add and Update reject an empty field, the reserved name "Admin", or a name or
''' password already in the table.
''' </summary>
Public Class FmOperatorKioskSetup
    Private Sub FmOperatorKioskSetup_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Text = Application.ProductName
        ' The form takes FmKioskSetup's position and size, so it covers the same screen area.
        Me.Bounds = FmKioskSetup.Bounds

        ' "/" divides as floating point and the result becomes an Integer on assignment, e.g.
        ' width 1024 and panel 600 give Left 212.
        PanelUtama.Left = (Me.Width - PanelUtama.Width) / 2
        PanelUtama.Top = (Me.Height - PanelUtama.Height) / 2

        ' Pins Cancel to the panel's top-right corner with a 10-pixel margin.
        btnCancel.Left = PanelUtama.Width - btnCancel.Width - 10
        btnCancel.Top = 10

        ' Because of this binding, cell values written below go straight into DtOperator rows;
        ' column 0 holds the name and column 1 the password.
        dgvOperator.DataSource = DtOperator
        dgvOperator.Columns(0).Width = (dgvOperator.Width / 2) - 10
        dgvOperator.Columns(1).Width = (dgvOperator.Width / 2) - 10

    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        ' Nothing happens unless IndeksDGV gives a row index of zero or more.
        Dim Nomor = IndeksDGV(dgvOperator)
        If Nomor > -1 Then
            If tbNama.Text.Length <= 0 Then
                MsgBox("Isikan nama operator!")
                tbNama.Select()
            ElseIf tbPassword.Text.Length <= 0 Then
                MsgBox("Isikan password operator!")
                tbPassword.Select()
            Else
                ' Uniqueness is checked only for a changed value, so a row never clashes with its
                ' own unchanged name or password.
                If tbNama.Text <> dgvOperator.Item(0, Nomor).Value.ToString Then ' Nama baru
                    ' The text is placed inside quotes in a DataTable filter expression after
                    ' passing through SafeFilter.
                    If tbNama.Text = "Admin" OrElse DtOperator.Select("OperatorName ='" & SafeFilter(tbNama.Text) & "'").Length > 0 Then
                        MsgBox("Nama operator harus unik!")
                        tbNama.Select()
                        Exit Sub
                    Else
                        If tbPassword.Text <> dgvOperator.Item(1, Nomor).Value.ToString Then ' Password baru
                            If DtOperator.Select("Password ='" & SafeFilter(tbPassword.Text) & "'").Length > 0 Then
                                MsgBox("Password operator harus unik!")
                                tbPassword.Select()
                                Exit Sub
                            Else
                                ' The name and password are both changed, and then the whole table
                                ' is saved.
                                dgvOperator.Item(0, Nomor).Value = tbNama.Text
                                dgvOperator.Item(1, Nomor).Value = tbPassword.Text
                                T2F(PathDtOperator, vbTab, DtOperator)
                            End If
                        Else
                            dgvOperator.Item(0, Nomor).Value = tbNama.Text
                            T2F(PathDtOperator, vbTab, DtOperator)
                        End If
                    End If
                Else
                    ' The name is unchanged, so only a new password is checked and stored; an
                    ' identical password saves nothing.
                    If tbPassword.Text <> dgvOperator.Item(1, Nomor).Value.ToString Then ' Password baru
                        If DtOperator.Select("Password ='" & SafeFilter(tbPassword.Text) & "'").Length > 0 Then
                            MsgBox("Password operator harus unik!")
                            tbPassword.Select()
                        Else
                            dgvOperator.Item(1, Nomor).Value = tbPassword.Text
                            T2F(PathDtOperator, vbTab, DtOperator)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If tbNama.Text.Length <= 0 Then
            MsgBox("Isikan nama operator!")
            tbNama.Select()
        ElseIf tbPassword.Text.Length <= 0 Then
            MsgBox("Isikan password operator!")
            tbPassword.Select()
        Else
            If tbNama.Text = "Admin" Then
                MsgBox("Nama operator harus unik!")
                tbNama.Select()
                Exit Sub
            ElseIf DtOperator.Select("OperatorName ='" & SafeFilter(tbNama.Text) & "'").Length > 0 Then
                MsgBox("Nama operator harus unik!")
                tbNama.Select()
                Exit Sub
            ElseIf DtOperator.Select("Password ='" & SafeFilter(tbPassword.Text) & "'").Length > 0 Then
                MsgBox("Password operator harus unik!")
                tbPassword.Select()
                Exit Sub
            Else
                ' Values follow the column order: name, then password.
                DtOperator.Rows.Add(tbNama.Text, tbPassword.Text)
                T2F(PathDtOperator, vbTab, DtOperator)
            End If
        End If
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim Nomor = IndeksDGV(dgvOperator)
        If Nomor > -1 Then
            ' The row is reached through its DataRowView, so the right row is deleted even if the
            ' grid's order differs from the table's.
            DtOperator.Rows.Remove(CType(dgvOperator.Rows(Nomor).DataBoundItem, DataRowView).Row)
            T2F(PathDtOperator, vbTab, DtOperator)
        End If
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closes without saving, since each earlier change was already written.
        Me.Close()
    End Sub
End Class
