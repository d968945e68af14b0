''' <summary>
''' About Us, opened from the tray menu. The version is the one the splash sets at start.
''' </summary>
Public Class frm_About

    Private Sub frm_About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lbl_Version.Text = "Version " & MainVersion.ToString("0") & "." & SubVersion.ToString("0")
    End Sub

End Class
