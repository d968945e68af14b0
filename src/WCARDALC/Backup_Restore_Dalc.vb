Namespace Global.WCARDALC

    ''' <summary>
    ''' Writes restored companies into the database.
    ''' </summary>
    Public Class Backup_Restore_Dalc

        ''' <summary>
        ''' Removes the company with this id with its logins, so that a restored company can take
        ''' its place; returns the number of companies removed. Its DataFile folder stays.
        ''' </summary>
        Public Function UpdateDatabase(ByVal com_id As Integer) As Integer
            Using cn As MySqlConnector.MySqlConnection = DbAccess.Connection()
                cn.Open()
                DbAccess.Command(cn, "DELETE l FROM Login l JOIN AsseesseeLogin a ON a.LoginID = l.LoginID WHERE a.com_id = @p0", com_id).ExecuteNonQuery()
                DbAccess.Command(cn, "DELETE FROM AsseesseeLogin WHERE com_id = @p0", com_id).ExecuteNonQuery()
                Return DbAccess.Command(cn, "DELETE FROM Company WHERE com_id = @p0", com_id).ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Inserts the company, login and assessee login that the list's last three entries hold
        ''' and creates the company's DataFile folder. Returns the new com_id, or 0 on failure
        ''' with the error in oEx.
        ''' </summary>
        Public Function DBInsertassese_New(ByVal list As ArrayList, ByVal oEx As BrasatiaException.BrasatiaException) As Integer
            Try
                Dim company As WCAREntity.CompanyList = list(list.Count - 3)
                Dim login As WCAREntity.Login = list(list.Count - 2)
                Dim link As WCAREntity.AsseesseeLogin = list(list.Count - 1)
                Using cn As MySqlConnector.MySqlConnection = DbAccess.Connection()
                    cn.Open()
                    Using tx As MySqlConnector.MySqlTransaction = cn.BeginTransaction()
                        link.CompanyID = Insert(cn, tx, "INSERT INTO Company (com_engname, com_name) VALUES (@p0, @p1)", company.DisplayName, company.CompanyName)
                        link.LoginID = Insert(cn, tx, "INSERT INTO Login (LoginName, LoginPassword) VALUES (@p0, @p1)", login.LoginName, login.LoginPassword)
                        Insert(cn, tx, "INSERT INTO AsseesseeLogin (com_id, LoginID) VALUES (@p0, @p1)", link.CompanyID, link.LoginID)
                        IO.Directory.CreateDirectory(DbAccess.DataFolder(link.CompanyID))
                        tx.Commit()
                    End Using
                End Using
                Return link.CompanyID
            Catch ex As Exception
                If oEx IsNot Nothing Then oEx.ErrorMessage = ex.Message
                Return 0
            End Try
        End Function

        Private Shared Function Insert(ByVal cn As MySqlConnector.MySqlConnection, ByVal tx As MySqlConnector.MySqlTransaction, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Dim cmd As MySqlConnector.MySqlCommand = DbAccess.Command(cn, sql, values)
            cmd.Transaction = tx
            cmd.ExecuteNonQuery()
            Return CInt(cmd.LastInsertedId)
        End Function

    End Class

End Namespace
