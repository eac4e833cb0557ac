' Declares the kiosk form's controls as WithEvents fields, along with three plain fields for the
' form's own use, and releases the designer's component container when the form is disposed. The
' control fields stay Nothing until the constructor's InitializeComponent call creates them, so no
' code should touch them before that call.
Imports NAudio.Wave
Imports NAudio.CoreAudioApi
Imports System.Data.SqlClient
Imports Protokolku
Imports System.Threading
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FmKiosk
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents, so any method with a Handles clause on one of these controls
    ''' stays wired even if the field is later assigned a different control.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nupHargaPermenit As System.Windows.Forms.NumericUpDown
    Friend WithEvents nupBelakangKomaPermenit As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnUnlimited As System.Windows.Forms.Button
    Friend WithEvents lblKoma2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnHistory As System.Windows.Forms.Button
    Friend WithEvents btnShutDown As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAdmin As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents nupBelakangKomaPaket As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnPaket As System.Windows.Forms.Button
    Friend WithEvents nupWaktu As System.Windows.Forms.NumericUpDown
    Friend WithEvents nupHarga As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblKoma1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvTimeTable As System.Windows.Forms.DataGridView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnReedem As System.Windows.Forms.Button
    Friend WithEvents tbVoucher As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nupHargaPerLagu As System.Windows.Forms.NumericUpDown
    Friend WithEvents nupKomaPerLagu As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnUnlimitedCounter As System.Windows.Forms.Button
    Friend WithEvents lblKomaUnlimitedCounter As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents nupKomaPaketCounter As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCounter As System.Windows.Forms.Button
    Friend WithEvents nupPaketCounter As System.Windows.Forms.NumericUpDown
    Friend WithEvents nupHargaPaketCounter As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblKomaPaketCounter As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvCounter As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update these
    ''' controls directly without marshalling.
    ''' </summary>
    Friend WithEvents tmrNongol2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' While printing, PrintDocument raises PrintPage for each page, and the handler draws onto the
    ''' Graphics that the event supplies.
    ''' </summary>
    Friend WithEvents PrintReceipt As System.Drawing.Printing.PrintDocument
    Friend WithEvents tmrNongol As System.Windows.Forms.Timer
    Friend WithEvents tmrTaskManager As System.Windows.Forms.Timer

    ''' <summary>
    ''' Friend access makes this string reachable from anywhere in the assembly, and it starts as
    ''' Nothing.
    ''' </summary>
    Friend SiPokus As String
    Dim dtHisHariIni As DataTable
    ''' <summary>
    ''' A DateTime field starts at DateTime.MinValue until something assigns it.
    ''' </summary>
    Dim wTaskManager As DateTime

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from the finalizer, so the managed container
            ' is left alone. components is also Nothing if the designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits inside Finally so the base form still releases its window handle even if
            ' disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
