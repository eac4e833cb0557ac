''' <summary>
''' Fills a form's panels with display rows and keyboard keys. AturTampilan stacks DataGridKu rows
''' in a song panel and a playlist panel, and keeps them in ListGridLagu and ListGridPlayList, where
''' each index is the row's position from the top. SetBGKibodValhalla fills a keyboard panel with
''' buttons that copy the placement and visibility of FormLayar's key buttons. Row counts, row
''' heights and key images come from outside this class, so their values at call time decide the
''' layout.
''' </summary>
Public Class FormShading
    Friend ListGridLagu As List(Of DataGridKu)
    Friend ListGridPlayList As List(Of DataGridKu)
    Friend ListTombolKibod As List(Of Button)

    Private Sub FormShading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Friend Sub AturTampilan()
        ' Hides the form while the panels are rebuilt; nothing in this method sets Opacity back.
        Opacity = 0
        PanelTabelLagu.SuspendLayout()
        PanelTabelLagu.Controls.Clear()
        For Each ctrl As Control In PanelTabelLagu.Controls
            ctrl.Dispose()
        Next
        PanelTabelLagu.ResumeLayout()

        PanelTabelPlayList.SuspendLayout()
        PanelTabelPlayList.Controls.Clear()
        For Each ctrl As Control In PanelTabelPlayList.Controls
            ctrl.Dispose()
        Next
        PanelTabelPlayList.ResumeLayout()

        ' New lists are made on each call, so index i always refers to the i-th row built by this
        ' call.
        ListGridLagu = New List(Of DataGridKu)
        ListGridPlayList = New List(Of DataGridKu)

        ' Rows stack with no gap below a 10-pixel top margin. With TinggiBarisLagu = 40, row 0
        ' sits at Top 10 and row 2 at Top 90. A count of zero builds no rows.
        For i As Int32 = 0 To (JumlahBarisData - 1)
            ListGridLagu.Add(New DataGridKu)
            ' Leaves a 10-pixel margin on each side, matching Left = 10.
            ListGridLagu.Item(i).Width = PanelTabelLagu.Width - 20
            ListGridLagu.Item(i).Left = 10
            ListGridLagu.Item(i).Height = TinggiBarisLagu
            ListGridLagu.Item(i).Top = 10 + (i * (ListGridLagu.Item(i).Height))
            ListGridLagu.Item(i).LabelAtas.ForeColor = Color.Wheat
            ListGridLagu.Item(i).LabelBawah.ForeColor = Color.Wheat
            PanelTabelLagu.Controls.Add(ListGridLagu(i))
        Next
        For i As Int32 = 0 To (JumlahBarisPlaylist - 1)
            ListGridPlayList.Add(New DataGridKu)
            ' The playlist panel uses 8-pixel side margins instead.
            ListGridPlayList.Item(i).Width = PanelTabelPlayList.Width - 16
            ListGridPlayList.Item(i).Left = 8
            ListGridPlayList.Item(i).Height = TinggiBarisPlayList
            ListGridPlayList.Item(i).Top = 10 + (i * (ListGridPlayList.Item(i).Height))
            ListGridPlayList.Item(i).LabelAtas.ForeColor = Color.White
            ListGridPlayList.Item(i).LabelBawah.ForeColor = Color.White
            PanelTabelPlayList.Controls.Add(ListGridPlayList(i))
        Next
        ' Clear removed the shading panels, so they are added back here. Because they are added
        ' after the rows, they sit behind them in z-order.
        PanelTabelLagu.Controls.Add(PanelShadingLagu)
        PanelTabelPlayList.Controls.Add(PanelShadingPL)
    End Sub

    Friend Sub SetBGKibodValhalla()
        PanelKeyboard.Visible = True
        ListTombolKibod = New List(Of Button)

        ' Copies visibility and bounds from FormLayar's 31 keys (0 to 30), so that list must
        ' hold at least 31 buttons and both panels must share one coordinate layout.
        For i As Int32 = 0 To 30
            ' Flat, borderless and transparent, so only the stretched key image and the white text
            ' show.
            ListTombolKibod.Add(New Button)
            ListTombolKibod(i).BackgroundImageLayout = ImageLayout.Stretch
            ListTombolKibod(i).FlatStyle = FlatStyle.Flat
            ListTombolKibod(i).BackColor = Color.Transparent
            ListTombolKibod(i).ForeColor = Color.White
            ListTombolKibod(i).TextAlign = ContentAlignment.MiddleCenter
            ListTombolKibod(i).Visible = My.Forms.FormLayar.ListTombolKibod(i).Visible
            ListTombolKibod(i).TabStop = False
            ListTombolKibod(i).FlatAppearance.BorderSize = 0
            ListTombolKibod(i).BackgroundImage = TombolKibod_Rsc
            ListTombolKibod(i).Bounds = My.Forms.FormLayar.ListTombolKibod(i).Bounds
            PanelKeyboard.Controls.Add(ListTombolKibod(i))
        Next
        ' Key 26 gets the space-bar image; keep it matching the space key's index in FormLayar.
        ListTombolKibod(26).BackgroundImage = TombolSpasi_Rsc
    End Sub
End Class
