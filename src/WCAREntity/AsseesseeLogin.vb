Namespace Global.WCAREntity

    ''' <summary>
    ''' Ties a login to its company (the assessee); the data layer fills both ids when it inserts.
    ''' </summary>
    Public Class AsseesseeLogin
        Public Property CompanyID As Integer
        Public Property LoginID As Integer
    End Class

End Namespace
