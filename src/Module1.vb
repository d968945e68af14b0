''' <summary>
''' Captions, theme and version shared by the forms; other parts of Module1 live in their own files.
''' </summary>
Partial Module Module1
    Public msgtk As String = "Costing Server"
    Public INFORMATION_MSG As String = "Costing Server"
    Public AppTheme As FormResizer.ThemeType = Globalization.DefaultThemeState
    Public MainVersion As Integer
    Public SubVersion As Integer
End Module
