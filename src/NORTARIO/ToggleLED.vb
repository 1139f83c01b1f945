Namespace NORTARIO
''' <summary>A small lamp: a lit dot while State is True, a dark one otherwise.</summary>
Public Class ToggleLED
    Inherits Control

    Private _state As Boolean

    Public Property State As Boolean
        Get
            Return _state
        End Get
        Set(value As Boolean)
            _state = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using brush As New SolidBrush(If(_state, Color.Lime, Color.DarkGreen))
            e.Graphics.FillEllipse(brush, 1, 1, Math.Min(Width, Height) - 3, Math.Min(Width, Height) - 3)
        End Using
    End Sub
End Class
End Namespace
