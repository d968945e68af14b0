Namespace Global.FormResizer

    ''' <summary>
    ''' Gives every GradientPanel on a form the gradient colours of a theme.
    ''' </summary>
    Public Class SetTheem

        Public Sub ApplyTheme(ByVal form As Form)
            ApplyTheme(form, ThemeType.Silver)
        End Sub

        ''' <summary>
        ''' theme is a ThemeType or its number; anything else (callers also pass a company name)
        ''' gets the default Silver theme.
        ''' </summary>
        Public Sub ApplyTheme(ByVal form As Form, ByVal theme As Object)
            Dim t As ThemeType = ThemeType.Silver
            If TypeOf theme Is ThemeType OrElse (theme IsNot Nothing AndAlso IsNumeric(theme)) Then t = CType(CInt(theme), ThemeType)
            Dim start As Color
            Select Case t
                Case ThemeType.Blue
                    start = Color.LightSteelBlue
                Case ThemeType.Olive
                    start = Color.DarkKhaki
                Case Else
                    start = Color.Silver
            End Select
            ApplyTo(form, start)
        End Sub

        Private Sub ApplyTo(ByVal parent As Control, ByVal start As Color)
            For Each c As Control In parent.Controls
                If TypeOf c Is Global.UIComponents.GradientPanel Then
                    CType(c, Global.UIComponents.GradientPanel).Gradient.Start = start
                    CType(c, Global.UIComponents.GradientPanel).Gradient.End = Color.White
                End If
                ApplyTo(c, start)
            Next
        End Sub
    End Class

End Namespace
