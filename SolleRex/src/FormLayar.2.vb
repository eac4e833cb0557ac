' Keeps the form's shared state as fields: lists of DataGridKu grids and buttons, three caption
' strings, preview flags, positions and bitmaps, and several timestamps. The constructor builds
' the designer controls, and Dispose releases the component container before the base form.
Imports Protokolku
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormLayar
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend ListGridLagu As List(Of DataGridKu)
    Friend ListGridPlayList As List(Of DataGridKu)

    Friend ListTombolKibod As List(Of Button)
    Friend ListTblKbdKitik As List(Of Button)
    ''' <summary>
    ''' Each string is 31 characters: 26 letters or symbols, then a space, a left arrow and three
    ''' dots.
    ''' </summary>
    Const TombolQWERT As String = "QWERTYUIOPASDFGHJKLZXCVBNM ←...", TombolABCD As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ ←...",
        Tombol123 As String = "1234567890('-_+=%).,!@${}. ←..."

    Private LagiLoadPreiew As Boolean = False
    Private BarisDivider As Integer = 4

    Friend LbrKbdKtk As Integer = 100

    Private WMentok As DateTime
    Friend WNambahKuPlayList As DateTime
    Private WMentokPL As DateTime

    Private vHandle As Integer

    Private previewrun As Boolean
    Friend AR As Single
    Private FileOK As Boolean

    Friend preview_length As Integer = 100
    Friend preview_pos As Integer = 0
    Private LastPreviewPath As String = ""

    Private isYT As Boolean = False
    Private isDorreza As Boolean = False

    ''' <summary>
    ''' The field initializer stamps construction time before InitializeComponent runs.
    ''' </summary>
    Private WLoadPreview As DateTime = Now

    Private _temp_path_preview As String = ""

    Private tytidbg As String
    Private ytbg As Bitmap

    Private DorrezaBg As Bitmap
    Private PreviewDorrezaSudahAda As Boolean = False

    Private InfoErrorDorrezaVM As String = ""
    Friend PreviewPose As Boolean = False
    Private ctr_ As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally still disposes the base form if the container throws; the container is skipped
        ' when Nothing or when disposing is False.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
