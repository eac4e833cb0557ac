''' <summary>
''' Overlay form that FmScore sizes, fades in and fills with its score labels.
''' </summary>
Public Class FmScoreMask

End Class
