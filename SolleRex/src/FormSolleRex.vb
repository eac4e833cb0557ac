' Hidden main form that either finishes a self-update or starts the program normally. With exactly
' one command-line argument "SolleRexUPDATE", it copies SolleRexUPDATE.exe over SolleRex.exe,
' writes runbaru.bat to relaunch it, and exits. Otherwise Lanjutkan removes leftover update files,
' stops subprocesses, sets mode flags in Modul and checks the player. It then places this form and
' FmMusikLTC on screens, applies the master volume and shows FormLoading. FormClosing refuses to
' close until Modul.Tuhu2Ndarat is set or Application.Exit was called, then shuts the server
' socket and subprocesses.
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Text
Imports System.Timers
Imports System.Management
Imports System.Data.SqlClient
Imports System.Collections.Generic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormSolleRex
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TimerNongol As System.Windows.Forms.Timer
    Friend WithEvents BGWHandleCronDB As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerLive As System.Windows.Forms.Timer
    Friend WithEvents BGWLive As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWCekServer As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerKAnda As System.Windows.Forms.Timer
    Friend WithEvents BGWCekSrvKAnda As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWAndaServer As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWConvertDBAnda As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWLoadTabelVIPKaraoke As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerVIPRoom As System.Windows.Forms.Timer
    Friend WithEvents BGWVipStatus As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWLoadDBLaguClient As System.ComponentModel.BackgroundWorker
    Friend WithEvents BGWSisawaktuVIP As System.ComponentModel.BackgroundWorker
    Friend lagi_loading As Boolean = False
    Private wmulai As Date
    Friend IPKU As IPAddress
    Private PORTKU As Integer = 14619
    Private Const KoneksiMaksimum As Integer = 20
    Friend AndSrvRunning As Boolean = False
    Const timeout As Integer = 1000
    ReadOnly charEncoder As Encoding = Encoding.UTF8
    ' A whole list of all known file extensions and the content types they map to.
    Private serverSocket As Socket
    ''' <summary>
    ''' Keys have no leading dot and use the default ordinal, case-sensitive comparer, so "JPG"
    ''' finds no entry while "jpg" does.
    ''' </summary>
    ReadOnly extensions As New Dictionary(Of String, String) From {
        {"htm", "text/html"},
        {"html", "text/html"},
        {"xml", "text/xml"},
        {"txt", "text/plain"},
        {"css", "text/css"},
        {"png", "image/png"},
        {"gif", "image/gif"},
        {"jpg", "image/jpg"},
        {"jpeg", "image/jpeg"},
        {"zip", "application/zip"},
        {"apk", "application/vnd.android.package-archive"}
    }
    ''' <summary>
    ''' Field initializers run before the constructor body, so this lookup happens once, before
    ''' InitializeComponent.
    ''' </summary>
    Private myImageCodecInfo As ImageCodecInfo = GetEncoderInfo(ImageFormat.Jpeg)
    Private myEncoder As System.Drawing.Imaging.Encoder = System.Drawing.Imaging.Encoder.Quality
    Private myEncoderParameter As EncoderParameter
    Private myEncoderParameters As EncoderParameters
    Private Gambar As Bitmap
    Friend wBenakenCron As Date
    Private _ada_pending_cron_db As Boolean
    Private tnungkun As Integer = 0
    Private tsemulihna As String = ""
    Private tidsemulihna As Long = 0
    Private tIpserver As String = ""

    Private WCount As Date
    Private HasilPeriksaKAnda As String
    Private NamaShareKANDA As String = ""
    Private PathShareKAnda As String = ""
    Private StatusRoom As String = ""
    Private DTRincianPemakaianKAnda As DataTable
    Private NamaRoomKAnda As String = ""
    Friend StatusRoomVip As String = ""
    Private wIdleVIP As Date = Now
    Private DetikMunculIklan As Double = 300
    Private _res_waktu As String = "res"
    Private _tNama_tamu As String = ""
    Private Gbr As Bitmap

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form dispose even if disposing the components container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TimerNongol = New System.Windows.Forms.Timer(Me.components)
        Me.BGWHandleCronDB = New System.ComponentModel.BackgroundWorker()
        Me.TimerLive = New System.Windows.Forms.Timer(Me.components)
        Me.BGWLive = New System.ComponentModel.BackgroundWorker()
        Me.BGWCekServer = New System.ComponentModel.BackgroundWorker()
        Me.TimerKAnda = New System.Windows.Forms.Timer(Me.components)
        Me.BGWCekSrvKAnda = New System.ComponentModel.BackgroundWorker()
        Me.BGWAndaServer = New System.ComponentModel.BackgroundWorker()
        Me.BGWConvertDBAnda = New System.ComponentModel.BackgroundWorker()
        Me.BGWLoadTabelVIPKaraoke = New System.ComponentModel.BackgroundWorker()
        Me.TimerVIPRoom = New System.Windows.Forms.Timer(Me.components)
        Me.BGWVipStatus = New System.ComponentModel.BackgroundWorker()
        Me.BGWLoadDBLaguClient = New System.ComponentModel.BackgroundWorker()
        Me.BGWSisawaktuVIP = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'TimerLive
        '
        Me.TimerLive.Interval = 10000
        '
        'TimerKAnda
        '
        Me.TimerKAnda.Interval = 9783
        '
        'TimerVIPRoom
        '
        Me.TimerVIPRoom.Interval = 5000
        '
        'FormSolleRex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(486, 297)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormSolleRex"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "JaldaLia 2.0"
        Me.ResumeLayout(False)
    End Sub

    Private Sub FormSolleRex_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The designer already sets Opacity to 0; setting it again keeps the form invisible while
        ' it loads.
        Me.Opacity = 0

        'MODE UPDATE
        Dim param() As String = Environment.GetCommandLineArgs
        ' GetCommandLineArgs puts the executable path at index 0, so a length of 2 means exactly
        ' one argument.
        If param.Length = 2 Then
            ' Any other single argument, like no argument at all, goes to normal startup.
            If param(1) = "SolleRexUPDATE" Then
                ' Waits three seconds before overwriting SolleRex.exe. Windows refuses to write
                ' an executable that is still running, so that write throws and lands in the Catch
                ' below.
                System.Threading.Thread.Sleep(3000)
                Try
                    ''proses update mulai dilakukan 


                    Dim datax() As Byte = File.ReadAllBytes(Application.StartupPath & "\SolleRexUPDATE.exe")
                    ' ReadAllBytes holds the whole new executable in memory before WriteAllBytes
                    ' creates or overwrites the target.
                    Dim nfile As String = Application.StartupPath & "\SolleRex.exe"
                    File.WriteAllBytes(nfile, datax)
                    Dim command As String = Application.StartupPath & "\runbaru.bat"

                    ' The batch waits two seconds with TIMEOUT so this process can exit before
                    ' START launches the replaced executable.
                    Dim CO As String = "@Echo off" + Environment.NewLine
                    CO = CO & "TIMEOUT 2" + Environment.NewLine
                    CO = CO & "START """""""" " + """" + nfile + """"
                    File.WriteAllText(command, CO)

                    Dim procxx As New Process()
                    ' UseShellExecute False together with CreateNoWindow runs the batch without a
                    ' visible console window.
                    procxx.StartInfo.UseShellExecute = False
                    procxx.StartInfo.CreateNoWindow = True
                    procxx.StartInfo.FileName = command
                    procxx.Start()
                    ' The flag is set before leaving so that FormClosing does not cancel the
                    ' shutdown.
                    Modul.Tuhu2Ndarat = True
                    Application.Exit()
                    Exit Sub
                Catch ex As Exception
                    MsgBox("Gagal mengupdate program. " + ex.ToString)
                    ' Close() here raises FormClosing with a reason other than
                    ' ApplicationExitCall, so without this flag the close would be cancelled.
                    Modul.Tuhu2Ndarat = True
                    Close()
                    Exit Sub
                End Try
            Else
                Lanjutkan()
                Exit Sub
            End If
        Else
            Lanjutkan()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The program leaves only through Tuhu2Ndarat = True (or Application.Exit) and closing this
    ''' form; it then ends the web server and the player processes it started.
    ''' </summary>
    Private Sub FormSolleRex_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Example: Alt+F4 gives CloseReason.UserClosing; with Tuhu2Ndarat False the close is
        ' cancelled, but after Application.Exit it proceeds.
        If Not Modul.Tuhu2Ndarat And e.CloseReason <> CloseReason.ApplicationExitCall Then
            e.Cancel = True
            Exit Sub
        End If
        AndSrvRunning = False
        Try
            ' The empty Catch also covers serverSocket still being Nothing, as when the update
            ' path closes the form.
            serverSocket.Close()
        Catch
        End Try
        KillSubProses()
    End Sub

    ''' <summary>
    ''' Each delete has its own Try, so a locked file does not stop the remaining deletes.
    ''' </summary>
    Private Sub BersihkanUpdate()
        If File.Exists(Application.StartupPath & "\SolleRexUPDATE.exe") Then
            Try
                File.Delete(Application.StartupPath & "\SolleRexUPDATE.exe")
            Catch

            End Try
        End If

        If File.Exists(Application.StartupPath & "\update.bat") Then
            Try
                File.Delete(Application.StartupPath & "\update.bat")
            Catch

            End Try
        End If
        If File.Exists(Application.StartupPath & "\runbaru.bat") Then
            ' The pause gives the runbaru.bat that launched this process time to finish before the
            ' file is deleted.
            System.Threading.Thread.Sleep(2000)
            Try
                File.Delete(Application.StartupPath & "\runbaru.bat")
            Catch

            End Try
        End If
    End Sub

    Private Sub Lanjutkan()
        BersihkanUpdate()
        Icon = My.Resources.JaldaLia3
        ' The current culture's decimal separator is cached once for later number handling.
        Modul.tandaKoma = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' KillSubProses runs both at startup and on closing.
        KillSubProses()

        Modul.Acak = New Random()
        Modul.JumlahLayar = Screen.AllScreens.Length

        CekCMode()
        ' Rsl set here drives every mode test below, including the Brideren and single-screen
        ' checks.
        If Modul.ClientMode Then
            Modul.Rsl = "JaldaLia"
        Else
            GenRsl()
        End If

        Modul.BRIDEREN_MODE = False
        ' Example: two screens, Rsl "VIPKARAOKE" and outlet "Brideren Pusat" give True; outlet
        ' "brideren" does not, because StartsWith is case-sensitive.
        If Modul.JumlahLayar > 1 Then
            ' Brideren mode needs more than one screen, the VIPKARAOKE mode and an outlet name
            ' starting with "Brideren".
            If Modul.Rsl = "VIPKARAOKE" And Modul.NAMA_OUTLET.StartsWith("Brideren") Then
                Modul.BRIDEREN_MODE = True
            End If
        End If

        CekBumper()

        Dim hasil As String = CekPlayer()

        ' A single screen is forced by option 22 being "1", by VIPDB always, or by VIPKARAOKE with
        ' VIPSatuMonitor set. Brideren mode overrides option 22 and VIPSatuMonitor, but it does not
        ' override VIPDB.
        Modul.Force1Screen = False
        ' Example: two screens, option 22 "1", Rsl "VIPKARAOKE", VIPSatuMonitor True and Brideren
        ' mode on leave Force1Screen False; the same with Rsl "VIPDB" gives True.
        If Modul.JumlahLayar > 1 Then
            ''itu kalo multiscreen -> kita kini bisa pilih pake multimonitor atau tidak.

            If Modul.TabelOption(22)(1).ToString = "1" Then
                If Modul.BRIDEREN_MODE = False Then
                    Modul.Force1Screen = True
                End If
            End If

            If Modul.Rsl = "VIPDB" Then Modul.Force1Screen = True

            If Modul.Rsl = "VIPKARAOKE" Then
                If Modul.VIPSatuMonitor = True Then
                    If Modul.BRIDEREN_MODE = False Then
                        Modul.Force1Screen = True
                    End If
                End If
            End If

        End If

        ' Any other result from CekPlayer is shown as the message text and the program exits.
        If hasil = "ok" Then

            If Modul.JumlahLayar <= 1 Then
                ' With one screen, this form and FmMusikLTC both cover screen 0.
                Me.Bounds = Screen.AllScreens(0).Bounds
                FmMusikLTC.Bounds = Me.Bounds
            Else
                If Modul.Force1Screen Then
                    ' Option 2 equal to "0" picks screen 0; any other value picks screen 1.
                    If (Modul.TabelOption(2)(1).ToString = "0") Then
                        Me.Bounds = Screen.AllScreens(0).Bounds
                    Else
                        Me.Bounds = Screen.AllScreens(1).Bounds
                    End If
                    FmMusikLTC.Bounds = Me.Bounds
                Else
                    ' Example: option 2 "1" puts this form on screen 1 and FmMusikLTC on screen 0,
                    ' so the two forms always take different screens.
                    If Modul.TabelOption(2)(1).ToString = "0" Then
                        Me.Bounds = Screen.AllScreens(0).Bounds
                        FmMusikLTC.Bounds = Screen.AllScreens(1).Bounds
                    Else
                        Me.Bounds = Screen.AllScreens(1).Bounds
                        FmMusikLTC.Bounds = Screen.AllScreens(0).Bounds
                    End If
                End If
            End If

            ' -1 marks "not set"; if CInt fails, the value stays -1 and the volume is left
            ' untouched.
            Dim volmaster As Integer = -1

            Try
                volmaster = CInt(Modul.TabelOption(29)(1).ToString())
            Catch
            End Try

            ' Only 0 to 100 is applied, scaled to 0.0 to 1.0; for example, 75 becomes 0.75 through
            ' Double division and then CSng.
            If volmaster >= 0 Then
                If volmaster <= 100 Then
                    Try
                        ' The scalar is written only when statusSpeaker is True, and any audio
                        ' error is ignored.
                        If FormGrid.AudioAPI.statusSpeaker Then
                            FormGrid.AudioAPI.OUT_MasterScalar = CSng(volmaster / 100.0)
                        End If
                    Catch

                    End Try
                End If
            End If

            lagi_loading = True
            wmulai = Now

            ' FormLoading takes this form's bounds, so it appears on the same screen.
            FormLoading.Bounds = Me.Bounds
            ' VIPDB shows FormLoading without an owner, and only if it is not already visible.
            If Modul.Rsl = "VIPDB" Then
                If FormLoading.Visible = False Then
                    FormLoading.Show()
                End If
            Else
                ' Show(Me) makes this form the owner of FormLoading.
                FormLoading.Show(Me)
            End If

            If Modul.VIPZensavik Or Modul.Rsl = "ZENSAVIK" Then
                Me.Text = "ZENSAVIK"
            End If

        Else
            MsgBox(hasil)
            ' Application.Exit raises FormClosing with ApplicationExitCall, so this exit is not
            ' cancelled even while Tuhu2Ndarat is False.
            Application.Exit()
        End If

    End Sub


End Class
