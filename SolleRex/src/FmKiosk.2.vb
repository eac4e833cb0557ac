Imports NAudio.Wave
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Management
Partial Public Class FmKiosk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the closing screen unless the licence level is "k". Repeated calls are harmless: once
    ''' the screen is up, nothing more happens.
    ''' </summary>
    Public Sub CekLisensiKiosk()
        ' The comparison ignores case, so "K" also passes. KioskLevel must be set before this
        ' runs, because ToLower on Nothing throws.
        If Not Modul.KioskLevel.ToLower.Equals("k") Then
            If FmTutupKiosk.Visible = False Then
                ' FmTutupKiosk is the default form instance, so the visibility check above sees
                ' this same form. Owning it by FormGrid keeps it above the main form.
                FmTutupKiosk.Show(My.Forms.FormGrid)
            End If
        End If
    End Sub
End Class
