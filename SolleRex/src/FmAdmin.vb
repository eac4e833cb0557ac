' Lays out and drives an admin overlay that sits exactly over FormGrid. On load it centres the
' panel FmAdmin2, stacks the buttons relative to BtnCloseJaldaLia, shows or hides controls from
' rows of TabelOption and from global flags, and fades in with TmrNongol. The database, option and
' close handlers share one password check of TBPassword against PassAdmin. The checkbox and browse
' handlers save settings as small text files under the startup folder's JaldaLia\VIPConfig path
' and copy them into globals. Closing restarts FormGrid's idle timer and may reopen a classic-mode
' or kiosk form.
Imports System.Linq.Enumerable

Public Class FmAdmin

    Private Sub FmAdmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Opacity starts at 0 so TmrNongol can fade the form in, and the form takes FormGrid's
        ' bounds so it covers it exactly.
        Me.Opacity = 0
        Me.Bounds = FormGrid.Bounds
        ' FmAdmin2 is half the form's width and 60% of its height, centred. For a 1000x800 form
        ' that gives 500x480 at Left 250, Top 160.
        FmAdmin2.Width = Me.Width * 50 / 100
        FmAdmin2.Height = Me.Height * 60 / 100
        FmAdmin2.Left = (Me.Width - FmAdmin2.Width) / 2
        FmAdmin2.Top = (Me.Height - FmAdmin2.Height) / 2
        FmAdmin2.BackgroundImage = TabelFrame_Rsc

        ' With FmAdmin2 at 500x480, the close button is 480/7 ≈ 69 high and 400 wide at Left 50.
        ' Its Top is 480 - (69 + 800*3/100) = 387, which keeps a 3% margin of the form height
        ' below it.
        BtnCloseJaldaLia.Height = FmAdmin2.Height / 7
        BtnCloseJaldaLia.Width = FmAdmin2.Width * 80 / 100
        BtnCloseJaldaLia.Left = (FmAdmin2.Width - BtnCloseJaldaLia.Width) / 2
        BtnCloseJaldaLia.Top = FmAdmin2.Height - (BtnCloseJaldaLia.Height + (Me.Height * 3 / 100))

        ' BtnClose is centred on FmAdmin2's top-right corner, so it straddles the panel edge.
        BtnClose.Left = FmAdmin2.Right - BtnClose.Width / 2
        BtnClose.Top = FmAdmin2.Top - BtnClose.Height / 2

        ' BtnDataBase copies the close button's left edge, then takes half its width minus 2 (198
        ' in the example) and sits 3% of the form height from the panel top.
        BtnDataBase.Bounds = BtnCloseJaldaLia.Bounds
        BtnDataBase.Width = BtnCloseJaldaLia.Width / 2 - 2
        BtnDataBase.Top = (Me.Height * 3 / 100)

        BtnLisensi.Bounds = BtnCloseJaldaLia.Bounds
        BtnLisensi.Top = BtnCloseJaldaLia.Top - BtnLisensi.Height - 10

        ' BtnOption fills the other half beside BtnDatabase with a 4-pixel gap, so both buttons
        ' together span the close button's width.
        BtnOption.Bounds = BtnDatabase.Bounds
        BtnOption.Left = BtnDatabase.Right + 4
        ' The password panel takes the close button's width and is sized to fit the label and
        ' textbox, placed just under the database and option row.
        PanelPassword.Bounds = BtnCloseJaldaLia.Bounds
        LabelPassword.Top = 10
        LabelPassword.Left = (PanelPassword.Width - LabelPassword.Width) / 2
        TBPassword.Left = 10
        TBPassword.Width = PanelPassword.Width - 20
        TBPassword.Top = LabelPassword.Bottom
        PanelPassword.Height = TBPassword.Bottom + 15
        PanelPassword.Top = BtnDatabase.Bottom + 5

        BtnKioskModeSetup.Bounds = BtnLisensi.Bounds
        BtnKioskModeSetup.Top = BtnLisensi.Top - BtnKioskModeSetup.Height - 2

        ' TabelOption is read as column 1 of the row at a zero-based index. Here row 11 set to "1"
        ' turns on the password panel, which the click handlers test later.
        If ElementAtOrDefault(TabelOption.AsEnumerable(), 11)(1).ToString = "1" Then
            PanelPassword.Visible = True
            If PassAdmin = "jaldalia" Then
                TBPassword.Text = PassAdmin
            End If
        Else
            PanelPassword.Visible = False

        End If

        ' Row 30 of TabelOption decides whether the kiosk setup button is offered.
        If ElementAtOrDefault(TabelOption.AsEnumerable(), 30)(1).ToString = "1" Then
            BtnKioskModeSetup.Visible = True
        Else
            BtnKioskModeSetup.Visible = False
        End If

        If VIPZensavik Then
            BtnCloseJaldaLia.Text = "CLOSE ZENSAVIK"
        Else
            If Rsl.Equals("VIPKARAOKE") Then
                BtnCloseJaldaLia.Text = "CLOSE " + NAMA_OUTLET
            Else
                BtnCloseJaldaLia.Text = "CLOSE " + Rsl
            End If
        End If

        ' When the license and database buttons are hidden, BtnOption widens to the close button's
        ' full width. CBCloneView goes just below it only when VALHALLA_MODE is set, with its tick
        ' mirroring VALHALLA_SS.
        If ClientMode Or Rsl = "VIPKARAOKE" Then
            BtnLisensi.Visible = False
            BtnDatabase.Visible = False
            BtnOption.Left = BtnCloseJaldaLia.Left
            BtnOption.Width = BtnCloseJaldaLia.Width
            If VALHALLA_MODE Then
                CBCloneView.Left = BtnOption.Left
                CBCloneview.Top = BtnOption.Bottom + 5
                CBCloneView.Visible = True
                If VALHALLA_SS Then
                    CBCloneView.Checked = True
                Else
                    CBCloneView.Checked = False
                End If
            End If

        End If

        SetBoomper()

        TmrNongol.Start()

    End Sub
    ''' <summary>
    ''' Shows the bumper group only when Rsl is "VIPKARAOKE" and NAMA_OUTLET starts with one of two
    ''' fixed prefixes. The group sits just above the close button, and its label shows either the
    ''' saved video path or a missing-file notice.
    ''' </summary>
    Sub SetBoomper()
        If Rsl.Equals("VIPKARAOKE") AndAlso (NAMA_OUTLET.StartsWith("Foo Foo") Or NAMA_OUTLET.StartsWith("Mibevia Group")) Then
            GBBoom.Visible = True
            GBBoom.Left = BtnCloseJaldaLia.Left
            GBBoom.Width = BtnCloseJaldaLia.Width

            BtnBrowse.Left = GBBoom.Width - BtnBrowse.Width - 5
            GBBoom.Top = BtnCloseJaldaLia.Top - GBBoom.Height - 5

            If PakeBumper Then
                CBBoomEnable.Checked = True
            Else
                CBBoomEnable.Checked = False
            End If

            If System.IO.File.Exists(PathVidBumper) = True Then
                LblPathBoom.Text = PathVidBumper
            Else
                LblPathBoom.Text = "File tidak ada : "
                ' If PathVidBumper is empty, the notice ends in "..." rather than an empty path.
                If PathVidBumper.Length > 0 Then
                    LblPathBoom.Text &= PathVidBumper
                Else
                    LblPathBoom.Text &= "..."
                End If
            End If
        End If

    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseJaldaLia.Click
        ' A password is asked for only when rows 11 and 17 are both "1" and the panel is showing.
        ' Every other case closes FormSolleRex directly.
        If ElementAtOrDefault(TabelOption.AsEnumerable(), 11)(1).ToString = "1" Then
            If ElementAtOrDefault(TabelOption.AsEnumerable(), 17)(1).ToString = "1" Then
                If PanelPassword.Visible = True Then
                    If TBPassword.Text = PassAdmin Then
                        Tuhu2Ndarat = True : FormSolleRex.Close()
                    Else
                        MsgBox("Password tidak sesuai!")
                    End If
                Else
                    Tuhu2Ndarat = True : FormSolleRex.Close()
                End If
            Else
                Tuhu2Ndarat = True : FormSolleRex.Close()
            End If
        Else
            Tuhu2Ndarat = True : FormSolleRex.Close()
        End If
    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub TmrNongol_Tick(sender As Object, e As EventArgs) Handles TmrNongol.Tick
        ' Each tick adds 0.2 while opacity is below 0.6. Once it reaches 0.6 the timer stops and
        ' opacity is set to a fixed 0.85.
        If Me.Opacity < 0.6 Then
            Me.Opacity = Me.Opacity + 0.2
        Else
            TmrNongol.Stop()
            Me.Opacity = 0.85
        End If
    End Sub

    Private Sub BtnDataBase_Click(sender As Object, e As EventArgs) Handles BtnDatabase.Click
        ' A password is needed only when row 11 is "1" and the panel is visible. Row 17 plays no
        ' part here, unlike in the close button. On a mismatch, focus goes back to TBPassword.
        If FmDatabase.Visible = False Then
            If ElementAtOrDefault(TabelOption.AsEnumerable(), 11)(1).ToString = "1" Then
                If PanelPassword.Visible = True Then
                    If TBPassword.Text = PassAdmin Then
                        FmDatabase.Show(Me)
                    Else
                        MsgBox("Password tidak sesuai!")
                        TBPassword.Select()
                    End If
                Else
                    FmDatabase.Show(Me)
                End If
            Else
                FmDatabase.Show(Me)

            End If
        End If
    End Sub

    Private Sub BtnReg_Click(sender As Object, e As EventArgs) Handles BtnLisensi.Click
        If Fmklik.Visible = False Then
            Fmklik.Show(Me)
        End If
    End Sub

    Private Sub BtnOption_Click(sender As Object, e As EventArgs) Handles BtnOption.Click
        ' This uses the same gate as the database button, and a second click while FmPRIVIRIA is
        ' open does nothing.
        If FmPRIVIRIA.Visible = False Then
            If ElementAtOrDefault(TabelOption.AsEnumerable(), 11)(1).ToString = "1" Then
                If PanelPassword.Visible = True Then
                    If TBPassword.Text = PassAdmin Then
                        FmPRIVIRIA.Show(Me)
                    Else
                        MsgBox("Password tidak sesuai!")
                        TBPassword.Select()
                    End If
                Else
                    FmPRIVIRIA.Show(Me)
                End If
            Else
                FmPRIVIRIA.Show(Me)

            End If
        End If
    End Sub

    Private Sub FmAdmin_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Because Or evaluates both sides, the idle timer restarts unless VALHALLA_MODE and
        ' VALHALLA_SS are both true.
        If VALHALLA_MODE = False Or VALHALLA_SS = False Then
            FormGrid.TmrIdle.Start()
        End If

        If Oke86ClassicMode Then
            If Not FmOke86ClassicMode.Visible Then
                FmOke86ClassicMode.Show(FormGrid)
            End If

        Else
            ' Outside classic mode, row 31 decides between showing FmKiosk over FormGrid and
            ' closing FmTutupKiosk if it is open.
            If ElementAtOrDefault(TabelOption.AsEnumerable(), 31)(1).ToString = "1" Then
                If Not FmKiosk.Visible Then
                    FmKiosk.Show(FormGrid)
                End If
            Else
                If FmTutupKiosk.Visible Then
                    FmTutupKiosk.Close()
                End If
            End If

        End If



    End Sub

    Private Sub BtnKioskModeSetup_Click(sender As Object, e As EventArgs) Handles BtnKioskModeSetup.Click
        If FmKioskSetup.Visible = False Then
            FmKioskSetup.Show(Me)
        End If
    End Sub

    Private Sub CBCloneView_Click(sender As Object, e As EventArgs) Handles CBCloneView.Click
        Dim CloneValhallaPath As String = Application.StartupPath & "\JaldaLia\VIPConfig\VHL2Cpy.txt"

        ' Errors while writing the flag file are swallowed, so VALHALLA_SS still follows the
        ' checkbox even when the file could not be saved.
        If CBCloneView.Checked Then
            Try
                System.IO.File.WriteAllText(CloneValhallaPath, "1")
            Catch
            End Try
            VALHALLA_SS = True
        Else
            Try
                System.IO.File.WriteAllText(CloneValhallaPath, "0")
            Catch
            End Try
            VALHALLA_SS = False
        End If
    End Sub

    Private Sub CBBoomEnable_Click(sender As Object, e As EventArgs) Handles CBBoomEnable.Click
        Dim filebump As String = Application.StartupPath & "\JaldaLia\VIPConfig\BmpMode.txt"
        ' Here the write has no Try, so if it throws, PakeBumper keeps its old value.
        If CBBoomEnable.Checked Then
            System.IO.File.WriteAllText(filebump, "1")
            PakeBumper = True
        Else
            System.IO.File.WriteAllText(filebump, "0")
            PakeBumper = False
        End If


    End Sub

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click

        Dim openFile As New OpenFileDialog()

        openFile.Filter = "File Video |*.mpg;*.avi;*.dat;*.flv;*.wmv;*.mp4;*.webm;*.3gp;*.mkv;*.mpeg;*.mpe;*.mov;*.vob;" & _
        "*.lvf;*.cdg;*.swf|All Files|*.*"
        ' The dialog result is not checked; an empty FileName is treated as no selection. A chosen
        ' path is saved to BmpVidPath.txt, copied into PathVidBumper and shown on the label.
        openFile.ShowDialog()
        If openFile.FileName.Length > 0 Then
            Dim Path_Boomfile As String = Application.StartupPath & "\JaldaLia\VIPConfig\BmpVidPath.txt"
            PathVidBumper = openFile.FileName
            System.IO.File.WriteAllText(Path_Boomfile, PathVidBumper)

            LblPathBoom.Text = PathVidBumper
        End If
        openFile.Dispose()

    End Sub

End Class
