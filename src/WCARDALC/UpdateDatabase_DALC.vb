Namespace Global.WCARDALC

    Public Class UpdateDatabase_DALC
        Implements IDisposable

        Private ReadOnly cn As MySqlConnector.MySqlConnection = DbAccess.Connection()

        ''' <summary>
        ''' Brings the schema up to the program's version; True when the database was older and
        ''' has been brought up.
        ''' </summary>
        Public Function UpdateDatabase() As Boolean
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim stored As Object = DbAccess.Command(cn, "SELECT MAX(Version) FROM SchemaVersion").ExecuteScalar()
            If Not IsDBNull(stored) AndAlso CInt(stored) >= DbAccess.SchemaVersion Then Return False
            DbAccess.CreateSchema(cn)
            DbAccess.Command(cn, "UPDATE SchemaVersion SET Version = @p0", DbAccess.SchemaVersion).ExecuteNonQuery()
            Return True
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            cn.Dispose()
        End Sub

    End Class

End Namespace
