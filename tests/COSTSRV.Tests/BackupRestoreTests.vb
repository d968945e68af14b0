''' <summary>
''' The backup zip written by ZipFiles72, read back and restored by frm_restoredataBase's own
''' private code (jf_check_data, jf_InsertData), reached through reflection.
''' </summary>
Public Class BackupRestoreTests
    Implements IDisposable

    Private ReadOnly zipPath As String = Path.Combine(Path.GetTempPath(), "costsrv_backup_test.zip")
    Private ReadOnly ids As New List(Of Integer)

    Public Sub New()
        Reset()
        ids.Add(AddCompany("ACME", "Acme Trading Ltd", "ali"))
        ids.Add(AddCompany("شرکت", "شرکت نمونه", "reza"))
        For Each id As Integer In ids
            File.WriteAllText(Application.StartupPath & "\DataFile\" & id & "\s_20.temp", "data of " & id)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveFolders()
        File.Delete(zipPath)
    End Sub

    Private Shared Sub CallPrivate(ByVal form As frm_restoredataBase, ByVal name As String)
        GetType(frm_restoredataBase).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, Nothing)
    End Sub

    ''' <summary>Opens the file in the Restore screen as its Browse button does.</summary>
    Private Shared Function LoadBackup(ByVal file As String) As frm_restoredataBase
        Dim form As New frm_restoredataBase
        GetType(frm_restoredataBase).GetField("jf_str_savedata", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, file)
        CallPrivate(form, "jf_check_data")
        Return form
    End Function

    Private Shared Function Listed(ByVal form As frm_restoredataBase) As String
        Return String.Join(";", form.lvw_filetorestore.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
    End Function

    <Fact>
    Public Sub BackupOfTwoCompaniesListsBothWithLogins()
        Dim clients As New List(Of ClientBackup) From {New ClientBackup With {.CompId = ids(0)}, New ClientBackup With {.CompId = ids(1)}}
        ' The suggested name (the company's data path) has no extension: the zip gets ".zip".
        Assert.True(ZipFiles72(zipPath.Substring(0, zipPath.Length - 4), clients))
        Using form As frm_restoredataBase = LoadBackup(zipPath)
            Assert.Equal(ids(0) & "|ACME|Acme Trading Ltd|ali|ali-pw;" & ids(1) & "|شرکت|شرکت نمونه|reza|reza-pw", Listed(form))
        End Using
    End Sub

    <Fact>
    Public Sub RestoreInsertsCompanyAndCopiesItsDataFile()
        Assert.True(ZipFiles72(zipPath, New List(Of ClientBackup) From {New ClientBackup With {.CompId = ids(1)}}))
        Using form As frm_restoredataBase = LoadBackup(zipPath)
            form.lvw_filetorestore.Items(0).Checked = True
            GetType(frm_restoredataBase).GetField("jf_on_startForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, True)
            Using closer As New DialogCloser
                CallPrivate(form, "jf_InsertData")
                Assert.Single(closer.Said)
            End Using
            Assert.Equal(3, form.lvw_list.Items.Count)
        End Using
        Dim newId As Integer = CInt(Query("SELECT MAX(com_id) FROM Company").Rows(0)(0))
        Assert.Equal("شرکت|شرکت نمونه|reza|reza-pw", String.Join("|", Query("SELECT c.com_engname, c.com_name, l.LoginName, l.LoginPassword FROM Company c JOIN AsseesseeLogin a ON a.com_id = c.com_id JOIN Login l ON l.LoginID = a.LoginID WHERE c.com_id = " & newId).Rows(0).ItemArray))
        Assert.Equal("data of " & ids(1), File.ReadAllText(Application.StartupPath & "\DataFile\" & newId & "\s_20.temp"))
    End Sub

    <Fact>
    Public Sub FileThatIsNotAZipListsNothing()
        File.WriteAllText(zipPath, "not a zip")
        Assert.False(New WebControlCS.ClsZip32().DecompressZipSell32(zipPath, Path.GetTempPath()))
        Using form As frm_restoredataBase = LoadBackup(zipPath)
            Assert.Equal(0, form.lvw_filetorestore.Items.Count)
        End Using
    End Sub
End Class
