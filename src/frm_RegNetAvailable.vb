''' <summary>
''' Declares a class that adds no members or event handlers.
''' </summary>
Public Class frm_RegNetAvailable

End Class
