''' <summary>
''' Start-up database steps and the helpers for values read from the database.
''' </summary>
Partial Module Module1

    ''' <summary>
    ''' Clears the restore's staging folder that an interrupted restore left behind.
    ''' </summary>
    Public Sub Update_DatabakeObj()
        If IO.Directory.Exists(Application.StartupPath & "\data_store") Then
            IO.Directory.Delete(Application.StartupPath & "\data_store", True)
        End If
    End Sub

    ''' <summary>
    ''' Gives every company its DataFile folder where it has none.
    ''' </summary>
    Public Sub SqlBS_DocClassification()
        For Each row As DataRow In WCARDALC.DbAccess.Fill("Company", "SELECT com_id FROM Company").Tables(0).Rows
            IO.Directory.CreateDirectory(WCARDALC.DbAccess.DataFolder(CInt(row("com_id"))))
        Next
    End Sub

    ''' <summary>
    ''' Creates the database named in the connection string and its tables when missing.
    ''' </summary>
    Public Sub Checkandcrndb()
        Dim cs As New MySqlConnector.MySqlConnectionStringBuilder(My.Settings.ConnectionString)
        Dim dbName As String = cs.Database
        cs.Database = ""
        Using cn As New MySqlConnector.MySqlConnection(cs.ConnectionString)
            cn.Open()
            WCARDALC.DbAccess.Command(cn, "CREATE DATABASE IF NOT EXISTS `" & dbName.Replace("`", "``") & "` CHARACTER SET utf8mb4").ExecuteNonQuery()
            cn.ChangeDatabase(dbName)
            WCARDALC.DbAccess.CreateSchema(cn)
        End Using
    End Sub

    ''' <summary>
    ''' True when the database can be reached.
    ''' </summary>
    Public Function Chk_sqldb() As Boolean
        Try
            Using cn As MySqlConnector.MySqlConnection = WCARDALC.DbAccess.Connection()
                cn.Open()
            End Using
            Return True
        Catch ex As Exception
            ev_DbErrorLog("Database not reachable " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when no two companies share a display name (the restore tells companies apart by it).
    ''' </summary>
    Public Function Chk_InterCompColvals() As Boolean
        Return CInt(WCARDALC.DbAccess.Scalar("SELECT COUNT(*) - COUNT(DISTINCT com_engname) FROM Company")) = 0
    End Function

    ''' <summary>
    ''' True when the database's schema version is older than the program's.
    ''' </summary>
    Public Function UpdateDatabaseObj() As Boolean
        Try
            Return CInt(WCARDALC.DbAccess.Scalar("SELECT MAX(Version) FROM SchemaVersion")) < WCARDALC.DbAccess.SchemaVersion
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes the pooled connections opened on the schema as it was before the upgrade.
    ''' </summary>
    Public Sub CloseOnupgrd()
        MySqlConnector.MySqlConnection.ClearAllPools()
    End Sub

    ''' <summary>
    ''' The four helpers share one rule: Nothing, a database null or an empty string gives the
    ''' default; any other value comes back as it is (CleanString and CheckNullStr as text).
    ''' </summary>
    Private Function IsEmptyValue(ByVal value As Object) As Boolean
        Return value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = "")
    End Function

    Public Function CleanString(ByVal value As Object, ByVal defaultValue As String) As String
        If IsEmptyValue(value) Then Return defaultValue
        Return CStr(value)
    End Function

    Public Function IfNullValue(ByVal value As Object, ByVal defaultValue As Object) As Object
        If IsEmptyValue(value) Then Return defaultValue
        Return value
    End Function

    Public Function CheckNull(ByVal value As Object, ByVal defaultValue As Object) As Object
        Return IfNullValue(value, defaultValue)
    End Function

    Public Function CheckNullStr(ByVal value As Object) As String
        Return CleanString(value, "")
    End Function

End Module
