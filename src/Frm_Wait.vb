''' <summary>
''' A wait form that closes when Escape is pressed and, on load, applies a theme and then clips
''' itself to an ellipse filling its bounds.
''' </summary>
Public Class frm_wait
    Private Sub frm_wait_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then

            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub frm_wait_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Themes 2559 V.2
        Dim Style As New FormResizer.SetTheem
        Style.ApplyTheme(Me)
        Style = Nothing

        Dim pth As New Drawing2D.GraphicsPath()
        ' The size is read only at load, so a later resize keeps this ellipse.
        pth.AddEllipse(0, 0, Me.Width, Me.Height)
        Me.Region = New Region(pth)
        pth.Dispose()

    End Sub

End Class
