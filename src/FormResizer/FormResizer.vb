Namespace Global.FormResizer

    Public Class FormResizer

        ''' <summary>
        ''' Sizes the form to w percent of the screen's working-area width and h percent of its
        ''' height, each capped at 100 percent, and centres it: (100, 100) and (1024, 768) both
        ''' give a form that fills the working area.
        ''' </summary>
        Public Sub ResizeForm(ByVal form As Form, ByVal w As Integer, ByVal h As Integer)
            Dim area As Rectangle = Screen.FromControl(form).WorkingArea
            Dim width As Integer = CInt(area.Width * Math.Min(Math.Max(w, 1), 100) / 100)
            Dim height As Integer = CInt(area.Height * Math.Min(Math.Max(h, 1), 100) / 100)
            form.Bounds = New Rectangle(area.X + (area.Width - width) \ 2, area.Y + (area.Height - height) \ 2, width, height)
        End Sub
    End Class

End Namespace
