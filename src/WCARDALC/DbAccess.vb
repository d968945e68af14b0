Namespace Global.WCARDALC

    ''' <summary>
    ''' Connection, commands and schema shared by the data-layer classes. Values go in as the
    ''' parameters @p0, @p1, ... in the order given.
    ''' </summary>
    Friend NotInheritable Class DbAccess

        ''' <summary>
        ''' The schema version this program expects; kept in the SchemaVersion table.
        ''' </summary>
        Public Const SchemaVersion As Integer = 1

        ''' <summary>
        ''' Every statement uses IF NOT EXISTS, so CreateSchema can run all of them on a database
        ''' that already has some tables; an existing table keeps its columns and rows unchanged.
        ''' </summary>
        Public Shared ReadOnly Schema As String() = {
            "CREATE TABLE IF NOT EXISTS SchemaVersion (Version INT NOT NULL)",
            "CREATE TABLE IF NOT EXISTS RegistrationInfo (RegDays DOUBLE, RegCount INT)",
            "CREATE TABLE IF NOT EXISTS ApplicationRegistration (RegKey INT NOT NULL PRIMARY KEY, CDKey VARCHAR(255), RegistrationYear VARCHAR(10), NoofUser INT, UserList TEXT, RegId VARCHAR(255), RegistrationDate DOUBLE)",
            "CREATE TABLE IF NOT EXISTS Company (com_id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, com_engname VARCHAR(255) NOT NULL, com_name VARCHAR(255))",
            "CREATE TABLE IF NOT EXISTS Login (LoginID INT NOT NULL AUTO_INCREMENT PRIMARY KEY, LoginName VARCHAR(255), LoginPassword VARCHAR(255))",
            "CREATE TABLE IF NOT EXISTS AsseesseeLogin (com_id INT NOT NULL, LoginID INT NOT NULL, PRIMARY KEY (com_id, LoginID))"}

        ''' <summary>
        ''' Makes a new, unopened connection on each call, from the program's settings; the caller
        ''' opens and disposes it.
        ''' </summary>
        Public Shared Function Connection() As MySqlConnector.MySqlConnection
            Return New MySqlConnector.MySqlConnection(Global.COSTSRV.My.Settings.ConnectionString)
        End Function

        Public Shared Function Command(ByVal cn As MySqlConnector.MySqlConnection, ByVal sql As String, ByVal ParamArray values() As Object) As MySqlConnector.MySqlCommand
            Dim cmd As New MySqlConnector.MySqlCommand(sql, cn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Opens its own connection and returns the affected row count. Using closes the connection
        ''' even when the statement throws, and the exception goes on to the caller.
        ''' </summary>
        Public Shared Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Using cn As MySqlConnector.MySqlConnection = Connection()
                cn.Open()
                Return Command(cn, sql, values).ExecuteNonQuery()
            End Using
        End Function

        Public Shared Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Using cn As MySqlConnector.MySqlConnection = Connection()
                cn.Open()
                Return Command(cn, sql, values).ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' The connection is not opened here because the adapter opens and closes it around Fill;
        ''' the rows land in a table named tableName.
        ''' </summary>
        Public Shared Function Fill(ByVal tableName As String, ByVal sql As String, ByVal ParamArray values() As Object) As DataSet
            Dim ds As New DataSet
            Using cn As MySqlConnector.MySqlConnection = Connection()
                Dim da As New MySqlConnector.MySqlDataAdapter(Command(cn, sql, values))
                da.Fill(ds, tableName)
            End Using
            Return ds
        End Function

        ''' <summary>
        ''' Creates the missing tables on an open connection and records the version when none is.
        ''' </summary>
        Public Shared Sub CreateSchema(ByVal cn As MySqlConnector.MySqlConnection)
            ' The connection must already be open; the statements run in array order.
            For Each sql As String In Schema
                Command(cn, sql).ExecuteNonQuery()
            Next
            ' Inserts a row only while SchemaVersion is empty, so repeated calls keep a single
            ' row; an existing version is left for the caller to update.
            Command(cn, "INSERT INTO SchemaVersion (Version) SELECT @p0 FROM DUAL WHERE NOT EXISTS (SELECT * FROM SchemaVersion)", SchemaVersion).ExecuteNonQuery()
        End Sub

        ''' <summary>
        ''' The company's data folder: &lt;app folder&gt;\DataFile\&lt;com_id&gt;.
        ''' </summary>
        Public Shared Function DataFolder(ByVal comId As Integer) As String
            ' For comId 7 this is the program's folder followed by \DataFile\7.
            Return Application.StartupPath & "\DataFile\" & CStr(comId)
        End Function

    End Class

End Namespace
