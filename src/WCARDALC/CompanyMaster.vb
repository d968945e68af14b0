Namespace Global.WCARDALC

    ''' <summary>
    ''' The offline registration count in RegistrationInfo (RegDays, RegCount).
    ''' </summary>
    Public Class CompanyMaster

        ''' <summary>
        ''' The rows of RegistrationInfo in a table of that name; Nothing when it can't be read.
        ''' </summary>
        Public Function GetRegistrationInformation() As DataSet
            Try
                Return DbAccess.Fill("RegistrationInfo", "SELECT RegDays, RegCount FROM RegistrationInfo")
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Runs the SQL it is handed; True when it ran.
        ''' </summary>
        Public Function InsertRegistrationInfo(ByVal sql As String) As Boolean
            Try
                DbAccess.Execute(sql)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
