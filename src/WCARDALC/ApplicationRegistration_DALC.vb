Namespace Global.WCARDALC

    ''' <summary>
    ''' Stores the registration facts in the single row of ApplicationRegistration. Each Set is
    ''' True when stored.
    ''' </summary>
    Public Class ApplicationRegistration_DALC

        ''' <summary>
        ''' Writes one column of the row whose RegKey is 1. The first call inserts that row. Later
        ''' calls hit the duplicate key and change only the named column, so values from the other
        ''' Set methods stay. The column name is joined into the SQL text, so only the fixed names
        ''' the Set methods pass belong here.
        ''' </summary>
        Public Function SetCDKey(ByVal value As String) As Boolean
            Return Store("CDKey", value)
        End Function

        Public Function SetRegistrationYear(ByVal value As String) As Boolean
            Return Store("RegistrationYear", value)
        End Function

        Public Function SetNoofUser(ByVal value As Integer) As Boolean
            Return Store("NoofUser", value)
        End Function

        Public Function SetUserList(ByVal value As String) As Boolean
            Return Store("UserList", value)
        End Function

        Public Function SetRegId(ByVal value As String) As Boolean
            Return Store("RegId", value)
        End Function

        Public Function SetRegistrationDate(ByVal value As Double) As Boolean
            Return Store("RegistrationDate", value)
        End Function

        Private Function Store(ByVal column As String, ByVal value As Object) As Boolean
            Try
                DbAccess.Execute("INSERT INTO ApplicationRegistration (RegKey, " & column & ") VALUES (1, @p0) ON DUPLICATE KEY UPDATE " & column & " = @p0", value)
                Return True
            Catch ex As Exception
                ' Any failure, including opening the connection, gives False and the exception is
                ' dropped.
                Return False
            End Try
        End Function

    End Class

End Namespace
