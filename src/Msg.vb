''' <summary>
''' Message box captions.
''' </summary>
Public NotInheritable Class Msg
    Public Const Inf As String = "Costing Server"
End Class
