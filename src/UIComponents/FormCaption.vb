Namespace Global.UIComponents

    ''' <summary>
    ''' Caption bar for a borderless form: the public caption label shows the title, dragging it
    ''' moves the form, and the minimise, maximise and close buttons show as ControlBox,
    ''' MinimizeBox and MaximizeBox say (as on a Form, ControlBox False hides all three).
    ''' </summary>
    Public Class FormCaption
        Inherits UserControl

        ''' <summary>
        ''' The caption label is public so that forms can set its text. Its MouseDown and MouseMove
        ''' events drive the dragging.
        ''' </summary>
        Public WithEvents caption As New Label
        Private WithEvents btnClose As New Button
        Private WithEvents btnMax As New Button
        Private WithEvents btnMin As New Button
        Private _controlBox As Boolean = True
        Private _maximizeBox As Boolean = True
        Private _minimizeBox As Boolean = True
        ''' <summary>
        ''' This is the pointer position, in caption coordinates, at the moment the button was
        ''' pressed. MouseMove shifts the form by the pointer's distance from it, so the pressed
        ''' point stays under the pointer.
        ''' </summary>
        Private _dragFrom As Point

        Public Sub New()
            caption.Dock = DockStyle.Fill
            caption.TextAlign = ContentAlignment.MiddleLeft
            caption.Padding = New Padding(8, 0, 0, 0)
            caption.Font = New Font(Font.FontFamily, 10.0!, FontStyle.Bold)
            caption.BackColor = Color.Transparent
            ' All three buttons get the same flat, borderless, 28-pixel-wide look, and none of
            ' them takes keyboard focus.
            For Each b As Button In New Button() {btnClose, btnMax, btnMin}
                b.Dock = DockStyle.Right
                b.Width = 28
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = 0
                b.TabStop = False
            Next
            btnClose.Text = "X"
            btnMax.Text = "[]"
            btnMin.Text = "_"
            ' WinForms docks controls in reverse of the order they were added. btnClose therefore
            ' takes the far right, then btnMax, then btnMin, and the Fill caption gets what is
            ' left.
            Controls.Add(caption)
            Controls.Add(btnMin)
            Controls.Add(btnMax)
            Controls.Add(btnClose)
        End Sub

        Public Property ControlBox() As Boolean
            Get
                Return _controlBox
            End Get
            Set(ByVal value As Boolean)
                _controlBox = value
                ShowButtons()
            End Set
        End Property

        Public Property MaximizeBox() As Boolean
            Get
                Return _maximizeBox
            End Get
            Set(ByVal value As Boolean)
                _maximizeBox = value
                ShowButtons()
            End Set
        End Property

        Public Property MinimizeBox() As Boolean
            Get
                Return _minimizeBox
            End Get
            Set(ByVal value As Boolean)
                _minimizeBox = value
                ShowButtons()
            End Set
        End Property

        ''' <summary>
        ''' The constructor never calls this. All three buttons start visible, which matches the
        ''' three True defaults. With ControlBox True and MaximizeBox False, close and minimise show
        ''' and maximise hides.
        ''' </summary>
        Private Sub ShowButtons()
            btnClose.Visible = _controlBox
            btnMax.Visible = _controlBox AndAlso _maximizeBox
            btnMin.Visible = _controlBox AndAlso _minimizeBox
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Using pen As New Pen(SystemColors.ControlDark)
                ' The line sits at Height - 1 so that it falls on the control's last visible row.
                e.Graphics.DrawLine(pen, 0, Height - 1, Width, Height - 1)
            End Using
        End Sub

        Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
            ' FindForm returns Nothing while the control sits on no form. In that case the click
            ' does nothing.
            If FindForm() IsNot Nothing Then FindForm().Close()
        End Sub

        Private Sub btnMax_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMax.Click
            Dim f As Form = FindForm()
            If f Is Nothing Then Return
            ' This toggles between Maximized and Normal. A minimised form goes to Maximized.
            f.WindowState = If(f.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
        End Sub

        Private Sub btnMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMin.Click
            If FindForm() IsNot Nothing Then FindForm().WindowState = FormWindowState.Minimized
        End Sub

        Private Sub caption_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles caption.MouseDown
            _dragFrom = e.Location
        End Sub

        Private Sub caption_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles caption.MouseMove
            Dim f As Form = FindForm()
            ' Only a left-button drag of a Normal form moves it. Worked example: pressed at (10,
            ' 5) and now at (25, 9), the form moves 15 right and 4 down. Because the caption moves
            ' with the form, the next event's coordinates are again measured from the press point.
            If e.Button <> MouseButtons.Left OrElse f Is Nothing OrElse f.WindowState <> FormWindowState.Normal Then Return
            f.Location = New Point(f.Left + e.X - _dragFrom.X, f.Top + e.Y - _dragFrom.Y)
        End Sub
    End Class

End Namespace
