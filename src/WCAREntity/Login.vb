Namespace Global.WCAREntity

    ''' <summary>
    ''' The name and password Backup_Restore_Dalc inserts into the Login table.
    ''' </summary>
    Public Class Login
        Public Property LoginName As String = ""
        Public Property LoginPassword As String = ""
    End Class

End Namespace
