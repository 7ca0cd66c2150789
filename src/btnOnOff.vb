''' <summary>
''' The on/off switch that the permission screens place. A click toggles Valor and then raises
''' CambiaValor; setting Valor from code only repaints. It draws itself and holds no child
''' controls, so the mouse events over it reach the form's handlers.
''' </summary>
Public Class btnOnOff
    Inherits Control

    Private _valor As Boolean

    Public Event CambiaValor()

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        Cursor = Cursors.Hand
    End Sub

    Public Property Valor As Boolean
        Get
            Return _valor
        End Get
        Set(value As Boolean)
            _valor = value
            Invalidate()
        End Set
    End Property

    ''' <summary>The row of the option that the switch stands for; -1 when it stands for none.</summary>
    Public Property Linea As Integer = -1

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        Valor = Not Valor
        RaiseEvent CambiaValor()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim caja As New Rectangle(0, 0, Width - 1, Height - 1)
        Dim mitad As Integer = Width \ 2
        Dim boton As New Rectangle(If(Valor, mitad, 0), 0, Width - mitad - 1, Height - 1)
        Using fondo As New SolidBrush(If(Valor, Color.SeaGreen, Color.Gainsboro)), tirador As New SolidBrush(Color.White)
            e.Graphics.FillRectangle(fondo, caja)
            e.Graphics.FillRectangle(tirador, boton)
            e.Graphics.DrawRectangle(Pens.DimGray, caja)
            Dim texto As New Rectangle(If(Valor, 0, mitad), 0, mitad, Height)
            TextRenderer.DrawText(e.Graphics, If(Valor, "SI", "NO"), Font, texto, If(Valor, Color.White, Color.DimGray),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Using
    End Sub
End Class
