' Lays out a form so its panels sit in the same screen places as FormLayar's, with its drag grid
' and scroll panel placed over FormLayar's first playlist grid and FormScroll's scroll panel.
' AturTampilan does all of this in order: it copies bounds, then on a single-screen setup moves
' the keyboard onto FormShading and shows the playlist panels, then places GridSeret and
' PnlScrollAll. Only after that does it run the preview, volume, sub-program and filter calls, and
' finally the layout for the reseller edition named in Rsl. The Circle button layout reads
' PanelTombol's bounds, so it must run after the bounds are copied.
Imports SolleRex.Modul
Imports System.ComponentModel
Imports System.Threading
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormGrid
    Inherits System.Windows.Forms.Form

    Friend AudioAPI As New SimplifiedAudioAPI
    Friend TabelLaguFokus As Boolean = True
    Friend PathInstruksiPlayer As String
    Friend PathInstruksiPreview As String

    ''' <summary>
    ''' Declared WithEvents so that methods in this class can use "Handles Pcari.&lt;event&gt;";
    ''' assigning a new Process to the field moves those handlers to the new object.
    ''' </summary>
    Private WithEvents Pcari As Process

    Private LastIndesKibod As Integer = -1
    Private tEx As Integer = -1
    Private tEy As Integer = -1
    Private jlhShake As Integer = 0
    Private DownX As Integer
    Private DownY As Integer
    Private IndeksDown As Integer
    Private DragMode As Boolean = False
    Private WDown As Date
    Private KudatasScroll As Boolean
    Private KuteruhScroll As Boolean
    Private ScrollMode As Boolean = False
    Private LastDragIdx As Integer = 0
    Private CursorX As Integer = 0
    Private CursorY As Integer = 0
    Private PanelLaguDiDown As Boolean = False
    Private DownXPL As Integer
    Private DownYPL As Integer
    Private IndeksDownPL As Integer
    Private DragModePL As Boolean = False
    ''' <summary>
    ''' Starts at the form's creation time, unlike WDown, WSBSDown and WPreviewCircle, which start
    ''' at the default Date value.
    ''' </summary>
    Private WDownPL As Date = Now
    Private KudatasScrollPL As Boolean
    Private KuteruhScrollPL As Boolean
    Private ScrollModePL As Boolean = False
    Private TblPLDiDown As Boolean = False
    Private ArgumenFilter As String
    Private AdaErrFilter As Boolean
    Private NextStep As Integer = 0
    Private Bersambung As Boolean
    Private tFlag As String = ""
    Private tTag As String = ""
    Private BtnRewDiDown As Boolean = False
    Private BtnVokalDiDown As Boolean = False
    Private SBSeekDidown As Boolean = False
    Private WSBSDown As Date
    Private SBBalanceDidown As Boolean = False
    Private diNextVideo As Boolean = False
    Private WSeekDown As Date = Now
    Private KeywordCariUpdate As String = ""
    Private _daftarupdate As String = ""
    Private _loadupdatesukses As Boolean = True
    Private tSearchYt As String = ""
    Friend JmlhIdleB1 As Integer = 0
    Private JmlhIdleB2 As Integer = 0
    Friend LagiSetDataKelihatan As Boolean = False
    Private WPreviewCircle As Date
    Private PreviewModeCircle As Boolean = False
    Private HasilCariYT As String
    Private rnd As New Random

    Private CircleContolVisible As Boolean = False
    Private _sudah_setControl_circle As Boolean = False
    Private PnlIPVisibel As Boolean = False
    Private sudah_init_ipview As Boolean = False
    Private _res_CW As String = ""

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent creates the designer controls such as PanelAtas and GridSeret, so it
    ''' must run before any code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Does nothing on Load; the layout is applied only when AturTampilan is called.
    ''' </summary>
    Private Sub FormGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Lays this form out over the same positions as FormLayar, then adjusts for a single screen and
    ''' for the reseller edition in Rsl. It sets Opacity to 0 and nothing here restores it.
    ''' </summary>
    Friend Sub AturTampilan()
        Opacity = 0
        ' Hidden first so that editions other than Circle never show this bar; the Circle branch
        ' below makes it visible again.
        PanelTombolCircle.Visible = False
        ' Bounds is a Rectangle structure, so each line copies the current value; later moves of
        ' FormLayar's panels are not followed here.
        PanelAtas.Bounds = FormLayar.PanelAtas.Bounds
        PanelTabelLagu.Bounds = FormLayar.PanelTabelLagu.Bounds
        PanelTombol.Bounds = FormLayar.PanelTombol.Bounds
        PanelKeyboard.Bounds = FormLayar.PanelKeyboard.Bounds
        PanelTombolPlayList.Bounds = FormLayar.PanelTombolPlayList.Bounds
        PanelTabelPlayList.Bounds = FormLayar.PanelTabelPlayList.Bounds
        PanelPencarian.Bounds = FormLayar.PanelPencarian.Bounds
        PanelControl.Bounds = FormLayar.PanelControl.Bounds
        PanelPreview.Bounds = FormLayar.PanelPreview.Bounds
        PnlKibodKitik.Bounds = FormLayar.PnlKibodKitik.Bounds

        ' Puts this panel above the panels just positioned, in case their bounds overlap it.
        PnlKibodKitik.BringToFront()

        If JumlahLayar <= 1 Or Force1Screen Then
            FormLayar.PanelKeyboard.Visible = False
            ' The keyboard moves onto FormShading and spans this form's full width.
            FormShading.PanelKeyboard.Left = 0
            FormShading.PanelKeyboard.Width = Me.Width
            ' Using the form's TransparencyKey as the back colour makes the panel's background
            ' see-through on FormShading.
            FormShading.PanelKeyboard.BackColor = FormShading.TransparencyKey
            ' Runs after FormShading's keyboard has been resized, so this form's keyboard takes
            ' left 0 and the full form width. That replaces the bounds copied from FormLayar
            ' above.
            PanelKeyboard.Bounds = FormShading.PanelKeyboard.Bounds

            FormLayar.PanelTabelPlayList.Visible = True
            FormShading.PanelTombolPlayList.Visible = True
            FormShading.PanelTabelPlayList.Visible = True
            FormLayar.PanelTombolPlayList.Visible = True

            FormLayar.BtnPLayList.BackgroundImage = TombolPlay_Rsc
            FormLayar.BtnPreview.BackgroundImage = TombolPause_Rsc
            FormShading.PanelPreview.Visible = False
            FormLayar.PanelPreview.Visible = False
            PanelPreview.Visible = False

            ' This form's own playlist table is shown to match the FormLayar and FormShading
            ' panels made visible above.
            PanelTabelPlayList.Visible = True
        End If

        ' Runs after the single-screen branch, so the layout is the same for either screen count.
        ' ListGridPlayList must already hold at least one grid, or index 0 fails.
        GridSeret.Bounds = FormLayar.ListGridPlayList(0).Bounds
        GridSeret.BackColor = Color.Black
        ' With the upper label aligned to its bottom edge and the lower label to its top edge,
        ' both texts sit right-aligned against the line between them.
        GridSeret.LabelAtas.TextAlign = ContentAlignment.BottomRight
        GridSeret.LabelBawah.TextAlign = ContentAlignment.TopRight
        PnlScrollAll.Bounds = FormScroll.PnlScrollAll.Bounds
        PnlScrollAll.BringToFront()

        FormLayar.SetFont()

        GridSeret.BringToFront()

        ' Clearing these backgrounds leaves the panels' BackColor showing.
        FormLayar.PanelTabelPlayList.BackgroundImage = Nothing
        FormShading.PanelTombolPlayList.BackgroundImage = Nothing
        ' The four calls run only after every bound above has been set.
        FmPreview.AturTampilan()
        SetVolVal()
        JalankanSubProgram()
        FilterTabelLagu()

        ' ElseIf lets at most one reseller layout apply; any other Rsl value keeps the default
        ' layout built above.
        If Rsl = "Circle Multimedia" Then
            FormLayar.PanelTombol.Visible = False
            PanelTombol.Visible = False
            ' PanelTombol already holds FormLayar's bounds from above, so the Circle bar takes that
            ' same place.
            PanelTombolCircle.Bounds = PanelTombol.Bounds
            PanelTombolCircle.Visible = True
            PanelTombolCircle.BringToFront()

            BtnLokal.Text = ""
            BtnCloud.Text = ""
            BtnSavePL.Text = ""
            BtnFileExplore.Text = ""
            BtnPreview.Text = ""
            BtnControl.Text = ""

            BtnLokal.Top = 5
            BtnLokal.Height = PanelTombolCircle.Height - 10
            BtnLokal.Left = 10
            ' The Double result is rounded when stored in the Integer property. Example: a bar 70
            ' high gives a button 60 high and 60 * 120 / 100 = 72 wide.
            BtnLokal.Width = BtnLokal.Height * 120 / 100

            BtnCloud.Bounds = BtnLokal.Bounds
            BtnCloud.Left = BtnLokal.Right + 10

            BtnSavePL.Bounds = BtnCloud.Bounds
            BtnSavePL.Width = BtnSavePL.Height * 180 / 100
            ' The right edge ends 5 px left of the bar's centre. With a height of 60 the width is
            ' 108, so for a bar 800 wide Left is 400 - 108 - 5 = 287 and Right is 395.
            BtnSavePL.Left = PanelTombolCircle.Width / 2 - BtnSavePL.Width - 5

            BtnFileExplore.Bounds = BtnSavePL.Bounds
            ' Starts 10 px after BtnSavePL, which is 5 px right of centre, so the pair stays
            ' centred with a 10 px gap.
            BtnFileExplore.Left = BtnSavePL.Right + 10

            BtnControl.Bounds = BtnLokal.Bounds
            ' Keeps BtnLokal's size and sits 10 px from the right edge, mirroring BtnLokal's 10 px
            ' left margin; BtnPreview then goes 10 px to its left.
            BtnControl.Left = PanelTombolCircle.Width - BtnControl.Width - 10

            BtnPreview.Bounds = BtnControl.Bounds
            BtnPreview.Left = BtnControl.Left - BtnPreview.Width - 10

            FormLayar.PnlTombolPlaylistCircle.Left = 0
            FormLayar.PnlTombolPlaylistCircle.Top = 0
            FormLayar.PnlTombolPlaylistCircle.Height = FormLayar.PanelTombolPlayList.Height
            FormLayar.PnlTombolPlaylistCircle.Width = FormLayar.PanelTombolPlayList.Width
            FormLayar.PnlTombolPlaylistCircle.Visible = True
            ' It is given the playlist bar's full width and height at 0,0 and sent to the back, so
            ' the icon panels placed next stay in front of it.
            FormLayar.PnlTombolPlaylistCircle.SendToBack()

            ' Each icon panel takes the exact bounds of the label it replaces, and those labels
            ' are hidden just below.
            FormLayar.PnlDn.Bounds = FormLayar.LblDnPL.Bounds
            FormLayar.PnlUp.Bounds = FormLayar.LabelUpPlayList.Bounds
            FormLayar.PnlTop.Bounds = FormLayar.LabelTopPlayList.Bounds
            FormLayar.PnlDel.Bounds = FormLayar.LabelDelPlayList.Bounds
            FormLayar.PnlClear.Bounds = FormLayar.LblClrPL.Bounds

            FormLayar.LblDnPL.Visible = False
            FormLayar.LabelUpPlayList.Visible = False
            FormLayar.LabelTopPlayList.Visible = False
            FormLayar.LabelDelPlayList.Visible = False
            FormLayar.LblClrPL.Visible = False
            ' If a file fails to load, the empty Catch ends the block: images set before it stay,
            ' and the controls after it keep their old backgrounds.
            Try
                PanelTombolCircle.BackgroundImage = Image.FromFile(PathResourcesCircle & "\TombolTagOFF_Rsc.png")
                BtnLokal.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnLokalSelect.png")
                BtnCloud.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnCloudUnselect.png")
                BtnSavePL.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnSavePlaylist.png")
                BtnFileExplore.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnFileExplorer.png")
                BtnPreview.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnPreviewUnSelect.png")
                BtnControl.BackgroundImage = Image.FromFile(PathResourcesCircle & "\BtnControlUnSelect.png")

                FormLayar.PnlDn.BackgroundImage = Image.FromFile(PathResourcesCircle & "\DownIcon.png")
                FormLayar.PnlUp.BackgroundImage = Image.FromFile(PathResourcesCircle & "\UpIcon.png")
                FormLayar.PnlTop.BackgroundImage = Image.FromFile(PathResourcesCircle & "\TopIcon.png")
                FormLayar.PnlDel.BackgroundImage = Image.FromFile(PathResourcesCircle & "\DeleteItemIcon.png")
                FormLayar.PnlClear.BackgroundImage = Image.FromFile(PathResourcesCircle & "\DeleteAllIcon.png")
            Catch
            End Try

            ' The clone window is only for real multi-screen use. It is shown owned by FmPreview,
            ' and only when it is not already visible.
            If JumlahLayar > 1 And Not Force1Screen Then
                If Not FmCloneLayar2.Visible Then FmCloneLayar2.Show(FmPreview)
            End If
        ElseIf Rsl = "VIPKARAOKE" AndAlso VALHALLA_MODE Then
            AturValhallaView()
        End If

    End Sub

End Class
