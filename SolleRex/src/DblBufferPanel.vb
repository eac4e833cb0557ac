''' <summary>
''' A Panel that paints double-buffered, so the small on-screen keyboard and the scramble progress
''' are redrawn without flicker.
''' </summary>
Public Class DblBufferPanel
    Inherits Panel

    Public Sub New()
        DoubleBuffered = True
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        UpdateStyles()
    End Sub
End Class
