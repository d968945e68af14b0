''' <summary>
''' Holds a client's display name and numeric id; both default to an empty string and zero until
''' assigned.
''' </summary>
Public Class ClientBackup
    Private prpName As String = ""
    Private prpCompId As Integer = 0

    Public Property DisplayName() As String
        Get
            Return prpName
        End Get
        Set(ByVal value As String)
            prpName = value
        End Set
    End Property
    Public Property CompId() As Integer
        Get
            Return prpCompId
        End Get
        Set(ByVal value As Integer)
            prpCompId = value
        End Set
    End Property
End Class
