''' <summary>
''' Program name, maker and button style shared by the forms.
''' </summary>
Public NotInheritable Class HelpClass
    Public Shared Companyname As String = "Brasatia"
    Public Shared ButtonStyle As Integer = Globalization.DefautColor
    Public Shared ProgramName As String = "Costing Server"
End Class
