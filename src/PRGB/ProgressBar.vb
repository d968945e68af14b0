Namespace Global.PRGB

    ''' <summary>
    ''' Progress bar that fills the share of its width that Value holds between MinValue and
    ''' MaxValue; Value is kept inside that range.
    ''' </summary>
    Public Class ProgressBar
        Inherits Control

        ''' <summary>
        ''' MinValue and MaxValue are not kept in order against each other. If _min ends up above
        ''' _max, Value's clamp always returns _min, and OnPaint draws no fill because it needs _max
        ''' greater than _min.
        ''' </summary>
        Private _min As Integer = 0
        Private _max As Integer = 100
        Private _value As Integer = 0

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or
                     ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property MinValue() As Integer
            Get
                Return _min
            End Get
            Set(ByVal value As Integer)
                _min = value
                ' Re-assigning the stored value runs it through Value's clamp against the new
                ' bound and repaints. For example, with Value at 10, setting MinValue to 30 lifts
                ' Value to 30.
                Me.Value = _value
            End Set
        End Property

        Public Property MaxValue() As Integer
            Get
                Return _max
            End Get
            Set(ByVal value As Integer)
                _max = value
                ' This works the same way for the upper bound: with Value at 80, setting MaxValue
                ' to 50 drops Value to 50.
                Me.Value = _value
            End Set
        End Property

        Public Property Value() As Integer
            Get
                Return _value
            End Get
            Set(ByVal value As Integer)
                _value = Math.Max(_min, Math.Min(_max, value))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' Below three pixels there is no room inside the one-pixel outline, so nothing is
            ' drawn, not even the border.
            If Width <= 2 OrElse Height <= 2 Then Return
            Dim fill As Integer = 0
            ' The fill is scaled over Width - 2 so that one pixel is left on each side for the
            ' outline. CLng keeps the product from overflowing before the integer division. Worked
            ' example: Width 102, range 0 to 100, Value 25 gives 100 * 25 \ 100 = 25 pixels.
            If _max > _min Then fill = CInt((Width - 2) * CLng(_value - _min) \ (_max - _min))
            If fill > 0 Then
                Dim r As New Rectangle(1, 1, fill, Height - 2)
                ' The gradient runs from a lighter Highlight at the top to Highlight at the
                ' bottom, across the filled part only.
                Using brush As New Drawing2D.LinearGradientBrush(r, ControlPaint.Light(SystemColors.Highlight), SystemColors.Highlight, Drawing2D.LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(brush, r)
                End Using
            End If
            Using pen As New Pen(SystemColors.ControlDark)
                e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
            End Using
        End Sub
    End Class

End Namespace
