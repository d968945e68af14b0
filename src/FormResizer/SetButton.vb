Namespace Global.FormResizer

    Public Class SetButton

        ''' <summary>
        ''' style is a button colour as an RGB number (alpha ignored): every button on the form takes it as its
        ''' back colour. 0 leaves the buttons as they are.
        ''' </summary>
        Public Sub SetButtonStyle(ByVal form As Control, ByVal style As Integer)
            If style = 0 Then Return
            For Each c As Control In form.Controls
                If TypeOf c Is Button Then
                    CType(c, Button).UseVisualStyleBackColor = False
                    c.BackColor = Color.FromArgb(255, Color.FromArgb(style))
                End If
                SetButtonStyle(c, style)
            Next
        End Sub
    End Class

End Namespace
