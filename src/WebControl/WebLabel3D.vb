Namespace Global.WebControl

    ''' <summary>
    ''' Label drawn on LabelBackColor with its text raised in 3D: a shadow in Label3DColor,
    ''' Depth_3D pixels deep toward Shadow_Alignment (a solid extrusion when Fill3D, otherwise one
    ''' offset copy), under a face shaded from LabelForeColor1 to LabelForeColor2 along GradientMode.
    ''' </summary>
    Public Class WebLabel3D
        Inherits Label

        ''' <summary>
        ''' OnPaint turns this into one-pixel steps dx and dy of -1 or +1: TopLeft gives (-1, -1)
        ''' and BottomRight gives (+1, +1).
        ''' </summary>
        Public Enum ShadowAlign
            TopLeft
            TopRight
            BottomLeft
            BottomRight
        End Enum

        ''' <summary>
        ''' Shadow depth in pixels, clamped at 0 by its setter; the face is this many pixels
        ''' narrower and shorter than the control.
        ''' </summary>
        Private _depth As Integer = 2
        Private _fill3D As Boolean
        Private _gradientMode As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Vertical
        Private _label3DColor As Color = Color.DimGray
        Private _labelBackColor As Color = SystemColors.Control
        Private _foreColor1 As Color = Color.White
        Private _foreColor2 As Color = Color.Black
        Private _shadowAlign As ShadowAlign = ShadowAlign.BottomRight

        ''' <summary>
        ''' Double buffering keeps the background fill and the many text passes from flickering.
        ''' ResizeRedraw repaints on resize because the face rectangle depends on the size.
        ''' </summary>
        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' Like every setter here, it stores the value and calls Invalidate so the change shows on
        ''' the next paint.
        ''' </summary>
        Public Property Depth_3D() As Integer
            Get
                Return _depth
            End Get
            Set(ByVal value As Integer)
                _depth = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        Public Property Fill3D() As Boolean
            Get
                Return _fill3D
            End Get
            Set(ByVal value As Boolean)
                _fill3D = value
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

        Public Property Label3DColor() As Color
            Get
                Return _label3DColor
            End Get
            Set(ByVal value As Color)
                _label3DColor = value
                Invalidate()
            End Set
        End Property

        Public Property LabelBackColor() As Color
            Get
                Return _labelBackColor
            End Get
            Set(ByVal value As Color)
                _labelBackColor = value
                Invalidate()
            End Set
        End Property

        Public Property LabelForeColor1() As Color
            Get
                Return _foreColor1
            End Get
            Set(ByVal value As Color)
                _foreColor1 = value
                Invalidate()
            End Set
        End Property

        Public Property LabelForeColor2() As Color
            Get
                Return _foreColor2
            End Get
            Set(ByVal value As Color)
                _foreColor2 = value
                Invalidate()
            End Set
        End Property

        Public Property Shadow_Alignment() As ShadowAlign
            Get
                Return _shadowAlign
            End Get
            Set(ByVal value As ShadowAlign)
                _shadowAlign = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            ' The background is filled before the early return, so a label with empty text still
            ' shows LabelBackColor.
            Using back As New SolidBrush(_labelBackColor)
                g.FillRectangle(back, ClientRectangle)
            End Using
            If Text = "" OrElse Width <= 0 OrElse Height <= 0 Then Return
            Dim dx As Integer = If(_shadowAlign = ShadowAlign.TopLeft OrElse _shadowAlign = ShadowAlign.BottomLeft, -1, 1)
            Dim dy As Integer = If(_shadowAlign = ShadowAlign.TopLeft OrElse _shadowAlign = ShadowAlign.TopRight, -1, 1)
            ' The face sits on the side away from the shadow so the whole extrusion stays inside.
            Dim face As New RectangleF(If(dx < 0, _depth, 0), If(dy < 0, _depth, 0), Width - _depth, Height - _depth)
            ' With a 100 x 30 label, depth 3 and TopLeft, the face is the 97 x 27 rectangle at (3,
            ' 3) and the deepest shadow copy sits at (0, 0). The gradient brush spans the whole
            ' client area, not just the face.
            Using fmt As New StringFormat(), shadow As New SolidBrush(_label3DColor),
                  faceBrush As New Drawing2D.LinearGradientBrush(ClientRectangle, _foreColor1, _foreColor2, _gradientMode)
                ' ContentAlignment values are bit flags: 1, 2, 4 for the top row, 16, 32, 64 for
                ' the middle and 256, 512, 1024 for the bottom. &H222 picks the centre column,
                ' &H444 the right, &H70 the middle row and &H700 the bottom, so MiddleRight (64)
                ' gives Far and Center.
                Dim a As Integer = TextAlign
                fmt.Alignment = If((a And &H222) <> 0, StringAlignment.Center, If((a And &H444) <> 0, StringAlignment.Far, StringAlignment.Near))
                fmt.LineAlignment = If((a And &H70) <> 0, StringAlignment.Center, If((a And &H700) <> 0, StringAlignment.Far, StringAlignment.Near))
                ' With Fill3D the text is drawn once for each offset from 1 to depth, giving a
                ' solid extrusion; otherwise only offset depth is drawn. Depth 3 and BottomRight
                ' give copies at (1, 1), (2, 2) and (3, 3), or just (3, 3). With depth 0 and
                ' Fill3D off, the one copy lies exactly under the face.
                For i As Integer = If(_fill3D, 1, _depth) To _depth
                    Dim r As RectangleF = face
                    r.Offset(dx * i, dy * i)
                    g.DrawString(Text, Font, shadow, r, fmt)
                Next
                ' Drawn last, so the face covers the shadow copies.
                g.DrawString(Text, Font, faceBrush, face, fmt)
            End Using
        End Sub
    End Class

End Namespace
