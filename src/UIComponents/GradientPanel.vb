Namespace Global.UIComponents

    ''' <summary>
    ''' Start and end colours of a gradient; a change raises Changed so that the owner repaints.
    ''' </summary>
    <ComponentModel.TypeConverter(GetType(ComponentModel.ExpandableObjectConverter))>
    Public Class GradientColor
        ''' <summary>
        ''' Silver to White matches the start and end that SetTheem gives for its default theme.
        ''' </summary>
        Private _start As Color = Color.Silver
        Private _end As Color = Color.White

        ''' <summary>
        ''' Changed is raised on every assignment, even when the colour does not change.
        ''' </summary>
        Public Event Changed As EventHandler

        Public Property Start() As Color
            Get
                Return _start
            End Get
            Set(ByVal value As Color)
                _start = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property [End]() As Color
            Get
                Return _end
            End Get
            Set(ByVal value As Color)
                _end = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Panel that fills its shape (see CornerType) with a linear gradient and, unless BorderStyle
    ''' is None, outlines it in BorderColor. Outside a rounded corner the parent shows through.
    ''' </summary>
    Public Class GradientPanel
        Inherits Panel

        Private Const Radius As Integer = 12
        ''' <summary>
        ''' The object is never replaced, because Gradient is read-only, so the Changed handler
        ''' stays attached for the panel's lifetime.
        ''' </summary>
        Private WithEvents _gradient As New GradientColor
        Private _borderColor As Color = SystemColors.ControlDark
        Private _borderStyle As BorderStyle = BorderStyle.None
        Private _cornerType As CornerType = CornerType.None
        Private _gradientMode As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Vertical

        Public Sub New()
            ' SupportsTransparentBackColor allows a Transparent BackColor, letting the parent show
            ' outside a rounded path. ResizeRedraw repaints the whole panel on each resize.
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or
                     ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        ''' <summary>
        ''' Content serialisation makes the designer write Start and End into the existing object,
        ''' since the property cannot be assigned.
        ''' </summary>
        <ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Gradient() As GradientColor
            Get
                Return _gradient
            End Get
        End Property

        Public Property BorderColor() As Color
            Get
                Return _borderColor
            End Get
            Set(ByVal value As Color)
                _borderColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Drawn by the panel itself in BorderColor, so the native border stays off.
        ''' </summary>
        Public Shadows Property BorderStyle() As BorderStyle
            Get
                Return _borderStyle
            End Get
            Set(ByVal value As BorderStyle)
                _borderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property CornerType() As CornerType
            Get
                Return _cornerType
            End Get
            Set(ByVal value As CornerType)
                _cornerType = value
                Invalidate()
            End Set
        End Property

        Public Property GradientMode() As Drawing2D.LinearGradientMode
            Get
                Return _gradientMode
            End Get
            Set(ByVal value As Drawing2D.LinearGradientMode)
                _gradientMode = value
                Invalidate()
            End Set
        End Property

        Private Sub _gradient_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles _gradient.Changed
            Invalidate()
        End Sub

        Private Function ShapePath(ByVal r As Rectangle) As Drawing2D.GraphicsPath
            Dim path As New Drawing2D.GraphicsPath()
            ' The corner box is capped at the shorter side. For example, a 100-by-15 panel gives r
            ' of 99 by 14 and d = Min(24, 14) = 14.
            Dim d As Integer = Math.Min(Radius * 2, Math.Min(r.Width, r.Height))
            Select Case _cornerType
                Case CornerType.Circle
                    path.AddArc(r.X, r.Y, d, d, 180, 90)
                    path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                    path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                    path.CloseFigure()
                Case CornerType.TopLeft
                    ' The arc ends at the point half of d along the top edge, where the straight
                    ' top line continues. CloseFigure draws the left edge back up to the arc's
                    ' start.
                    path.AddArc(r.X, r.Y, d, d, 180, 90)
                    path.AddLine(r.X + d \ 2, r.Y, r.Right, r.Y)
                    path.AddLine(r.Right, r.Y, r.Right, r.Bottom)
                    path.AddLine(r.Right, r.Bottom, r.X, r.Bottom)
                    path.CloseFigure()
                ' None, Rectangular, Square and any unlisted number all get a plain rectangle.
                Case Else
                    path.AddRectangle(r)
            End Select
            Return path
        End Function

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            ' The base call paints BackColor, or the parent when it is transparent, so the area
            ' outside the path is filled first.
            MyBase.OnPaintBackground(e)
            If Width <= 1 OrElse Height <= 1 Then Return
            ' The shape is one pixel smaller than the control so that its right and bottom outline
            ' pixels land inside it.
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' A mode number outside the four directions (a designer writes CType(4, ...)) paints Vertical.
            Dim mode As Drawing2D.LinearGradientMode = If([Enum].IsDefined(GetType(Drawing2D.LinearGradientMode), _gradientMode), _gradientMode, Drawing2D.LinearGradientMode.Vertical)
            Using path As Drawing2D.GraphicsPath = ShapePath(r),
                  brush As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Width, Height), _gradient.Start, _gradient.End, mode)
                e.Graphics.FillPath(brush, path)
                ' FixedSingle and Fixed3D both draw the same one-pixel outline in BorderColor.
                If _borderStyle <> BorderStyle.None Then
                    Using pen As New Pen(_borderColor)
                        e.Graphics.DrawPath(pen, path)
                    End Using
                End If
            End Using
        End Sub
    End Class

End Namespace
