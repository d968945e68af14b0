Namespace Global.UIComponents

    ''' <summary>
    ''' Shape of a GradientPanel's corners. None, Rectangular and Square keep square corners;
    ''' Circle rounds all four; TopLeft rounds only the top-left one.
    ''' </summary>
    Public Enum CornerType
        None = 0
        Rectangular = 1
        TopLeft = 2
        Circle = 3
        Square = 4
    End Enum

End Namespace
