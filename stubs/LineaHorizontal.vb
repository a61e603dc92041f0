' Stand-in for the maker's line control LineaHorizontal.LineaHorizontal (not to be had): a
' UserControl (which, unlike a plain Control, takes a Transparent BackColor) painted in ColorLinea.
Namespace Global.LineaHorizontal

    Public Class LineaHorizontal
        Inherits UserControl

        Private _colorLinea As Color

        Public Property ColorLinea As Color
            Get
                Return _colorLinea
            End Get
            Set(ByVal value As Color)
                _colorLinea = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Using pincel As New SolidBrush(_colorLinea)
                e.Graphics.FillRectangle(pincel, ClientRectangle)
            End Using
        End Sub
    End Class

End Namespace
