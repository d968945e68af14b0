''' <summary>
''' Shows a notification that slides up into the bottom-right corner of the screen's working area,
''' waits, then slides back down. Timer1 raises the form and, once it is fully shown, starts Timer3.
''' Each Timer3 tick starts Timer2, which lowers the form until it leaves the working area and then
''' stops both itself and Timer3. Clicking the picture closes the form at any point.
''' </summary>
Public Class Frm_NotifyRegistration
    Dim total_screen_width As Integer = Val(";@I")
    Dim total_screen_height As Integer = Val(";@K")
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub
    Private Sub Frm_NotifyRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The working area leaves out the taskbar, so the corner sits just above it, and both
        ' slide loops use these two fields as their limits.
        total_screen_width = Screen.GetWorkingArea(Me).Width
        total_screen_height = Screen.GetWorkingArea(Me).Height
        ' The right edge lines up with the working area, and the start height is an offset from
        ' its bottom.
        Me.Location = New Point(total_screen_width - Me.Width, total_screen_height - Val(";@M"))
        NotifyIcon1.Text = ":^>Y>aw`y"
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim y As Integer = Me.Location.Y
        ' The form rises until its bottom edge reaches the bottom of the working area.
        If y > total_screen_height - Me.Height Then
            Me.Location = New Point(total_screen_width - Me.Width, y - Val(";D@"))
        Else
            Timer1.Stop()
            Timer1.Enabled = False
            Timer3.Start()
            Timer3.Enabled = True
        End If
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim y As Integer = Me.Location.Y
        ' The form keeps sinking until its top edge passes the bottom of the working area, which
        ' hides it.
        If y < total_screen_height Then
            Me.Location = New Point(total_screen_width - Me.Width, y + Val(";@w"))
        Else
            Timer2.Stop()
            Timer2.Enabled = False
            Timer3.Stop()
            Timer3.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Only Timer2 stops Timer3, once the form is hidden, so later ticks just restart Timer2 while
    ''' it is already running.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer2.Start()
        Timer2.Enabled = True
    End Sub
End Class
