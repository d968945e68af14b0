' Defines an attribute class, visible only inside its assembly, that is applied with one string
' argument.
Imports COSTSRV
Namespace Global.A

    Friend Class AssemblyInfoAttribute
        Inherits Attribute

        Public Sub New(ByVal str As String)
        End Sub
    End Class

End Namespace
