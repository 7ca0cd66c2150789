' Stand-in for the maker's control LineaHorizontal.LineaHorizontal: a horizontal line drawn across
' the control in ColorLinea.
Namespace Global.LineaHorizontal
    Public Class LineaHorizontal
        Inherits Control

        Private _colorLinea As Color = Color.Black

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property ColorLinea As Color
            Get
                Return _colorLinea
            End Get
            Set(value As Color)
                _colorLinea = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using lapiz As New Pen(_colorLinea)
                e.Graphics.DrawLine(lapiz, 0, Height \ 2, Width, Height \ 2)
            End Using
        End Sub
    End Class
End Namespace
