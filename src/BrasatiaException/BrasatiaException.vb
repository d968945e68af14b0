Namespace Global.BrasatiaException

    ''' <summary>
    ''' Carries the last error of a data-layer call back to the caller that handed it in.
    ''' </summary>
    Public Class BrasatiaException
        Public Property ErrorMessage As String = ""

        Public Shared Function getObject() As BrasatiaException
            Return New BrasatiaException
        End Function
    End Class

End Namespace
