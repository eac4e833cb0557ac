' Runs the startup checks and loads the configuration for the karaoke form. CekPlayer checks that
' the required DLLs, folders, executables and fonts exist under the application folder, creates a
' few folders and default files when they are missing, and fills the shared Path* fields. It
' returns "ok", or a message for the first check that fails. When Rsl is "VIPKARAOKE", it also
' reads one text file per setting from JaldaLia\VIPConfig, writes defaults where a file is absent,
' and can replace media paths with files from a network share. CekBumper and CekCMode set the
' PakeBumper and ClientMode flags from flag files, and LanjutKeFMDB runs more checks and database
' setup before showing the database form.
Imports System.IO
Imports System.Management
Imports System.Data.OleDb
Imports NAudio.Wave


Partial Public Class FormSolleRex
    Inherits Form


    ''' <summary>
    ''' PakeBumper is reset first, so it ends True only when the outlet name has one of the two
    ''' prefixes and the flag file holds exactly "1". Every other path leaves it False.
    ''' </summary>
    Sub CekBumper()
        PakeBumper = False
        If Rsl = "VIPKARAOKE" Then
            If NAMA_OUTLET.StartsWith("Foo Foo") Or NAMA_OUTLET.StartsWith("Pasti Group") Then
                ' The default of "0" means a failed read leaves the bumper off.
                Dim flgBumper As String = "0"
                Dim PathflgBumper As String = Application.StartupPath & "\JaldaLia\VIPConfig\BmpMode.txt"
                If File.Exists(PathflgBumper) Then
                    Try
                        flgBumper = File.ReadAllText(PathflgBumper)
                    Catch
                    End Try
                    ' Equals is an exact, case-sensitive match, so content such as "1" followed by
                    ' a newline does not turn the bumper on.
                    If flgBumper.Equals("1") Then
                        Dim PathNamaVid As String = Application.StartupPath & "\JaldaLia\VIPConfig\BmpVidPath.txt"

                        Try
                            ' If this read fails, PathVidBumper keeps its earlier value, yet
                            ' PakeBumper is still set True below.
                            PathVidBumper = File.ReadAllText(PathNamaVid)
                        Catch

                        End Try
                        PakeBumper = True
                        Exit Sub
                    End If
                Else
                    Try
                        ' A missing flag file is created holding "1", but the bumper stays off for
                        ' this run. It turns on at the next call that reads the file. The write
                        ' fails silently if the VIPConfig folder does not exist yet; CekPlayer
                        ' creates that folder.
                        File.WriteAllText(PathflgBumper, "1")
                    Catch

                    End Try
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' CekToolLain and InitDb run before the database form is shown, with this form as its owner.
    ''' </summary>
    Friend Sub LanjutKeFMDB()
        CekToolLain()
        InitDb()
        FmDatabase.Show(Me)
    End Sub


    Private Sub CekCMode()
        ' ClientMode is cleared first. It becomes True only when the decrypted file content,
        ' upper-cased, equals "CLIENTMODE", so the match ignores case.
        ClientMode = False
        Dim PathSet As String = Application.StartupPath & "\JaldaLia\config\ClientMode.txt"
        If File.Exists(PathSet) Then
            Dim x As String = ""
            Try
                x = File.ReadAllText(PathSet)
            Catch
            End Try
            ' An empty file skips decryption. A read or decrypt failure leaves y empty, which
            ' cannot match, so ClientMode stays False.
            If x.Length > 0 Then
                Dim y As String = ""
                Dim w As New AudioLoader
                Try
                    y = w.DecryptData(x)
                Catch

                End Try
                If y.ToUpper.Equals("CLIENTMODE") Then
                    ClientMode = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' The checks run in a fixed order, and the first failure returns at once. Path fields that
    ''' belong to later steps then keep whatever values they had before.
    ''' </summary>
    Function CekPlayer() As String
        PathJaldaLia = Application.StartupPath & "\JaldaLia"
        If Not File.Exists(Application.StartupPath & "\NAudio.dll") Then
            Return "File 'Naudio.dll' tidak ditemukan!"
        End If
        If Not File.Exists(Application.StartupPath & "\zxing.dll") Then
            Return "File 'zxing.dll' tidak ditemukan!"
        End If
        If Not Directory.Exists(PathJaldaLia) Then
            Return "Folder 'JaldaLia' tidak ada!"
        End If
        ' Only data, yt_temp, config and VIPConfig are created when absent. Every other folder and
        ' file must already exist, or the function returns its message.
        If Not Directory.Exists(PathJaldaLia & "\data") Then
            Try
                Directory.CreateDirectory(PathJaldaLia & "\data")
            Catch ex As Exception
                Return "Folder 'JaldaLia\data' tidak ada! " & ex.ToString
            End Try
        End If

        PathYTOffline = PathJaldaLia & "\yt_temp"
        If Not Directory.Exists(PathYTOffline) Then
            Try
                Directory.CreateDirectory(PathYTOffline)
            Catch ex As Exception
                Return "Folder 'JaldaLia\yt_temp' tidak ada! " & ex.ToString
            End Try
        End If

        PathTools = PathJaldaLia & "\tools"
        If Not Directory.Exists(PathTools) Then
            Return "Folder 'JaldaLia\tools' tidak ada!"
        End If

        If Not Directory.Exists(PathTools & "\resources") Then
            Return "Folder 'JaldaLia\resources' tidak ada!"
        End If

        If Not Directory.Exists(PathTools & "\resources\gbr") Then
            Return "Folder 'JaldaLia\resources\gbr' tidak ada!"
        End If

        ' These default media paths are assigned without checking that the files exist. The VIP
        ' block below may replace them.
        PathIntro = PathTools & "\resources\intro.mp4"
        PathBG1 = PathTools & "\resources\bg_01.png"
        PathBG2 = PathTools & "\resources\bg_02.png"
        PathIklan1 = PathTools & "\resources\iklan1.mp4"
        PathIklan2 = PathTools & "\resources\iklan2.mp4"

        If Not Directory.Exists(PathTools & "\player") Then
            Return "Folder 'JaldaLia\tools\player' tidak ada!"
        End If

        PathPlayer = PathTools & "\player\DorrezaLite.exe"
        If Not File.Exists(PathPlayer) Then
            Return "File 'JaldaLia\tools\player\DorrezaLite.exe' tidak ada!"
        End If

        If Not Directory.Exists(PathTools & "\cariyt") Then
            Return "Folder 'JaldaLia\tools\cariyt' tidak ada!"
        End If

        ' The cariyt.exe path is recorded, but only its folder is checked.
        PathCariYT = PathTools & "\cariyt\cariyt.exe"

        Dim B32 As Boolean = False

        ' Content of exactly "1" selects _dl_32.exe. When the file is missing, it is written with
        ' "0" and _dl.exe is used.
        If File.Exists(PathTools & "\cariyt\32bit.txt") Then
            Dim OpB As String = "0"
            Try
                OpB = File.ReadAllText(PathTools & "\cariyt\32bit.txt")
            Catch
            End Try
            If OpB.Equals("1") Then
                B32 = True
            End If
        Else
            Try
                File.WriteAllText(PathTools & "\cariyt\32bit.txt", "0")
            Catch

            End Try
        End If

        If B32 Then
            PathYTDownloader = PathTools & "\cariyt\_dl_32.exe"
            If Not File.Exists(PathYTDownloader) Then
                Return "File 'JaldaLia\tools\cariyt\_dl_32.exe' tidak ada!"
            End If
        Else
            PathYTDownloader = PathTools & "\cariyt\_dl.exe"
            If Not File.Exists(PathYTDownloader) Then
                Return "File 'JaldaLia\tools\cariyt\_dl.exe' tidak ada!"
            End If
        End If

        If Not Directory.Exists(PathTools & "\font") Then
            Return "Folder 'JaldaLia\tools\font' tidak ada!"
        End If

        If Not File.Exists(PathTools & "\font\ROCK.TTF") Then
            Return "File 'JaldaLia\tools\font\ROCK.TTF' tidak ada!"
        End If
        If Not File.Exists(PathTools & "\font\ROCKI.TTF") Then
            Return "File 'JaldaLia\tools\font\ROCKI.TTF' tidak ada!"
        End If

        If Not Directory.Exists(PathTools & "\avisualizer") Then
            Return "Folder 'JaldaLia\tools\avisualizer' tidak ada!"
        End If

        PathCron = PathJaldaLia & "\CronDorreza20.exe"
        If Not File.Exists(PathCron) Then
            Return "File 'JaldaLia\CronDorreza20.exe' tidak ada!"
        End If

        If Not File.Exists(PathTools & "\def.flv") Then
            Return "File 'JaldaLia\tools\def.flv' tidak ada!"
        End If

        ' When silangit.flv is missing, it is created as a byte-for-byte copy of def.flv, whose
        ' existence was checked just above.
        If Not File.Exists(PathTools & "\silangit.flv") Then
            Dim berhasil As Boolean = True
            Try
                Dim dfff() As Byte = File.ReadAllBytes(PathTools & "\def.flv")
                File.WriteAllBytes(PathTools & "\silangit.flv", dfff)
            Catch ex As Exception
                berhasil = False
            End Try

            If Not berhasil Then
                Return "File 'JaldaLia\tools\silangit.flv' tidak ada!"
            End If
        End If

        If Not Directory.Exists(PathJaldaLia & "\config") Then
            Try
                Directory.CreateDirectory(PathJaldaLia & "\config")
            Catch ex As Exception
                Return "Gagal membuat folder 'JaldaLia\config'! " & ex.ToString
            End Try
        End If

        If Rsl = "VIPKARAOKE" Then
            ' This default is the value written to VIPKaraokeServerIP.txt when that file is
            ' missing. An existing file's content is used as read, with no trimming.
            VIPKARAOKESERVERIP = "192.168.1.101"
            Dim PathFolderConfig As String = Application.StartupPath & "\JaldaLia\VIPConfig"
            If Not Directory.Exists(PathFolderConfig) Then
                Try
                    Directory.CreateDirectory(PathFolderConfig)
                Catch ex As Exception
                    Return "Gagal membuat folder 'JaldaLia\VIPConfig'! " & ex.ToString
                End Try
            End If

            Dim pathIP As String = PathFolderConfig & "\VIPKaraokeServerIP.txt"

            If File.Exists(pathIP) Then
                Try
                    VIPKARAOKESERVERIP = File.ReadAllText(pathIP)
                Catch
                End Try
            Else
                Try
                    File.WriteAllText(pathIP, VIPKARAOKESERVERIP)
                Catch

                End Try
            End If

            Dim PathClockmode As String = PathFolderConfig & "\VIPTampilkanWaktu.txt"

            If File.Exists(PathClockmode) Then
                Try
                    Dim xw As String = File.ReadAllText(PathClockmode)
                    ' Any content other than exactly "0", including an empty file, turns the clock
                    ' on. A failed read leaves VIPTampilkanWaktu at its earlier value.
                    If xw.Equals("0") Then
                        VIPTampilkanWaktu = False
                    Else
                        VIPTampilkanWaktu = True
                    End If
                Catch
                End Try
            Else
                Try
                    File.WriteAllText(PathClockmode, "0")
                Catch

                End Try
                VIPTampilkanWaktu = False
            End If

            Dim PathModeMonitor As String = PathFolderConfig & "\VIP1MonitorMode.txt"
            If File.Exists(PathModeMonitor) Then
                Try
                    Dim xw As String = File.ReadAllText(PathModeMonitor)
                    ' Uses the same rule as the clock setting: anything other than exactly "0"
                    ' turns one-monitor mode on.
                    If xw.Equals("0") Then
                        VIPSatuMonitor = False
                    Else
                        VIPSatuMonitor = True
                    End If
                Catch
                End Try
            Else
                Try
                    File.WriteAllText(PathModeMonitor, "0")
                Catch

                End Try
                VIPSatuMonitor = False
            End If


            Dim PathDetik As String = PathFolderConfig & "\delayIklandetik.txt"
            If File.Exists(PathDetik) Then
                Try
                    Dim xw As String = File.ReadAllText(PathDetik)
                    ' Content that CInt cannot convert falls back to 300. For example, "abc"
                    ' throws and gives 300, while "12.6" rounds to 13. A missing file is written
                    ' with "10", and 10 is used.
                    DetikMunculIklan = CInt(xw)
                Catch
                    DetikMunculIklan = 300

                End Try
            Else
                Try
                    File.WriteAllText(PathDetik, "10")
                Catch

                End Try
                DetikMunculIklan = 10
            End If

            Dim PathPaBG1 As String = PathFolderConfig & "\VIPPlayerBackgroudPath.txt"
            If File.Exists(PathPaBG1) Then
                Try
                    PathBG1 = File.ReadAllText(PathPaBG1)
                Catch

                End Try
            Else
                Try
                    ' An empty file is written, so on the next run PathBG1 becomes "". That fails
                    ' the existence check below, and the vip_def_bg.png fallback applies.
                    File.WriteAllText(PathPaBG1, "")
                Catch

                End Try
            End If

            ' VIPDefVid.mp4 is the shared fallback video for both the intro and the ad when their
            ' configured paths do not exist.
            Dim pathDefBG2 As String = PathFolderConfig & "\VIPDefVid.mp4"

            Dim pathIntro As String = PathFolderConfig & "\VIPIntroVideoPath.txt"
            If File.Exists(pathIntro) Then
                Try
                    PathIntro = File.ReadAllText(pathIntro)
                Catch

                End Try
                ' The configured intro path is replaced only when it does not exist and the
                ' default video does. Otherwise a missing path is kept as it is.
                If Not File.Exists(PathIntro) Then
                    If File.Exists(pathDefBG2) Then
                        PathIntro = pathDefBG2
                    End If
                End If
            Else
                Try
                    File.WriteAllText(pathIntro, "")
                Catch

                End Try

                If File.Exists(pathDefBG2) Then
                    PathIntro = pathDefBG2
                End If
            End If

            Dim pathIklan1 As String = PathFolderConfig & "\VIPVideoIklanPath.txt"

            If File.Exists(pathIklan1) Then
                Try

                    PathIklan1 = File.ReadAllText(pathIklan1)



                Catch

                End Try
                ' Uses the same fallback rule as the intro path.
                If Not File.Exists(PathIklan1) Then
                    If File.Exists(pathDefBG2) Then
                        PathIklan1 = pathDefBG2
                    End If
                End If
            Else
                Try
                    File.WriteAllText(pathIklan1, "")

                Catch

                End Try
                If File.Exists(pathDefBG2) Then
                    PathIklan1 = pathDefBG2
                End If
            End If


            'INIT PathVIPDefIcon
            PathVIPDefIcon = ""
            Dim pathIconTxt As String = PathFolderConfig & "\VIPDefaultIcon.txt"
            If File.Exists(pathIconTxt) Then
                Try
                    PathVIPDefIcon = File.ReadAllText(pathIconTxt)
                Catch

                End Try
            Else
                Try
                    File.WriteAllText(pathIconTxt, "")
                Catch

                End Try
            End If
            ' File.Exists returns False for an empty path, so an empty or missing icon setting
            ' leads to VIPDefaultIcon.png. That file is saved from the embedded resource only if
            ' it is not already on disk.
            If Not File.Exists(PathVIPDefIcon) Then
                Dim pathIconPng As String = PathFolderConfig & "\VIPDefaultIcon.png"
                If Not File.Exists(pathIconPng) Then
                    Try
                        Using gbr = My.Resources.bg_icon_vip
                            gbr.Save(pathIconPng, System.Drawing.Imaging.ImageFormat.Png)
                        End Using
                    Catch
                    End Try
                End If
                PathVIPDefIcon = pathIconPng
            End If

            ' vip_def_bg.png replaces PathBG1 only when the configured background is missing and
            ' that file exists.
            If Not File.Exists(PathBG1) Then
                If File.Exists(PathFolderConfig & "\vip_def_bg.png") Then
                    PathBG1 = PathFolderConfig & "\vip_def_bg.png"
                End If
            End If

            ' PathBG2 is copied before the outlet-specific override below, so bg_all.png changes
            ' only PathBG1.
            PathBG2 = PathBG1

            If NAMA_OUTLET.StartsWith("VALHALLA") Then
                Dim pathOtlRsc As String = PathFolderConfig & "\OtlRsc\"
                Dim pathBgAll As String = pathOtlRsc & "bg_all.png"
                If File.Exists(pathBgAll) Then
                    PathBG1 = pathBgAll
                End If
            End If


            ' PathIklan2 is copied before the share override, so a shared iklan1.mp4 replaces only
            ' PathIklan1.
            PathIklan2 = PathIklan1

            If VIPOke86 Then
                ' The UNC share path is built from the server address resolved above. Each media
                ' file is checked on its own, so only the files present on the share replace the
                ' local paths.
                Dim PathMediaShare As String = "\\" & VIPKARAOKESERVERIP & "\JaldaLiaShareFolder\media"
                If File.Exists(PathMediaShare & "\bg1.png") Then
                    PathBG1 = PathMediaShare & "\bg1.png"
                End If
                If File.Exists(PathMediaShare & "\bg2.png") Then
                    PathBG2 = PathMediaShare & "\bg2.png"
                End If

                If File.Exists(PathMediaShare & "\intro.mp4") Then
                    PathIntro = PathMediaShare & "\intro.mp4"
                End If
                If File.Exists(PathMediaShare & "\iklan1.mp4") Then
                    PathIklan1 = PathMediaShare & "\iklan1.mp4"
                End If
            End If

        End If


        ' The web server starts here, after all VIP settings and paths are resolved.
        StartWebServer()

        ' InitTabelOption must run before the running text from the share is written into
        ' TabelOption(3)(1) below.
        InitTabelOption()

        ' The cursor is built from the embedded bitmap through an icon handle made by GetHicon.
        Dim bb1 As New Bitmap(My.Resources.kursor)
        Dim ii1 As System.Drawing.Icon = Drawing.Icon.FromHandle(bb1.GetHicon)
        KURSOR = New Cursor(ii1.Handle)

        SetRscGambar()

        InitPrinterSetting()

        If VIPOke86 Then
            Dim PathJalan As String = "\\" & VIPKARAOKESERVERIP & "\JaldaLiaShareFolder\media\running.txt"
            If File.Exists(PathJalan) Then
                Dim texxtRunn As String = ""
                Try
                    texxtRunn = File.ReadAllText(PathJalan)
                Catch

                End Try
                ' Only non-empty text from the share replaces the option entry. An empty file or a
                ' failed read keeps the value InitTabelOption set.
                If texxtRunn.Length > 0 Then
                    TabelOption(3)(1) = texxtRunn
                End If

            End If
        End If

        ' VALHALLA_SS is cleared first. It turns on when the file holds exactly "1", or when the
        ' file is missing, in which case it is created holding "1".
        VALHALLA_SS = False
        If VALHALLA_MODE Then
            Dim vhPF As String = Application.StartupPath & "\JaldaLia\VIPConfig\VHL2Cpy.txt"
            If File.Exists(vhPF) Then
                If File.ReadAllText(vhPF) = "1" Then
                    VALHALLA_SS = True
                End If
            Else
                File.WriteAllText(vhPF, "1")
                VALHALLA_SS = True
            End If
        End If

        ' "ok" is the only value that means success. Every other return value is an error message.
        Return "ok"
    End Function


End Class
