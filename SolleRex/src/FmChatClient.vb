' Lays a chat panel over FormGrid's playlist and binds the shared DtPesanChat table to a grid,
' showing only the message column and styling rows by sender. Sending copies the text box into
' _pesan_yang_dikirim and runs BGWKirimPesan, which sends the URL-encoded message to UrlServer
' with an HTTP GET and keeps the reply in tResponServer. On completion a "Me" row is inserted at
' the top, marked as failed unless the reply was OK. The send button stays disabled while a send
' is running, so the two shared fields serve one message at a time.
Imports SolleRex.Modul

''' <summary>
''' Chat panel laid over FormGrid's playlist; shows DtPesanChat with newest messages on top.
''' </summary>
Public Class FmChatClient
    Dim ListTblKbdKitik As List(Of Button)
    Dim LbrKbdKtk As Int32 = 100
    Friend JumlahChatBaru As Int32 = 0
    Dim _pesan_yang_dikirim As String = ""
    Dim tResponServer As String = ""
    Private Sub FmChatClient_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Bounds copy FormGrid's playlist panels, so that form must already be laid out.
        Me.Left = FormGrid.Left + FormGrid.PanelTabelPlayList.Left
        Me.Width = FormGrid.PanelTabelPlayList.Width
        Me.Top = FormGrid.PanelTombolPlayList.Top
        Me.Height = FormGrid.PanelTabelPlayList.Bottom - Me.Top
        PanelChat.Left = 10
        PanelChat.Width = Me.Width - 20
        PanelChat.Height = Me.Height - PanelChat.Top - 10
        TextBoxPesan.Width = PanelChat.Width
        DGVChat.Width = PanelChat.Width
        DGVChat.Height = PanelChat.Height - DGVChat.Top - 10
        BtnClose.Left = PanelChat.Width - BtnClose.Width

        DGVChat.DataSource = DtPesanChat
        ' Columns 0 and 1 hold the sender tag and the timestamp, as the rows built in
        ' RunWorkerCompleted show. Only the text in column 2 is visible.
        DGVChat.Columns.Item(0).Visible = False
        DGVChat.Columns.Item(1).Visible = False
        DGVChat.Columns.Item(2).Width = DGVChat.Width - 20
        SetDGVModeLayout()
        ' Opening the chat clears the new-message count and its marker on FormLayar.
        JumlahChatBaru = 0
        FormLayar.PanelBtnDorreza.Text = "..."
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonKirim_Click(sender As Object, e As EventArgs) Handles ButtonKirim.Click
        ' Blank input is rejected before any request is made.
        If TextBoxPesan.Text.Length <= 0 Then
            MsgBox("isikan pesan...")
            TextBoxPesan.Focus()
            Exit Sub
        End If
        If BGWKirimPesan.IsBusy Then Exit Sub
        ButtonKirim.Enabled = False
        ' The worker reads this field rather than the text box, so the box can be cleared at once.
        _pesan_yang_dikirim = TextBoxPesan.Text
        TextBoxPesan.Text = ""
        BGWKirimPesan.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Styles are per row, so this must run again whenever rows are added. Own messages are
    ''' left-aligned black on white, and all others are right-aligned blue on MistyRose.
    ''' </summary>
    Sub SetDGVModeLayout()
        For i As Int32 = 0 To DGVChat.Rows.Count - 1
            If DGVChat.Item(0, i).Value.ToString.Equals("Me") Then
                DGVChat.Rows.Item(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                DGVChat.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                DGVChat.Rows.Item(i).DefaultCellStyle.BackColor = Color.White
                DGVChat.Rows.Item(i).DefaultCellStyle.SelectionBackColor = Color.White
                DGVChat.Rows.Item(i).DefaultCellStyle.SelectionForeColor = Color.Black
            Else
                DGVChat.Rows.Item(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DGVChat.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Blue
                DGVChat.Rows.Item(i).DefaultCellStyle.SelectionForeColor = Color.Blue
                DGVChat.Rows.Item(i).DefaultCellStyle.BackColor = Color.MistyRose
                DGVChat.Rows.Item(i).DefaultCellStyle.SelectionBackColor = Color.MistyRose
            End If
        Next
    End Sub
    Private Sub BGWKirimPesan_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGWKirimPesan.DoWork
        ' Reset first, so a request that throws leaves an empty reply, which RunWorkerCompleted
        ' treats as a failure.
        tResponServer = ""
        ' For example, "halo dunia" becomes "halo+dunia".
        Dim tIsi As String = Web.HttpUtility.UrlEncode(_pesan_yang_dikirim)
        ' For room 3 and message "hi", the request path is UrlServer &
        ' "pesan_dari_room.htm?id=3=hi".
        Dim _FILE As String = UrlServer & "pesan_dari_room.htm?id=" & IndeksRoom.ToString & "=" & tIsi
        Using MyWebClient As New Net.WebClient
            Try
                tResponServer = MyWebClient.DownloadString(_FILE)
            Catch

            End Try

        End Using
    End Sub

    Private Sub BGWKirimPesan_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWKirimPesan.RunWorkerCompleted
        Dim row As DataRow = DtPesanChat.NewRow
        row(0) = "Me"
        row(1) = Now.ToString("yyyy-MM-dd HH:mm:ss")
        ' ToUpper makes the check case-insensitive, so "ok" also counts as success.
        If tResponServer.ToUpper.Equals("OK") Then
            row(2) = _pesan_yang_dikirim
        Else
            row(2) = "Gagal terkirim : " & _pesan_yang_dikirim
        End If
        ' Inserting at index 0 keeps the newest message at the top of the grid.
        DtPesanChat.Rows.InsertAt(row, 0)
        SetDGVModeLayout()
        ButtonKirim.Enabled = True
    End Sub

End Class
