''' <summary>
''' The backup zip written by ZipFiles, read back and restored by frm_restoredataBase's own
''' private code (jf_check_data, jf_InsertData), reached through reflection.
''' </summary>
Public Class BackupRestoreTests
    Implements IDisposable

    ''' <summary>
    ''' One zip path serves every test in the class. Dispose deletes it, and the backup-screen test
    ''' deletes it before its successful backup so that File.Exists proves the write.
    ''' </summary>
    Private ReadOnly zipPath As String = Path.Combine(Path.GetTempPath(), "costsrv_backup_test.zip")
    ''' <summary>
    ''' Holds the constructor's company ids in insertion order: ids(0) is ACME and ids(1) is the
    ''' second company. Tests pick companies by position.
    ''' </summary>
    Private ReadOnly ids As New List(Of Integer)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a rebuilt database and
    ''' DataFile folder. Each run has these two companies, each with one login and one data file.
    ''' </summary>
    Public Sub New()
        Reset()
        ids.Add(AddCompany("ACME", "Acme Trading Ltd", "ali"))
        ids.Add(AddCompany("شرکت", "شرکت نمونه", "reza"))
        For Each id As Integer In ids
            ' AddCompany's insert already creates DataFile\<id>, so the file is written without
            ' creating the folder. Its text names the id, so a restored copy can be traced to its
            ' source company.
            File.WriteAllText(Application.StartupPath & "\DataFile\" & id & "\s_20.temp", "data of " & id)
        Next
    End Sub

    ''' <summary>
    ''' Clears the folders under the startup path and the shared zip. The database stays and is
    ''' dropped by the next test's Reset.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveFolders()
        File.Delete(zipPath)
    End Sub

    Private Shared Sub CallPrivate(ByVal form As frm_restoredataBase, ByVal name As String)
        ' Invoke passes Nothing as the argument list, so this only fits parameterless private
        ' instance methods.
        GetType(frm_restoredataBase).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, Nothing)
    End Sub

    ''' <summary>Opens the file in the Restore screen as its Browse button does.</summary>
    Private Shared Function LoadBackup(ByVal file As String) As frm_restoredataBase
        Dim form As New frm_restoredataBase
        ' Fills the private field the Browse button would set. jf_check_data then reads that zip
        ' and fills lvw_filetorestore.
        GetType(frm_restoredataBase).GetField("jf_str_savedata", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, file)
        CallPrivate(form, "jf_check_data")
        Return form
    End Function

    Private Shared Function Listed(ByVal form As frm_restoredataBase) As String
        ' Flattens the list view to one string: a row's subitems are joined with "|" and rows with
        ' ";". A whole listing then compares in a single Assert.Equal.
        Return String.Join(";", form.lvw_filetorestore.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
    End Function

    <Fact>
    Public Sub BackupOfTwoCompaniesListsBothWithLogins()
        ' Only CompId is set on each ClientBackup. The names and logins in the listing come from
        ' the rows AddCompany wrote.
        Dim clients As New List(Of ClientBackup) From {New ClientBackup With {.CompId = ids(0)}, New ClientBackup With {.CompId = ids(1)}}
        ' The suggested name (the company's data path) has no extension: the zip gets ".zip".
        Assert.True(ZipFiles(zipPath.Substring(0, zipPath.Length - 4), clients))
        Using form As frm_restoredataBase = LoadBackup(zipPath)
            ' Each row reads id|short name|full name|login|password, in the order of the clients
            ' list. The password is the user name plus "-pw", as AddCompany stores it.
            Assert.Equal(ids(0) & "|ACME|Acme Trading Ltd|ali|ali-pw;" & ids(1) & "|شرکت|شرکت نمونه|reza|reza-pw", Listed(form))
        End Using
    End Sub

    <Fact>
    Public Sub RestoreInsertsEachCompanyOnce_WithOrWithoutALogin_AndCopiesItsDataFile()
        ' This company is inserted by plain SQL, so it has no login row, unlike those made by
        ' AddCompany.
        WCARDALC.DbAccess.Execute("INSERT INTO Company (com_engname, com_name) VALUES ('NOLOG', 'No Login Co')")
        ' MAX(com_id) is the id just inserted. DataFile\<id> is not made by this insert, so the
        ' next line creates it.
        Dim noLogin As Integer = CInt(Query("SELECT MAX(com_id) FROM Company").Rows(0)(0))
        Directory.CreateDirectory(Application.StartupPath & "\DataFile\" & noLogin)
        File.WriteAllText(Application.StartupPath & "\DataFile\" & noLogin & "\s_20.temp", "data of " & noLogin)
        Assert.True(ZipFiles(zipPath, New List(Of ClientBackup) From {New ClientBackup With {.CompId = ids(1)}, New ClientBackup With {.CompId = noLogin}}))
        Using form As frm_restoredataBase = LoadBackup(zipPath)
            For Each item As ListViewItem In form.lvw_filetorestore.Items
                item.Checked = True
            Next
            ' With jf_on_startForm True, the insert below ends with exactly one dialog and five
            ' rows in lvw_list.
            GetType(frm_restoredataBase).GetField("jf_on_startForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, True)
            ' DialogCloser closes the modal message jf_InsertData opens, so the call returns
            ' instead of blocking.
            Using closer As New DialogCloser
                CallPrivate(form, "jf_InsertData")
                Assert.Single(closer.Said)
            End Using
            ' Five equals the three companies present before the restore plus the two restored.
            Assert.Equal(5, form.lvw_list.Items.Count)
        End Using
        ' Restored companies get new ids above noLogin, in backup order. The inner joins require
        ' each to have an AsseesseeLogin and a Login row; the login-less company comes back with
        ' empty name and password fields.
        Assert.Equal("شرکت|شرکت نمونه|reza|reza-pw;NOLOG|No Login Co||", String.Join(";", Query("SELECT c.com_engname, c.com_name, l.LoginName, l.LoginPassword FROM Company c JOIN AsseesseeLogin a ON a.com_id = c.com_id JOIN Login l ON l.LoginID = a.LoginID WHERE c.com_id > " & noLogin & " ORDER BY c.com_id").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray))))
        ' Data files follow the new ids: noLogin+1 gets ids(1)'s file and noLogin+2 the login-less
        ' company's. This relies on consecutive ids.
        Assert.Equal("data of " & ids(1), File.ReadAllText(Application.StartupPath & "\DataFile\" & (noLogin + 1) & "\s_20.temp"))
        Assert.Equal("data of " & noLogin, File.ReadAllText(Application.StartupPath & "\DataFile\" & (noLogin + 2) & "\s_20.temp"))
    End Sub

    ''' <summary>Points the program at a port where no database answers, or back at the test one
    ''' (the next test's Reset points it back too).</summary>
    Private Shared Sub DatabaseReachable(ByVal reachable As Boolean)
        ' Changes only the port of the current string. On port 1 no MySQL answers, so queries fail
        ' until reachable is set again or Reset rewrites the string.
        Dim cs As New MySqlConnector.MySqlConnectionStringBuilder(CStr(Global.COSTSRV.My.MySettings.Default("ConnectionString")))
        cs.Port = If(reachable, 3306UI, 1UI)
        Global.COSTSRV.My.MySettings.Default("ConnectionString") = cs.ConnectionString
    End Sub

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' Pumps messages so form events and DialogCloser's timer run on this thread. After 20
        ' seconds it gives up silently, leaving the next assertion to fail.
        Dim until As Date = Date.Now.AddSeconds(20)
        Do Until done() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub BackupAndRestoreScreens_ReportACompanyListThatCannotBeRead()
        Using closer As New DialogCloser
            ' With no database, each screen's company list load fails. Each screen should add one
            ' message and show an empty list, so the count goes to 1 and then 2.
            DatabaseReachable(False)
            Using frm As New frm_Backuprestore
                frm.Show()
                WaitFor(Function() closer.Said.Count > 0)
                Assert.Single(closer.Said)
                Assert.Equal(0, frm.lvw_Backup.Items.Count)
            End Using
            Using frm As New frm_restoredataBase
                frm.SendOption()
                frm.Show()
                WaitFor(Function() closer.Said.Count > 1)
                Assert.Equal(2, closer.Said.Count)
                Assert.Equal(0, frm.lvw_list.Items.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BackupScreen_ReportsAFailedBackup_ThenSavesTheTickedCompany()
        Using closer As New DialogCloser
            Using frm As New frm_Backuprestore
                frm.Show()
                ' The two rows are the constructor's companies. Waiting lets the list finish
                ' loading before a row is ticked.
                WaitFor(Function() frm.lvw_Backup.Items.Count = 2)
                frm.lvw_Backup.Items(1).Checked = True
                File.Delete(zipPath)
                DatabaseReachable(False)
                ' The Backup button's save dialog is answered with this path. DialogCloser clears
                ' SaveAs after one use, so it is set again before the second click.
                closer.SaveAs = zipPath
                frm.btn_Backup.PerformClick()
                Assert.Equal({"MessageBoxForm: پشتیبان گیری انجام نشد."}, closer.Said.ToArray())
                ' A failed backup must not leave its wait form open.
                Assert.Empty(Application.OpenForms.OfType(Of frm_wait)())
                closer.Said.Clear()
                DatabaseReachable(True)
                closer.SaveAs = zipPath
                frm.btn_Backup.PerformClick()
                Assert.Equal({"MessageBoxForm: پشتیبان گیری با موفقیت انجام شد."}, closer.Said.ToArray())
                Assert.True(File.Exists(zipPath))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub FileThatIsNotAZipListsNothing()
        File.WriteAllText(zipPath, "not a zip")
        ' The extractor returns False for a non-zip file, and the Restore screen then lists
        ' nothing.
        Assert.False(New WebControlCS.ClsZip32().DecompressZipSell32(zipPath, Path.GetTempPath()))
        Using form As frm_restoredataBase = LoadBackup(zipPath)
            Assert.Equal(0, form.lvw_filetorestore.Items.Count)
        End Using
    End Sub
End Class
