''' <summary>
''' Points the program at its own database, costsrv_test, emptied and rebuilt through
''' Checkandcrndb before each test, with an empty DataFile folder.
''' </summary>
Friend Module TestDb
    Public Function ServerConnection() As MySqlConnector.MySqlConnection
        ' Starts from the setting's default value, not its current one, which undoes
        ' DatabaseReachable's port change. The program is then pointed at costsrv_test.
        Dim cs As New MySqlConnector.MySqlConnectionStringBuilder(CStr(Global.COSTSRV.My.MySettings.Default.Properties("ConnectionString").DefaultValue))
        cs.Database = "costsrv_test"
        Global.COSTSRV.My.MySettings.Default("ConnectionString") = cs.ConnectionString
        ' With no database named, the connection opens at server level, because costsrv_test may
        ' not exist yet.
        cs.Database = ""
        Dim cn As New MySqlConnector.MySqlConnection(cs.ConnectionString)
        cn.Open()
        Return cn
    End Function

    Public Sub Reset()
        Using cn As MySqlConnector.MySqlConnection = ServerConnection()
            ' The whole database is dropped and Checkandcrndb recreates it. Each test sees empty
            ' tables and ids counting from the start.
            Call New MySqlConnector.MySqlCommand("DROP DATABASE IF EXISTS costsrv_test", cn).ExecuteNonQuery()
        End Using
        RemoveFolders()
        Global.COSTSRV.Checkandcrndb()
    End Sub

    ''' <summary>Application.StartupPath is the test host's folder: leave nothing behind there.</summary>
    Public Sub RemoveFolders()
        ' These are the folders the tests make the program create under the startup path.
        For Each name As String In {"\DataFile", "\data_store", "\ServerFile", "\AppServer"}
            If Directory.Exists(Application.StartupPath & name) Then Directory.Delete(Application.StartupPath & name, True)
        Next
    End Sub

    Public Function Query(ByVal sql As String) As DataTable
        ' Uses the program's own data access, so it follows the connection string ServerConnection
        ' set.
        Return WCARDALC.DbAccess.Fill("t", sql).Tables(0)
    End Function

    ''' <summary>Inserts a company with one login as the Restore screen hands it over.</summary>
    Public Function AddCompany(ByVal display As String, ByVal full As String, ByVal user As String, Optional ByVal oEx As BrasatiaException.BrasatiaException = Nothing) As Integer
        ' The list holds, in order, the company, its login and the link row. The password is
        ' always the user name plus "-pw", which other tests expect.
        Dim list As New ArrayList From {
            New WCAREntity.CompanyList With {.DisplayName = display, .CompanyName = full},
            New WCAREntity.Login With {.LoginName = user, .LoginPassword = user & "-pw"},
            New WCAREntity.AsseesseeLogin}
        ' Returns the new com_id, or 0 when the insert fails, with the error left in oEx.
        Return New WCARDALC.Backup_Restore_Dalc().DBInsertassese_New(list, oEx)
    End Function
End Module

