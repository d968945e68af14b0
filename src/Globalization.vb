''' <summary>
''' Program-wide defaults for theme and colours. Inside the COSTSRV namespace this class is found
''' before System.Globalization, so callers write Globalization.DefaultThemeState.
''' </summary>
Public NotInheritable Class Globalization
    Public Const DefaultThemeState As FormResizer.ThemeType = FormResizer.ThemeType.Silver
    ''' <summary>Button colour (ARGB) that FormResizer.SetButton gives the buttons.</summary>
    Public Shared ReadOnly DefautColor As Integer = SystemColors.Control.ToArgb()
    ''' <summary>Application colour (ARGB): the default theme's gradient start.</summary>
    Public Shared ReadOnly DefautAppColor As Integer = Color.Silver.ToArgb()
    Public Const DefautAppIconImage As Integer = 0
End Class
