Namespace Global.UIComponents

    ''' <summary>
    ''' While ShowFormAsRegion is True, clips Form to a rectangle with rounded corners and keeps
    ''' the clip in step with the form's size; False gives the form back its full rectangle.
    ''' </summary>
    Public Class FormRegionExtenderProvider
        Inherits ComponentModel.Component

        ''' <summary>
        ''' A radius of 16 makes each corner arc a quarter of a 32-by-32 ellipse box.
        ''' </summary>
        Private Const Radius As Integer = 16
        Private WithEvents _form As Form
        Private _showFormAsRegion As Boolean

        Public Sub New(ByVal container As ComponentModel.IContainer)
            ' Added to the container, the component is disposed along with the form's other
            ' components.
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Form() As Form
            Get
                Return _form
            End Get
            Set(ByVal value As Form)
                ' _form is WithEvents, so assigning it moves the SizeChanged handler to the new
                ' form. A previous form keeps whatever region it had.
                _form = value
                ApplyRegion()
            End Set
        End Property

        Public Property ShowFormAsRegion() As Boolean
            Get
                Return _showFormAsRegion
            End Get
            Set(ByVal value As Boolean)
                _showFormAsRegion = value
                ApplyRegion()
            End Set
        End Property

        Private Sub _form_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _form.SizeChanged
            ' Every resize rebuilds the clip at the new size, so the rounded corners stay at the
            ' real edges.
            ApplyRegion()
        End Sub

        Private Sub ApplyRegion()
            If _form Is Nothing Then Return
            If Not _showFormAsRegion Then
                _form.Region = Nothing
                Return
            End If
            Dim w As Integer = _form.Width, h As Integer = _form.Height, d As Integer = Radius * 2
            ' A form 32 pixels or less in either direction keeps its current region: it is neither
            ' rounded nor reset.
            If w <= d OrElse h <= d Then Return
            Dim path As New Drawing2D.GraphicsPath()
            ' The four arcs run clockwise from the top-left corner. CloseFigure and the path's
            ' implied joins supply the straight edges between them.
            path.AddArc(0, 0, d, d, 180, 90)
            path.AddArc(w - d, 0, d, d, 270, 90)
            path.AddArc(w - d, h - d, d, d, 0, 90)
            path.AddArc(0, h - d, d, d, 90, 90)
            path.CloseFigure()
            _form.Region = New Region(path)
        End Sub
    End Class

End Namespace
