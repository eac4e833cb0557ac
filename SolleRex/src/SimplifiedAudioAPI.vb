Imports NAudio.CoreAudioApi

''' <summary>
''' The system's master output: the default render endpoint's volume and mute. The Core Audio API
''' needs Windows COM; where it is absent (as under Mono) no device is opened, statusSpeaker stays
''' False and the volume and mute read as 0 and not muted.
''' </summary>
Public Class SimplifiedAudioAPI
    Private Speaker As AudioEndpointVolume

    ''' <summary>
    ''' True when a default output device was found and its volume control opened.
    ''' </summary>
    Friend statusSpeaker As Boolean = False

    Public Sub New()
        Try
            BukaSpeaker()
        Catch
            Speaker = Nothing
            statusSpeaker = False
        End Try
    End Sub

    Private Sub BukaSpeaker()
        Dim Enumerator As New MMDeviceEnumerator()
        If Enumerator.HasDefaultAudioEndpoint(DataFlow.Render, Role.Multimedia) Then
            Speaker = Enumerator.GetDefaultAudioEndpoint(DataFlow.Render, Role.Multimedia).AudioEndpointVolume
            statusSpeaker = True
        End If
    End Sub

    ''' <summary>
    ''' Master volume, 0 to 1.
    ''' </summary>
    Friend Property OUT_MasterScalar As Single
        Get
            If Speaker Is Nothing Then Return 0
            Return Speaker.MasterVolumeLevelScalar
        End Get
        Set(value As Single)
            If Speaker Is Nothing Then Exit Property
            Speaker.MasterVolumeLevelScalar = value
        End Set
    End Property

    Friend Property OUT_MUTE As Boolean
        Get
            If Speaker Is Nothing Then Return False
            Return Speaker.Mute
        End Get
        Set(value As Boolean)
            If Speaker Is Nothing Then Exit Property
            Speaker.Mute = value
        End Set
    End Property
End Class