Public Class DataLayerTests
    Implements IDisposable

    Public Sub New()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveFolders()
    End Sub

    <Fact>
    Public Sub CompanyListServesBackupAndRestoreColumns()
        Dim id As Integer = AddCompany("ACME", "Acme Trading Ltd", "ali")
        ' One row carries two column sets: IDGRP, DESCRP and the path column, plus com_id,
        ' com_engname and com_name.
        Dim row As DataRow = New WCARDALC.BackupRestore_DALC().GetDataCompanyList().Tables(0).Rows(0)
        Assert.Equal(id, CInt(row("IDGRP")))
        Assert.Equal("ACME", row("DESCRP"))
        ' The path column is the startup path, then DataFile, then the company id.
        Assert.Equal(Application.StartupPath & "\DataFile\" & id, row("مسیر پایگاه"))
        Assert.Equal(id, CInt(row("com_id")))
        Assert.Equal("ACME", row("com_engname"))
        Assert.Equal("Acme Trading Ltd", row("com_name"))
    End Sub

    <Fact>
    Public Sub InsertAddsCompanyLoginAndFolderAndFailureRollsBack()
        Dim first As Integer = AddCompany("A", "A Ltd", "u1")
        Dim second As Integer = AddCompany("B", "B Ltd", "u2")
        ' Ids grow with each insert and start at 1 or more in a fresh database.
        Assert.True(second > first AndAlso first >= 1)
        Assert.True(Directory.Exists(Application.StartupPath & "\DataFile\" & second))
        Dim t As DataTable = Query("SELECT c.com_engname, l.LoginName, l.LoginPassword FROM Company c JOIN AsseesseeLogin a ON a.com_id = c.com_id JOIN Login l ON l.LoginID = a.LoginID WHERE c.com_id = " & second)
        Assert.Equal("B|u2|u2-pw", String.Join("|", t.Rows(0).ItemArray))
        Dim oEx As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getObject()
        ' A Nothing display name makes the insert fail. It returns 0 and fills oEx, and the counts
        ' show neither company nor login was kept.
        Assert.Equal(0, AddCompany(Nothing, "no display name", "u3", oEx))
        Assert.NotEqual("", oEx.ErrorMessage)
        ' COUNT(*) comes back as a Long, hence 2L.
        Assert.Equal(2L, Query("SELECT COUNT(*) FROM Company").Rows(0)(0))
        Assert.Equal(2L, Query("SELECT COUNT(*) FROM Login").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub UpdateDatabaseRemovesOnlyThatCompanyWithItsLogin()
        Dim gone As Integer = AddCompany("A", "A Ltd", "u1")
        Dim kept As Integer = AddCompany("B", "B Ltd", "u2")
        ' Returns 1 for the one company removed. The checks below show only gone's company, login
        ' and link rows disappear.
        Assert.Equal(1, New WCARDALC.Backup_Restore_Dalc().UpdateDatabase(gone))
        Assert.Equal(CStr(kept), CStr(Query("SELECT GROUP_CONCAT(com_id) FROM Company").Rows(0)(0)))
        Assert.Equal("u2", Query("SELECT GROUP_CONCAT(LoginName) FROM Login").Rows(0)(0))
        Assert.Equal(1L, Query("SELECT COUNT(*) FROM AsseesseeLogin").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub CheckandcrndbCreatesMissingDatabaseAndKeepsExistingData()
        ' Checkandcrndb builds six tables and stores the current schema version.
        Assert.Equal(6, Query("SHOW TABLES").Rows.Count)
        Assert.Equal(CLng(WCARDALC.DbAccess.SchemaVersion), CLng(Query("SELECT Version FROM SchemaVersion").Rows(0)(0)))
        AddCompany("A", "A Ltd", "u1")
        ' A second run on an existing database keeps its rows and adds no second version row.
        Checkandcrndb()
        Assert.Equal(1L, Query("SELECT COUNT(*) FROM Company").Rows(0)(0))
        Assert.Equal(1, Query("SELECT * FROM SchemaVersion").Rows.Count)
        Assert.True(Chk_sqldb())
    End Sub

    <Fact>
    Public Sub OlderSchemaIsBroughtUpOnce()
        ' False means the schema is already current.
        Assert.False(UpdateDatabaseObj())
        ' Setting the version to 0 and dropping Login makes the schema look old. The first
        ' UpdateDatabase brings it up and the second finds nothing left to do.
        WCARDALC.DbAccess.Execute("UPDATE SchemaVersion SET Version = 0")
        WCARDALC.DbAccess.Execute("DROP TABLE Login")
        Assert.True(UpdateDatabaseObj())
        Using upd As New WCARDALC.UpdateDatabase_DALC
            Assert.True(upd.UpdateDatabase())
            Assert.False(upd.UpdateDatabase())
        End Using
        Assert.False(UpdateDatabaseObj())
        Assert.Equal(0, Query("SELECT * FROM Login").Rows.Count)
    End Sub

    <Fact>
    Public Sub RegistrationFactsAreStoredInOneRow()
        Dim reg As New WCARDALC.ApplicationRegistration_DALC
        ' And instead of AndAlso runs every setter even if an earlier one returns False.
        Assert.True(reg.SetCDKey("CD-1") And reg.SetRegistrationYear("2026") And reg.SetNoofUser(3))
        Assert.True(reg.SetUserList("<USERS/>") And reg.SetRegId("R-9") And reg.SetRegistrationDate(45.5))
        ' Setting NoofUser again updates the single row, so the stored value ends as 4.
        reg.SetNoofUser(4)
        Dim t As DataTable = Query("SELECT CDKey, RegistrationYear, NoofUser, UserList, RegId, RegistrationDate FROM ApplicationRegistration")
        Assert.Equal(1, t.Rows.Count)
        ' The invariant culture makes RegistrationDate read 45.5 whatever the machine's decimal
        ' separator.
        Assert.Equal("CD-1|2026|4|<USERS/>|R-9|45.5", String.Join("|", t.Rows(0).ItemArray.Select(Function(v) Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture))))
    End Sub

    <Fact>
    Public Sub StartupStepsFoldersFilesAndDuplicateNames()
        Dim id As Integer = AddCompany("A", "A Ltd", "u1")
        ' Removing the folder shows SqlBS_DocClassification recreates a missing company folder.
        Directory.Delete(Application.StartupPath & "\DataFile\" & id)
        SqlBS_DocClassification()
        Assert.True(Directory.Exists(Application.StartupPath & "\DataFile\" & id))
        Directory.CreateDirectory(Application.StartupPath & "\data_store")
        Update_DatabakeObj()
        Assert.False(Directory.Exists(Application.StartupPath & "\data_store"))
        Assert.True(Chk_InterCompColvals())
        ' A second company with display name "A" makes Chk_InterCompColvals return False.
        AddCompany("A", "Another A", "u2")
        Assert.False(Chk_InterCompColvals())
        Dim mover As New WCARDALC.TransferServerFileToClient
        ' With no ServerFile folder yet, MoveServerFile returns False.
        Assert.False(mover.MoveServerFile())
        Directory.CreateDirectory(Application.StartupPath & "\ServerFile")
        Directory.CreateDirectory(Application.StartupPath & "\AppServer")
        File.WriteAllText(Application.StartupPath & "\ServerFile\client.cfg", "x")
        ' Once both folders exist, the file moves from ServerFile to AppServer and ServerFile is
        ' left empty.
        Assert.True(mover.MoveServerFile())
        Assert.True(File.Exists(Application.StartupPath & "\AppServer\client.cfg"))
        Assert.Empty(Directory.GetFiles(Application.StartupPath & "\ServerFile"))
    End Sub

    <Fact>
    Public Sub NullOrEmptyGivesTheDefaultAndOtherValuesStay()
        ' Nothing, DBNull.Value and "" all count as empty. CheckNullStr takes no default and gives
        ' "".
        For Each empty As Object In {Nothing, DBNull.Value, ""}
            Assert.Equal("d", CleanString(empty, "d"))
            Assert.Equal("d", IfNullValue(empty, "d"))
            Assert.Equal(7, CheckNull(empty, 7))
            Assert.Equal("", CheckNullStr(empty))
        Next
        ' Only those three values are empty: a space, zero and False come back unchanged, and 12
        ' becomes "12".
        Assert.Equal(" ", CleanString(" ", "d"))
        Assert.Equal(0, IfNullValue(0, 5))
        Assert.Equal(False, CheckNull(False, True))
        Assert.Equal("12", CheckNullStr(12))
    End Sub
End Class
