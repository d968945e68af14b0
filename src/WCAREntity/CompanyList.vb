Namespace Global.WCAREntity

    ''' <summary>
    ''' A company as the restore hands it to the data layer: ID is the company id in the backup.
    ''' </summary>
    Public Class CompanyList
        Public Property ID As Integer
        Public Property DisplayName As String = ""
        Public Property CompanyName As String = ""
    End Class

End Namespace
