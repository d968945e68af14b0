' Restores companies from a backup file into the local company list. The form loads the existing
' companies and, unless SendOption already ran, opens a file picker. jf_check_data copies the
' chosen file into a data_store folder under the startup path, unpacks it and lists the companies
' in the backup, five columns per row. btn_Backup then runs jf_InsertData, which packs each
' checked company into jf_arl_checkdata, has the data layer insert it and copies its s_20.temp
' file under the new id. Finally it removes data_store and reloads the list.
Imports WCARDALC
Imports System.IO

Partial Public Class frm_restoredataBase
    Dim jf_dialog As System.Windows.Forms.OpenFileDialog
    Dim jf_backupandrestore_dalc As BackupRestore_DALC
    Dim jf_backup_restore_dalc As Backup_Restore_Dalc
    Dim jf_dataset_Company As DataSet
    Dim jf_str_savedata As String
    Dim jf_dataset As DataSet
    Dim jf_dataset_UnZip As DataSet
    Dim jf_filesystem As Scripting.FileSystemObject
    Dim oEx As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Collects the company, login and assessee-login entities for one restored company;
    ''' jf_InsertData clears it per checked item before jf_InsertCompany fills it.
    ''' </summary>
    Dim jf_arl_checkdata As New ArrayList

    ''' <summary>
    ''' These three entity objects are filled in place and then handed to jf_arl_checkdata, which
    ''' replaces them with fresh instances so each company gets its own objects.
    ''' </summary>
    Dim zu_ob_company As WCAREntity.CompanyList
    Dim zu_ob_login As WCAREntity.Login
    Dim zu_ob_asseelogin As WCAREntity.AsseesseeLogin
    ''' <summary>
    ''' When True, jf_InitForm only reloads the company list and does not open the file picker on
    ''' its own; SendOption sets it before the form loads.
    ''' </summary>
    Dim jf_on_startForm As Boolean

    Private Delegate Sub InitFormInvoker()

    Sub New()
        InitializeComponent()
        zu_ob_company = New WCAREntity.CompanyList
        zu_ob_login = New WCAREntity.Login
        zu_ob_asseelogin = New WCAREntity.AsseesseeLogin
    End Sub

    '================== ฟังก์ชั่น SetSize จำนวนเปอร์เซ็น ขนาดฟอร์ม เข้ามา =====================
    Public Sub SendOption()
        Dim jp_objReSize As New FormResizer.FormResizer
        jp_objReSize.ResizeForm(Me, 100, 100)

        '========== ประกาศใช้ ฟังก์ชั่น SetThem  ==============
        Dim obj_Settheem As New FormResizer.SetTheem

        obj_Settheem.ApplyTheme(Me, HelpClass.Companyname)
        obj_Settheem = Nothing
        Try
            Dim objStyle As New FormResizer.SetButton
            objStyle.SetButtonStyle(Me, HelpClass.ButtonStyle)
            objStyle = Nothing

        Catch ex As Exception

        End Try

        ' Setting this here stops the first jf_InitForm call from opening the file dialog
        ' automatically.
        jf_on_startForm = True


    End Sub
    ''' <summary>
    ''' Runs on the UI thread through BackgroundWorker1_DoWork at load time, and again after a
    ''' restore to show the new companies; only the first call with jf_on_startForm False prompts
    ''' for a file.
    ''' </summary>
    Private Sub jf_InitForm()
        Try
            jf_backupandrestore_dalc = New BackupRestore_DALC
            jf_dataset_Company = jf_backupandrestore_dalc.GetDataCompanyList()
            ' A failed read leaves jf_dataset_Company with its previous value, so the list below
            ' still shows the last good load.
            jf_backupandrestore_dalc.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        jf_ShowDataCompanyList()


        If Not jf_on_startForm Then
            Me.jf_open_file()
            ' Marks the start prompt as done so a later reload after a restore does not reopen the
            ' dialog.
            jf_on_startForm = True
            If jf_str_savedata.Trim.Length > 0 Then
                jf_check_data()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fills lvw_list with id, display name and full name; jf_InsertData and FindCusData match
    ''' names against SubItems(1) of these rows.
    ''' </summary>
    Private Sub jf_ShowDataCompanyList()
        If Not jf_dataset_Company Is Nothing Then
            lvw_list.Items.Clear()
            If jf_dataset_Company.Tables(0).Rows.Count > 0 Then
                For Each row As DataRow In jf_dataset_Company.Tables(0).Rows
                    Dim lvw As ListViewItem = lvw_list.Items.Add(CleanString(row("com_id"), ""))
                    lvw.SubItems.Add(CleanString(row("com_engname"), ""))
                    lvw.SubItems.Add(row("com_name"))


                Next
            End If

        End If
    End Sub
    Private Sub Btn_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_brows.Click
        jf_open_file()
        If jf_str_savedata.Trim.Length > 0 Then
            jf_check_data()
        End If
    End Sub
    Private Sub jf_open_file()
        jf_dialog = New System.Windows.Forms.OpenFileDialog
        jf_dialog.Title = "เลือกฐานข้อมูล Backup"
        jf_dialog.Filter = "Files Zip|*.Zip|Files CSR|*.csr|All Files|*.*"
        jf_dialog.InitialDirectory = Environment.GetFolderPath(System.Environment.SpecialFolder.MyComputer)
        If jf_dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            txt_path.Text = jf_dialog.FileName
        End If
        ' Copies the text box even when the dialog is cancelled, so cancelling keeps the earlier
        ' path and the caller checks that file again; an empty box skips the check.
        jf_str_savedata = txt_path.Text
    End Sub
    ''' <summary>
    ''' Unpacks the backup and fills lvw_filetorestore, so it must run before jf_InsertData, which
    ''' reads the five sub-items of each row.
    ''' </summary>
    Private Sub jf_check_data()
        Dim jf_arr_checkdatabase As New ArrayList
        jf_dataset = New DataSet
        jf_dataset_UnZip = New DataSet
        Try
            ' Deleting and recreating the folder clears files from an earlier restore, so a
            ' leftover temp.s_20.temp cannot be mistaken for the current backup.
            If Directory.Exists(Application.StartupPath & "\data_store") = True Then
                Directory.Delete(Application.StartupPath & "\data_store", True)
                Directory.CreateDirectory(Application.StartupPath & "\data_store")
            Else
                Directory.CreateDirectory(Application.StartupPath & "\data_store")
            End If
            Try
                ' The copy always gets the name temp.zip whatever the source extension, so the
                ' fixed paths below can find it; a failed copy only shows a message and the steps
                ' below still run.
                File.Copy(jf_str_savedata, Application.StartupPath & "\data_store\temp.zip", True)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            '================  UnZip  =================
            Dim ob_zip32 As New WebControlCS.ClsZip32

            ob_zip32.DecompressZipSell32(Application.StartupPath & "\data_store\temp.zip", Application.StartupPath & "\data_store\")
            ob_zip32 = Nothing
            ' The presence of temp.s_20.temp after unpacking chooses the branch: with it, temp.xml
            ' lists which items to show; without it, every row of the first table is shown.
            If File.Exists(Application.StartupPath & "\data_store\temp.s_20.temp") Then

                jf_backupandrestore_dalc = New BackupRestore_DALC("\data_store")
                jf_dataset = jf_backupandrestore_dalc.GetTempDataAssessee()
                jf_backupandrestore_dalc.Dispose()
                If File.Exists(Application.StartupPath & "\data_store\temp.xml") Then
                    jf_dataset_UnZip.ReadXml(Application.StartupPath & "\data_store\temp.xml")
                    If Not jf_dataset Is Nothing AndAlso Not jf_dataset_UnZip Is Nothing Then
                        lvw_filetorestore.Items.Clear()
                        For Each row As DataRow In jf_dataset_UnZip.Tables(0).Rows
                            ' Looks up the assessee row for this itemID; if none matches,
                            ' ob_rows(0) throws and the outer Catch reports it, leaving the rows
                            ' added so far.
                            Dim ob_rows() As DataRow = jf_dataset.Tables("tempassessee").Select("ترقيمย่อzemmon = " & row("itemID"))
                            Dim lvw As ListViewItem = lvw_filetorestore.Items.Add(CleanString(row("com_id"), ""))
                            lvw.SubItems.Add(CleanString(ob_rows(0)("com_engname"), ""))
                            lvw.SubItems.Add(CleanString(ob_rows(0)("zemaddre"), "-"))
                            ' Related detailzem rows are found through the itmefindzem value, with
                            ' "0" passed as the fallback text for that column.
                            Dim ob_rows_detail() As DataRow = jf_dataset.Tables("detailzem").Select("findofzemdetailzem = " & CleanString(ob_rows(0)("itmefindzem"), "0"))
                            ' jf_InsertData reads SubItems 0 to 4 as id, display name, full name,
                            ' user and pass, so all five columns are filled, user and pass empty
                            ' when the company has no login.
                            If ob_rows_detail.Length > 0 Then
                                lvw.SubItems.Add(CleanString(ob_rows_detail(0)("anycode"), ""))
                                lvw.SubItems.Add(CleanString(ob_rows_detail(0)("anymeaning"), ""))
                            Else
                                ' Pads with two empty columns so SubItems(3) and (4) exist for
                                ' jf_InsertData.
                                lvw.SubItems.AddRange({"", ""})
                            End If
                        Next
                    End If
                End If
            Else
                '================= ไม่ใช่ ไฟล์ ประเภท Zip =================
                jf_backupandrestore_dalc = New BackupRestore_DALC("\data_store")
                ' Same data source as the unpacked branch, but no temp.xml filter is applied.
                jf_dataset = jf_backupandrestore_dalc.GetTempDataAssessee()
                jf_backupandrestore_dalc.Dispose()
                jf_backupandrestore_dalc = Nothing
                lvw_filetorestore.Items.Clear()
                If Not jf_dataset Is Nothing Then
                    If jf_dataset.Tables(0).Rows.Count > 0 Then
                        For Each row As DataRow In jf_dataset.Tables(0).Rows
                            Dim lvw As ListViewItem = lvw_filetorestore.Items.Add(CleanString(row("com_id"), ""))
                            lvw.SubItems.Add(CleanString(row("com_engname"), ""))
                            lvw.SubItems.Add(CleanString(row("zemaddre"), "-"))
                            Dim ob_rows() As DataRow = jf_dataset.Tables("detailzem").Select("findofzemdetailzem = " & CleanString(row("itmefindzem"), "0"))
                            If ob_rows.Length > 0 Then
                                lvw.SubItems.Add(CleanString(ob_rows(0)("anycode"), ""))
                                lvw.SubItems.Add(CleanString(ob_rows(0)("anymeaning"), ""))
                            Else
                                lvw.SubItems.AddRange({"", ""})
                            End If
                        Next
                    End If
                End If
            End If
            ' Only the list view keeps the loaded rows; the data set is dropped once the view is
            ' filled.
            jf_dataset = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub jf_ClearData()
        lvw_filetorestore.Items.Clear()
        txt_path.Text = ""
    End Sub
    ''' <summary>
    ''' Restores each checked row in turn, and for each one chooses among three paths: a new name,
    ''' an existing name kept, or an existing name renamed.
    ''' </summary>
    Private Function jf_InsertData() As Boolean
        Dim jf_company_temp As Integer = 0
        Dim jf_new_CmpID As Integer = 1
        Dim jf_user As String = ""
        Dim jf_pass As String = ""
        Dim jf_Company As String = ""
        Dim jf_com As String = ""
        Dim jf_algo As Integer = 0
        Dim jf_CheckDup As Boolean = False
        Dim jf_dup_cmpid As Boolean = False
        oEx = BrasatiaException.BrasatiaException.getObject()
        If lvw_filetorestore.CheckedItems.Count > 0 Then
            For Each item As ListViewItem In lvw_filetorestore.CheckedItems
                jf_CheckDup = False
                ' Clearing per item keeps entities from the previous company out of this company's
                ' insert.
                jf_arl_checkdata.Clear()
                jf_backup_restore_dalc = New Backup_Restore_Dalc
                jf_backupandrestore_dalc = New BackupRestore_DALC
                ' SubItems 0 to 4 are read in the order jf_check_data wrote them: backup id,
                ' display name, full name, user and pass.
                jf_company_temp = CInt(CleanString(item.SubItems(0).Text, "0"))
                jf_com = item.SubItems(1).Text
                jf_Company = item.SubItems(2).Text
                jf_user = item.SubItems(3).Text
                jf_pass = item.SubItems(4).Text

                '======================  เช็ค ชื่อบริษัท ซ้ำ =============================
                Dim CheckDup As ListViewItem
                For Each CheckDup In lvw_list.Items
                    ' Only the list's side is trimmed, so a display name with surrounding spaces
                    ' in the backup does not count as a duplicate.
                    If CheckDup.SubItems(1).Text.Trim = jf_com Then
                        jf_CheckDup = True
                        Exit For
                    End If
                Next
                '//////////////////////  เช็ค ชื่อซ้ำ //////////////////////////////////////

                If jf_CheckDup Then
                    Dim result As System.Windows.Forms.DialogResult
                    result = System.Windows.Forms.MessageBox.Show("มีชื่อบริษัทนี้ในเครื่อง กดปุ่ม No เพื่อเปลี่ยนชื่อ และสร้างเป็นบริษัทใหม่ " & vbNewLine & "กดปุ่ม " & "Yes เพือใช้ชื่อบริษัทเดิมบริษัท ?", HelpClass.ProgramName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    '================= Update ฐานข้อมูล
                    '  ถ้าซ้ำและตอบ ใช่
                    If result = System.Windows.Forms.DialogResult.Yes Then
                        jf_InsertCompany(jf_company_temp, jf_com, jf_Company, jf_user, jf_pass)
                        ' UpdateDatabase runs first with the backup id; its result is then
                        ' replaced by the id DBInsertassese_New returns, which decides the copy
                        ' below.
                        jf_new_CmpID = jf_backup_restore_dalc.UpdateDatabase(jf_company_temp)
                        jf_new_CmpID = jf_backup_restore_dalc.DBInsertassese_New(jf_arl_checkdata, oEx)
                        '  Copy ไฟล์ย้ายที่เก็บ
                        If jf_new_CmpID >= 1 Then
                            jf_filesystem = New Scripting.FileSystemObject
                            ' Moves the company's s_20.temp from the folder named by the backup id
                            ' to the folder named by the new id, overwriting any existing file.
                            jf_filesystem.CopyFile(Application.StartupPath & "\DataFile\" & CStr(jf_company_temp) & "\s_20.temp", Application.StartupPath & "\DataFile\" & CStr(jf_new_CmpID) & "\s_20.temp", True)
                        End If

                    Else
                        '  ถ้าซ้ำระบบ เลือก ไม่ใช่ เพื่อใส่ชื่อใหม่
                        Dim result_Algo As System.Windows.Forms.DialogResult
                        result_Algo = System.Windows.Forms.MessageBox.Show("คุณต้องการสร้างบริษัทใหม่ใช่หรือไม่ " & "??", HelpClass.ProgramName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        '=====================   สร้าง  ==============================
                        If result_Algo = System.Windows.Forms.DialogResult.Yes Then
                            ' Builds a free name by adding "test" and then underscores; for "ABC"
                            ' with "testABC" already listed, the loop tries "testABC_", and it
                            ' stops at the first name FindCusData does not find or after 99 tries.
                            jf_com = "test" & jf_com
                            For jf_algo = 1 To 99
                                If Not FindCusData(jf_com) Then
                                    Exit For
                                End If
                                jf_com = jf_com & "_"

                            Next

                            '  ======================== สร้าง ======================
                            jf_InsertCompany(jf_company_temp, jf_com, jf_Company, jf_user, jf_pass)
                            ' Unlike the Yes path, UpdateDatabase is not called here; the company
                            ' is only inserted.
                            jf_new_CmpID = jf_backup_restore_dalc.DBInsertassese_New(jf_arl_checkdata, oEx)
                            '  Copy ไฟล์ย้ายที่เก็บ
                            If jf_new_CmpID >= 1 Then
                                jf_filesystem = New Scripting.FileSystemObject
                                jf_filesystem.CopyFile(Application.StartupPath & "\DataFile\" & CStr(jf_company_temp) & "\s_20.temp", Application.StartupPath & "\DataFile\" & CStr(jf_new_CmpID) & "\s_20.temp", True)
                            End If

                        End If
                    End If
                Else
                    '================= Update ฐานข้อมูลงานๆ ถ้าไม่ซ้ำ  ================================
                    jf_InsertCompany(jf_company_temp, jf_com, jf_Company, jf_user, jf_pass)
                    jf_new_CmpID = jf_backup_restore_dalc.DBInsertassese_New(jf_arl_checkdata, oEx)
                    '  Copy ไฟล์ย้ายที่เก็บ
                    If jf_new_CmpID >= 1 Then
                        jf_filesystem = New Scripting.FileSystemObject
                        jf_filesystem.CopyFile(Application.StartupPath & "\DataFile\" & CStr(jf_company_temp) & "\s_20.temp", Application.StartupPath & "\DataFile\" & CStr(jf_new_CmpID) & "\s_20.temp", True)
                    End If
                End If
                ' Unchecking happens on every path, including when both prompts are answered No
                ' and nothing is inserted.
                item.Checked = False
                jf_backupandrestore_dalc.Dispose()
            Next
            ' Runs once after all checked items, so every item in the loop shares the same
            ' unpacked data_store contents.
            Directory.Delete(Application.StartupPath & "\data_store", True)

            Call jf_ClearData()
            ' jf_on_startForm is already True by now, so this only reloads lvw_list and does not
            ' prompt for a file.
            jf_InitForm()
            MessageBox.Show("Restore สำเร็จแล้ว ", HelpClass.ProgramName, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Function
    ''' <summary>
    ''' Sets names and id on the company entity and the login fields, then queues company, login and
    ''' assessee-login in that order; the assessee-login object is added with no fields set here.
    ''' </summary>
    Private Sub jf_InsertCompany(ByVal vl_id As Integer, ByVal vl_cmp As String, ByVal vl_fullname As String, ByVal vl_user As String, ByVal vl_pass As String)

        zu_ob_company.CompanyName = vl_fullname
        zu_ob_company.DisplayName = vl_cmp
        zu_ob_company.ID = vl_id
        zu_ob_login.LoginName = vl_user
        zu_ob_login.LoginPassword = vl_pass
        Call jf_insert_company_cmplist()
        Call jf_insert_company_login()
        Call jf_insert_company_asseelogin()

    End Sub

    Private Sub jf_insert_company_cmplist()
        jf_arl_checkdata.Add(zu_ob_company)
        ' A fresh instance means the entity just added to the list is not changed by the next
        ' call.
        zu_ob_company = New WCAREntity.CompanyList
    End Sub

    Private Sub jf_insert_company_login()
        jf_arl_checkdata.Add(zu_ob_login)
        zu_ob_login = New WCAREntity.Login
    End Sub

    Private Sub jf_insert_company_asseelogin()
        jf_arl_checkdata.Add(zu_ob_asseelogin)
        zu_ob_asseelogin = New WCAREntity.AsseesseeLogin
    End Sub

    Private Sub frm_restoredataBase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' On the worker thread InvokeRequired is True, so Invoke runs jf_InitForm on the UI thread and
    ''' the worker waits until it finishes; any exception from it is swallowed here.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            If Me.InvokeRequired Then
                Invoke(New InitFormInvoker(AddressOf jf_InitForm))
            Else
                BeginInvoke(New InitFormInvoker(AddressOf jf_InitForm))
            End If
        Catch ex As Exception

        End Try

    End Sub
    '======================== Event ========================
    Private Sub frm_restoredataBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ' Loading runs through the background worker so the maximized form can show before the
        ' company list and the file prompt.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    '===================== End Event===============

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()

    End Sub

    Private Sub btn_Backup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Backup.Click
        If lvw_filetorestore.CheckedItems.Count > 0 Then
            ' jf_InsertData already checks the count; its Boolean result is not used here.
            jf_InsertData()
        End If
    End Sub
    ''' <summary>
    ''' True when any row of lvw_list has this display name, with both sides trimmed; used only to
    ''' build a unique name in jf_InsertData.
    ''' </summary>
    Private Function FindCusData(ByVal vl_txt As String) As Boolean
        FindCusData = False
        Dim otem As Windows.Forms.ListViewItem
        For Each otem In lvw_list.Items
            If otem.SubItems(1).Text.Trim = vl_txt.Trim Then
                FindCusData = True
                Exit For
            End If
        Next
    End Function


End Class
