Namespace Global.FormResizer

    ''' <summary>
    ''' Colour themes that SetTheem applies; Silver is the default.
    ''' </summary>
    Public Enum ThemeType
        Silver = 0
        Blue = 1
        Olive = 2
    End Enum

End Namespace
