''' <summary>
''' Lets the user tick companies in a list and back their data up into one chosen file. On load, a
''' background worker hands LoadCompanyList back to the UI thread; it fetches a DataSet through the
''' data-access class and fills the list view with ID, description and path columns. The backup
''' button asks for a target file, rebuilds ClientBackupList from the checked rows and passes it to
''' ZipFiles while a wait form is shown.
''' </summary>
Public Class frm_Backuprestore
    '--- Membership Variable / Property

    Private ds As DataSet

    '-- TO connect SQL server

    Private BackupRestore As WCARDALC.BackupRestore_DALC

    Private ClientBackupList As List(Of ClientBackup)

    Private Client_Backup As ClientBackup

    Private frm_wait As frm_wait


    Public Sub SendOption()

    End Sub

    Private Sub frm_Backuprestore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FormCaption1.caption.Text = "بک آپ"
        ' The worker only marshals LoadCompanyList onto the UI thread, so the list view is filled
        ' on the thread that owns it.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub LoadCompanyList()

        '-- load ListView 

        Try
            BackupRestore = New WCARDALC.BackupRestore_DALC

            ds = BackupRestore.GetDataCompanyList

            BackupRestore.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, INFORMATION_MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' This runs even after an error, in which case ds keeps its earlier value; on the first
        ' load that is Nothing, so the list stays empty.
        LoadCompanyListView()
    End Sub

    Private Sub LoadCompanyListView()

        '--------------- load all company to ListView
        If ds Is Nothing = False Then
            If ds.Tables(0).Rows.Count > 0 Then
                Dim item As ListViewItem

                For Each drow As DataRow In ds.Tables(0).Rows
                    ' The column order matters: subitem 0 is the ID that CheckListViewSelectedItem
                    ' parses with CInt, subitem 1 is the display name, and subitem 2 is the path
                    ' offered as the default backup file name.
                    item = lvw_Backup.Items.Add(IfNullValue(drow("IDGRP"), ""))
                    item.SubItems.Add(IfNullValue(drow("DESCRP"), ""))
                    item.SubItems.Add(drow("مسیر پایگاه"))
                Next
            End If
        End If
    End Sub


    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If InvokeRequired Then
                ' DoWork runs on a pool thread, so InvokeRequired is normally true and Invoke
                ' blocks the worker until the load finishes; any exception here is swallowed.
                Invoke(New BackupControlCallback(AddressOf LoadCompanyList))
            Else
                BeginInvoke(New BackupControlCallback(AddressOf LoadCompanyList))
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Delegate Sub BackupControlCallback()

    Private Sub btn_brows_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_brows.Click
        Dim FolderDialog As New FolderBrowserDialog

        If FolderDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txt_path.Text = FolderDialog.SelectedPath
        End If

    End Sub


    Private Sub btn_Close_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Close()
    End Sub


    Private Function CheckListViewSelectedItem() As Boolean
        ' The result defaults to True and becomes False only when nothing is checked, after the
        ' user has been told.
        CheckListViewSelectedItem = True

        If lvw_Backup.CheckedItems.Count > 0 Then
            ClientBackupList = New List(Of ClientBackup)

            For Each LVSelectedItem As ListViewItem In lvw_Backup.CheckedItems
                Client_Backup = New ClientBackup
                Client_Backup.DisplayName = LVSelectedItem.SubItems(1).Text
                ' CInt throws if the ID text is empty or not numeric, for example when IDGRP was
                ' null and an empty string was shown.
                Client_Backup.CompId = CInt(LVSelectedItem.SubItems(0).Text)
                ClientBackupList.Add(Client_Backup)
            Next
            ' Only the field is cleared; each object stays reachable through ClientBackupList.
            Client_Backup = Nothing
        Else
            CheckListViewSelectedItem = False
            MessageBox.Show("لطفا شرکتی را که تمایل به بازیابی آن را دارید انتخاب کنید.", INFORMATION_MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Function

    Private Function CheckPathTextBox() As Boolean

        CheckPathTextBox = True

        ' The folder is checked before the name, so only the first empty box is reported, and only
        ' the name box receives focus.
        If Me.txt_path.Text.Trim.Length = 0 Then
            CheckPathTextBox = False
            MessageBox.Show("لطفا پوشه بکاپ را مشخص کنید.", INFORMATION_MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Me.txt_name.Text.Trim.Length = 0 Then
            CheckPathTextBox = False
            Me.txt_name.Focus()
            MessageBox.Show("لطفا نام پشتیبانگیری را وارد کنید.", INFORMATION_MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Function


    Private Sub btn_Backup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Backup.Click

        Dim SaveDialog As New SaveFileDialog

        SaveDialog.Title = "انتخاب پوشه برای بکاپ"
        SaveDialog.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

        If Me.lvw_Backup.CheckedItems.Count > 0 Then
            ' For example, if two rows are checked, the dialog proposes the path column of the
            ' first checked row.
            SaveDialog.FileName = Me.lvw_Backup.CheckedItems.Item(0).SubItems.Item(2).Text
            If SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' The list is rebuilt from the currently checked rows on every backup, so entries
                ' from an earlier run never carry over.
                If CheckListViewSelectedItem() Then

                    frm_wait = New frm_wait
                    frm_wait.Show()
                    ' DoEvents lets the wait form paint before ZipFiles blocks the UI thread.
                    Application.DoEvents()
                    If ZipFiles(SaveDialog.FileName, ClientBackupList) = True Then
                        frm_wait.Close()
                        Application.DoEvents()
                        MessageBox.Show("پشتیبان گیری با موفقیت انجام شد.", INFORMATION_MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        frm_wait.Close()
                        MessageBox.Show("پشتیبان گیری انجام نشد.", INFORMATION_MSG, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        Else
            MessageBox.Show("لطفا شرکتی را که تمایل به بازیابی آن را دارید انتخاب کنید.", INFORMATION_MSG, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Private Sub frm_Backuprestore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '---- Escape closes the form
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
