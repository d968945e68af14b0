Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports System.Drawing.Drawing2D
Imports WCARDALC
Imports Brasatia.Web.WebUtil

''' <summary>
''' Splash form that runs the costing server's startup and then stays loaded behind its tray icon.
''' Load clears the start log, hands off to DBCheck.exe when DBUpdate.flag exists, shows the
''' version, exits on a previous instance and arms tmr_start, whose tick checks registration,
''' databases, server folders, upgrades and files while filling the progress bar, then fades the
''' form out. Update_Registration sets RegId and CDId before starting the CheckDuplicate and
''' CheckCDKeyBlock threads that read them. tmr_Registration then runs bkw_Registration, which
''' repeats hourly only after an online success; failing checks write marker files, enable tmr_Exit
''' and show a dialog.
''' </summary>
Public Class frm_Splash
    ''' <summary>
    ''' Filled by Update_Registration from the registration helper and read afterwards by
    ''' CheckDuplicate, CheckCDKeyBlock, CheckCopy and CheckOptions; until then they are Nothing,
    ''' which is why CheckDuplicate replaces Nothing with an empty string before calling the
    ''' service.
    ''' </summary>
    Public RegId As String
    Public CDId As String
    ''' <summary>
    ''' Rounded outline built in the constructor and assigned as the window region, so everything
    ''' outside the arcs is clipped from the form.
    ''' </summary>
    Dim shape As GraphicsPath
    ''' <summary>
    ''' Web service client assigned by both CheckDuplicate and CheckCDKeyBlock, each of which
    ''' creates a new instance and sets its own auth header on it before making its calls.
    ''' </summary>
    Dim Brasatia_db As CDBlock.Service1
    ''' <summary>
    ''' Both threads are created and started at the end of Update_Registration;
    ''' trd_FileSystemWatcher runs CheckCDKeyBlock, and Gtimethread runs CheckDuplicate.
    ''' </summary>
    Dim Gtimethread As System.Threading.Thread
    Dim trd_FileSystemWatcher As System.Threading.Thread

    ''' <summary>
    ''' Count returned by MultipleUser in tmr_start; it is passed to IsRegistered and shown in the
    ''' tray tooltip.
    ''' </summary>
    Dim NoOfUsers As Integer
    ''' <summary>
    ''' Limit compared with RegDays after the increment in bkw_Registration, so a stored value of 29
    ''' becomes 30, meets the limit, and the network dialog is shown with tmr_Exit armed.
    ''' </summary>
    Dim MaxOfflineDays As Double = 30
    ''' <summary>
    ''' Set only when the online licence period lands in the final branch (any value other than 0,
    ''' -2, or -1 for a non-master CD ID); the completion handler reads it to decide on an hourly
    ''' rerun, and each tick clears it first.
    ''' </summary>
    Dim Update_available As Boolean = False
    Dim Notify_Msg As String = "Costing Server"
    Dim Objwebclt As System.Net.WebClient

    ''' <summary>
    ''' Shared 3DES and MD5 providers behind EncryptStr, DecryptStr and GetMD5Key; each encrypt or
    ''' decrypt call sets Key and Mode again on the shared instance before transforming.
    ''' </summary>
    Private Shared sp As New System.Security.Cryptography.TripleDESCryptoServiceProvider
    Private Shared md As New System.Security.Cryptography.MD5CryptoServiceProvider

    Public Sub New()
        InitializeComponent()
        ' The path is built one pixel inside Width and Height so the right and bottom arcs end on
        ' the last visible pixel; radius 10 gives 20-pixel corner boxes. Refresh and DoEvents let
        ' the clipped shape paint before Load runs.
        Me.shape = Me.RoundedRectangle(Me.Width - 1, Me.Height - 1, 10)
        Me.Region = New Region(shape)
        Me.Refresh()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Traces the outline clockwise from the top-left: each corner is a 90-degree arc in a d-by-d
    ''' box, joined by straight edges that start and end r pixels from each corner. For w = 399 and
    ''' r = 10, the top edge runs from x = 10 to 389 and the top-right arc sits in the box from x =
    ''' 379 to 399, sweeping from 270 to 360 degrees.
    ''' </summary>
    Private Function RoundedRectangle(ByVal w As Integer, ByVal h As Integer, ByVal r As Integer) As GraphicsPath
        ' Diameter of the corner arcs: shifting r left by one bit doubles it, so r = 10 gives d =
        ' 20.
        Dim d As Integer = r << 1
        Dim path As New GraphicsPath
        path.StartFigure()
        path.AddArc(New Rectangle(0, 0, d, d), 180, 90)
        path.AddLine(r, 0, w - r, 0)
        path.AddArc(New Rectangle(w - d, 0, d, d), 270, 90)
        path.AddLine(w, r, w, h - r)
        path.AddArc(New Rectangle(w - d, h - d, d, d), 0, 90)
        path.AddLine(w - r, h, r, h)
        path.AddArc(New Rectangle(0, h - d, d, d), 90, 90)
        path.AddLine(0, h - r, 0, r)
        path.CloseFigure()
        Return path
    End Function

    Private Sub frm_Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Application.EnableVisualStyles()
        Dim objTheme As FormResizer.SetTheem
        Try
            ' The start log of an earlier run is removed; a failed delete is ignored so startup
            ' still goes on.
            If File.Exists(Application.StartupPath & "\ServerStart.log") Then
                File.Delete(Application.StartupPath & "\ServerStart.log")
            End If
        Catch ex As Exception
        End Try
        ' A pending database update hands control to DBCheck.exe, one folder above the startup
        ' folder (a startup path of C:\App\Server gives C:\App\DBCheck.exe), and this process ends
        ' whether or not that executable exists.
        If File.Exists(Application.StartupPath & "\DBUpdate.flag") Then
            Dim strPth
            strPth = Application.StartupPath.Trim.Substring(0, Application.StartupPath.LastIndexOf("\")) & "\DBCheck.exe"
            If File.Exists(strPth) Then
                Shell(strPth, AppWinStyle.NormalFocus, False, 0)
            End If
            End
        End If
        ' With these values the label reads "Version 1.4"; the "0" format prints each part as a
        ' whole number.
        MainVersion = 1
        SubVersion = 4
        Label6.Text = "Version " & MainVersion.ToString("0") & "." & SubVersion.ToString("0")
        ' The theme is applied, then DoEvents and a half-second pause keep the themed splash on
        ' screen before the instance check.
        objTheme = New FormResizer.SetTheem
        objTheme.ApplyTheme(Me, AppTheme)
        objTheme = Nothing
        Application.DoEvents()
        Threading.Thread.Sleep(500)
        ' A second instance closes and ends here, before tmr_start is armed, so none of the
        ' startup checks or threads run twice.
        If PrevInstance() Then
            Me.Close()
            End
        End If
        ' Startup work is deferred to tmr_start so Load can return and the form can paint before
        ' the long sequence begins.
        tmr_start.Enabled = True
    End Sub

    Private Sub Start_Scheduler()
        ' Scheduler.exe is started only when present; a failure to start it is logged and not
        ' raised.
        If File.Exists(Application.StartupPath + "\Scheduler.exe") Then
            Try
                Process.Start(Application.StartupPath + "\Scheduler.exe")
            Catch ex As Exception
                ev_DbErrorLog("Error in starting scheduler " + ex.Message.ToString())
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The key is the 16-byte MD5 hash of the ASCII bytes of k, which TripleDES accepts as a
    ''' two-part key; characters outside ASCII become '?' before hashing.
    ''' </summary>
    Private Shared Function GetMD5Key(ByVal s As String) As Byte()
        Return md.ComputeHash(Encoding.ASCII.GetBytes(s))
    End Function
    ''' <summary>
    ''' Encrypts 3DES
    ''' </summary>
    ''' <param name="s">String to be encrypted</param>
    ''' <param name="k">Key to Encode with</param>
    ''' <returns>Encoded as MIME 64 String</returns>
    ''' <remarks></remarks>
    Private Shared Function EncryptStr(ByVal s As String, ByVal k As String) As String
        ' Key and mode are reset on the shared provider on every call; in ECB mode with the
        ' provider's default PKCS7 padding, the ciphertext is the input rounded up to the next
        ' 8-byte block, so a 5-character string gives one block and a 12-character Base64 result.
        sp.Key = GetMD5Key(k)
        sp.Mode = CipherMode.ECB
        ' ASCII encoding turns any character above 127 into '?', so such text does not come back
        ' unchanged from DecryptStr.
        Dim bd As Byte() = Encoding.ASCII.GetBytes(s)
        Return Convert.ToBase64String(sp.CreateEncryptor.TransformFinalBlock(bd, 0, bd.Length))
    End Function
    ''' <summary>
    ''' Encryptd Data String to Data
    ''' </summary>
    ''' <param name="s">Data String to Decrypt</param>
    ''' <param name="k">Key to Decrypt with</param>
    ''' <returns>Decrypted string</returns>
    ''' <remarks>Returns an empty string if the data cannot be decrypted.</remarks>
    Private Shared Function DecryptStr(ByVal s As String, ByVal k As String) As String
        Try
            ' Uses the same MD5 key and ECB mode as EncryptStr; input that is not Base64, is not a
            ' whole number of 8-byte blocks, or was made with another key raises an exception,
            ' which the catch turns into an empty string.
            sp.Key = GetMD5Key(k)
            sp.Mode = CipherMode.ECB
            Dim bd As Byte() = System.Convert.FromBase64String(s)
            Return Encoding.ASCII.GetString(sp.CreateDecryptor.TransformFinalBlock(bd, 0, bd.Length))
        Catch ex As Exception
            Return ""
        End Try
    End Function
#Region "Register in Multiple Users"
#Region "Access check in Tampering"
    ''' <summary>
    ''' Returns True when copy.xml exists and one Approve element under ACCESSPERMISSION matches
    ''' CDId, compared trimmed and upper-cased; any exception inside the Try, including an unset
    ''' CDId, also returns True, and an absent file or no match returns False.
    ''' </summary>
    Private Function CheckCopy() As Boolean
        Dim reg As XmlNodeList
        If IO.File.Exists(Application.StartupPath & "\copy.xml") Then
            Try

                Dim Check_header As New XmlDataDocument
                ' The XML text is whatever PRGSecurity.DecryptStr returns for the copy.xml path
                ' and key; text that is not well-formed XML throws into the catch below.
                Check_header.LoadXml(PRGSecurity.DecryptStr(Application.StartupPath & "\copy.xml", "<COPY_FILE_KEY>"))

                reg = Check_header.SelectNodes("/ACCESSPERMISSION/Approve")
                For Each nde As XmlNode In reg
                    If CDId.Trim.ToUpper = nde.InnerText.Trim.ToUpper Then
                        Return True
                    End If
                Next
            Catch ex As Exception
                ev_DbErrorLog("Error in copy file " & ex.Message.ToString)
                Return True
            End Try

        End If
        Return False

    End Function
#End Region
    ''' <summary>
    ''' Returns True when Copy.xml cannot be downloaded, when IsVersion returns 1.0 or more, or when
    ''' the trimmed CDId has fewer than five characters; only when none of these hold does it fall
    ''' through to the same Approve match that CheckCopy uses.
    ''' </summary>
    Private Function CheckOptions() As Boolean

        Dim xnl As XmlNodeList
        Dim Check_header = New XmlDataDocument
        Dim Reg_version As Double
        If IsInternetAvailable() Then
            ' IsVersion returns 1.0 after a failed download and otherwise its failure count, so
            ' only a first attempt that parses cleanly (count 0) reaches the approval check below.
            Reg_version = IsVersion()
            If Reg_version >= 1.0 Then
                Return True
            End If
            If CDId.Trim.Length < 5 Then
                Return True
            End If
        Else
            Return True
        End If
        Try
            Check_header.LoadXml(PRGSecurity.DecryptStr(Application.StartupPath & "\copy.xml", "<COPY_FILE_KEY>"))

            xnl = Check_header.SelectNodes("/ACCESSPERMISSION/Approve")
            For Each nde As XmlNode In xnl
                If CDId.Trim.ToUpper = nde.InnerText.Trim.ToUpper Then
                    Return True
                End If
            Next
        Catch ex As Exception
            ev_DbErrorLog("Error in copy file " & ex.Message.ToString)
            Return True
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Repeats: clear Temp, download Copy.xml, copy it over the startup folder's copy.xml and parse
    ''' it. A download failure returns 1.0 at once; every other failure adds one to ct, and once a
    ''' failure happens with ct already above 4 the loop stops. The returned ct counts the failed
    ''' passes.
    ''' </summary>
    Private Function IsVersion() As Double
        Dim GetCopy As New Net.WebClient
        Dim VersionTrnfer As Boolean = False
        Dim ct As Double = 0
        Do
            Try
                ' Temp is deleted recursively and recreated so the file checked below can only
                ' come from this pass's download.
                If Directory.Exists(Application.StartupPath & "\Temp") Then Directory.Delete(Application.StartupPath & "\Temp", True)
                If Not Directory.Exists(Application.StartupPath & "\Temp") Then Directory.CreateDirectory(Application.StartupPath & "\Temp")

                Dim COPYXML As XmlDocument
                Try
                    GetCopy.DownloadFile("http://www.vendor.example/GetFile/Copy.xml", Application.StartupPath & "\Temp\Copy.xml")
                    GetCopy = Nothing
                Catch ex As Exception
                    ev_DbErrorLog("Error in copy file " & ex.Message.ToString)
                    Return 1.0
                End Try

                If File.Exists(Application.StartupPath & "\Temp\Copy.xml") Then
                    ' The fresh download overwrites copy.xml in the startup folder, which is the
                    ' file CheckCopy and CheckOptions read.
                    File.Copy(Application.StartupPath & "\Temp\Copy.xml", Application.StartupPath & "\copy.xml", True)
                Else
                    VersionTrnfer = False
                End If
                COPYXML = New XmlDocument
                Try
                    COPYXML.LoadXml(PRGSecurity.DecryptStr(Application.StartupPath & "\copy.xml", "<COPY_FILE_KEY>"))
                    VersionTrnfer = True
                Catch ex As Exception
                    ev_DbErrorLog("Error in copy file " & ex.Message.ToString)
                    ' Up to five failures (ct 0 to 4) allow another pass; a failure with ct at 5
                    ' ends the loop, after which ct is incremented once more.
                    If ct <= 4 Then
                        VersionTrnfer = False
                    Else
                        VersionTrnfer = True
                    End If
                    ct += 1
                End Try
            Catch ex As Exception
                ev_DbErrorLog("Error in copy file " & ex.Message.ToString)
                If ct <= 4 Then
                    VersionTrnfer = False
                Else
                    VersionTrnfer = True
                End If
                ct += 1
            End Try
        Loop Until VersionTrnfer = True
        Return ct

    End Function

    ''' <summary>
    ''' Connectivity is judged by whether Copy.xml can be downloaded into Temp, not by a network
    ''' probe; the old copy is removed first so a file left by an earlier call does not count,
    ''' download errors are swallowed, and the file's presence decides the result. Every call
    ''' therefore replaces Temp\Copy.xml.
    ''' </summary>
    Public Function IsInternetAvailable() As Boolean
        Try
            Dim GetCopy As New Net.WebClient
            If Not Directory.Exists(Application.StartupPath & "\Temp") Then Directory.CreateDirectory(Application.StartupPath & "\Temp")
            If File.Exists(Application.StartupPath & "\Temp\Copy.xml") Then
                Try
                    File.Delete(Application.StartupPath & "\Temp\Copy.xml")
                Catch ex As Exception

                End Try
            End If
            Try
                GetCopy.DownloadFile("http://www.vendor.example/GetFile/Copy.xml", Application.StartupPath & "\Temp\Copy.xml")
                GetCopy = Nothing
            Catch ex As Exception
            End Try
            GC.Collect()
            If File.Exists(Application.StartupPath & "\Temp\Copy.xml") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sends one ICMP echo with the default timeout; any status other than Success, or any
    ''' exception such as a name that cannot be resolved, gives False.
    ''' </summary>
    Public Function PingServerSystem() As Boolean
        Dim Ps As New System.Net.NetworkInformation.Ping
        Try
            Dim rp As System.Net.NetworkInformation.PingReply = Ps.Send("www.vendor.example")
            If rp.Status = System.Net.NetworkInformation.IPStatus.Success Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Ends the whole process on its first tick; each failing licence check enables it just before
    ''' showing its dialog.
    ''' </summary>
    Private Sub tmr_Exit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Exit.Tick
        End
    End Sub
    Private Sub tmr_start_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_start.Tick
        ' Disabled first so the startup sequence runs only once. Update_Registration must come
        ' before the other steps because it sets CDId and RegId and starts the threads that use
        ' them; the progress steps add 20 + 10 + 10 + 10 + 10 + 10 = 70 before the bar is set to
        ' 100.
        tmr_start.Enabled = False
        ProgressBar1.MaxValue = 100
        ProgressBar1.MinValue = 0
        ProgressBar1.Value = 0


        lbl_info.Text = "Service Started..."
        ProgressBar1.Value += 20
        Application.DoEvents()
        Threading.Thread.Sleep(300)
        ' Update_Registration either ends the process or returns with registration globals set and
        ' the two check threads running.
        Update_Registration()
        lbl_info.Text = "Scheduler Ready..."
        ProgressBar1.Value += 10
        Application.DoEvents()
        Threading.Thread.Sleep(200)
        Dim CompName As String
        Try
            ' Errors from this step and from SqlBS_DocClassification are swallowed, so neither can
            ' stop startup.
            Update_DatabakeObj()
        Catch ex As Exception

        End Try
        Try
            SqlBS_DocClassification()
        Catch ex As Exception

        End Try
        lbl_info.Text = "Database Checking..."
        ProgressBar1.Value += 10
        Application.DoEvents()
        Threading.Thread.Sleep(400)
        Try
            ' Of the database steps, only a failure in Checkandcrndb is fatal: it is logged, a
            ' message is shown, and the form closes and the process ends.
            Checkandcrndb()
        Catch ex As Exception
            ev_DbErrorLog("Database check error " & ex.Message)
            Dim okdb As DialogResult = MessageBox.Show("Database server connection error !" & ControlChars.NewLine & ex.Message, Module1.msgtk, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            End
        End Try
        Try
            Chk_sqldb()
        Catch ex As Exception

        End Try
        Application.DoEvents()
        Threading.Thread.Sleep(300)
        Try
            Chk_InterCompColvals()
        Catch ex As Exception

        End Try

        lbl_info.Text = "Database OK..."
        ProgressBar1.Value += 10
        Application.DoEvents()
        ' The AppServer folder must exist and hold transfer.bat: a missing file gives the
        ' folder-permission message, a missing folder gives the connection message, and both end
        ' the process.
        If Directory.Exists(Application.StartupPath & "\AppServer") = True Then
            If Not IO.File.Exists(Application.StartupPath & "\AppServer\transfer.bat") Then
                Dim okdb As DialogResult
                okdb = MessageBox.Show("Database server access error !" & ControlChars.NewLine &
                     "Folder permissions error in the database server.", Module1.msgtk, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                End
            End If
        Else
            Dim okdb As DialogResult
            okdb = MessageBox.Show("Database server connection error !" & ControlChars.NewLine &
                 "Please make sure the database service is availiable." & ControlChars.NewLine & "Contact the Brasatia Support Team", Module1.msgtk, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            End
        End If
        Dim strObjUpd As UpdateDatabase_DALC
        ' Pending database work runs through UpdateDatabase, and CloseOnupgrd is called when it
        ' reports success; the DALC is disposed after the call returns.
        If UpdateDatabaseObj() Then
            strObjUpd = New UpdateDatabase_DALC
            If strObjUpd.UpdateDatabase() Then
                CloseOnupgrd()
            End If
            strObjUpd.Dispose()
        End If

        Dim strObjServer As TransferServerFileToClient
        Dim strPth
        Try

            strObjServer = New TransferServerFileToClient
            ' When MoveServerFile reports true, DBCheck.exe in the parent folder is launched and
            ' the process ends, as in the DBUpdate.flag path in Load; any exception in this block
            ' is ignored and startup continues.
            If strObjServer.MoveServerFile() Then
                strPth = Application.StartupPath.Trim.Substring(0, Application.StartupPath.LastIndexOf("\")) + "\DBCheck.exe"
                If File.Exists(strPth) Then
                    Shell(strPth, AppWinStyle.NormalFocus, False, 0)
                End If
                End
            End If

        Catch ex As Exception

        End Try
        lbl_info.Text = "File Verification..."
        ProgressBar1.Value += 10
        Application.DoEvents()
        Threading.Thread.Sleep(500)
        Dim ChkFile As Boolean
        ChkFile = VerifyIntegrateFileNameString("COSTSRV.exe", "WCARDALC.dll", "WCAREntity.dll", Application.StartupPath)
        ' NoOfUsers from MultipleUser is passed to IsRegistered and shown in the tooltip further
        ' down.
        NoOfUsers = MultipleUser()
        lbl_info.Text = "Registration Verification..."
        ProgressBar1.Value += 10
        Application.DoEvents()
        Threading.Thread.Sleep(300)
        Dim regok As Boolean
        regok = IsRegistered(NoOfUsers)

        Application.DoEvents()
        Threading.Thread.Sleep(500)


        ProgressBar1.Value = 100

        Application.DoEvents()

        CompName = System.Net.Dns.GetHostName
        Dim FrmREgCst As Frm_NotifyRegistration
        ' NotifyIcon.Text accepts at most 63 characters in .NET Framework, and host name, user
        ' count and msgtk together must stay within that limit or the assignment throws.
        NotifyIcon1.Text = "Costing Server : " & CompName & ":" & NoOfUsers.ToString & Environment.NewLine & Module1.msgtk

        NotifyIcon1.Visible = True
        ' After intiConn, tmr_Hide fades the form out; Registered_Costing was copied in
        ' Update_Registration from the helper's IsActivate2018 flag and decides whether the
        ' registration notice is shown.
        intiConn()
        tmr_Hide.Enabled = True
        If Not Registered_Costing Then
            FrmREgCst = New Frm_NotifyRegistration
            FrmREgCst.Show()
        End If
        ' Hides the Register item even if Update_Registration showed it for the three oldest
        ' activation flags; bkw_Registration shows it again when the licence period comes back
        ' below 30.
        RegisterToolStripMenuItem.Visible = False
        ' Starts the first background licence check; later runs depend on
        ' bkw_Registration_RunWorkerCompleted rearming the timer.
        tmr_Registration.Enabled = True
    End Sub

    ''' <summary>
    ''' Validates the stored activation key; on failure the splash is hidden while the helper's
    ''' registration UI runs, then shown again, and if the helper still reports no registration the
    ''' process ends. It then pushes the CD key, registration year, user count, user list and RegId
    ''' into ApplicationRegistration_DALC, copies the activation flags into globals and starts the
    ''' two check threads. Any exception shows the error text and ends the process.
    ''' </summary>
    Private Sub Update_Registration()
        Try
            Dim strCDKey As String
            Dim objAppReg As WCARDALC.ApplicationRegistration_DALC
            Dim clsReg As New Brasatia.Web.WebUtil.ClsMain
            If Not clsReg.CheckSettingsMultiUser(clsReg.GetActKeyMultiUser()) Then
                Me.Hide()
                If Me.Visible Then
                    Me.Hide()
                End If
                Application.DoEvents()
                clsReg.ShowRegisterMultiUser()
                Me.Show()
                If Not Me.Visible Then
                    Me.Show()
                End If
                Application.DoEvents()
                If Not clsReg.GetIsRegister() Then
                    Dim dlgRes As DialogResult = MessageBox.Show("The Costing Server is not registered. The application will now close.", Module1.msgtk, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Application.DoEvents()
                    End
                End If
            End If
            Dim strEmail As String = ""
            Dim strCompany As String = ""
            Dim strAddress As String = ""
            strCDKey = ""
            objAppReg = New WCARDALC.ApplicationRegistration_DALC
            strCDKey = clsReg.GetCDKeyStrMultiUser(strEmail, strCompany, strAddress)
            objAppReg.SetCDKey(strCDKey)
            ' Flags are tested from the newest down, so a key active for several years records the
            ' newest one; the three oldest branches also reveal the Register menu item, and when
            ' no flag is set no year is recorded.
            If clsReg.IsActivate2026 Then
                objAppReg.SetRegistrationYear(CStr(2026))
            ElseIf clsReg.IsActivate2025 Then
                objAppReg.SetRegistrationYear(CStr(2025))
            ElseIf clsReg.IsActivate2024 Then
                objAppReg.SetRegistrationYear(CStr(2024))
            ElseIf clsReg.IsActivate2023 Then
                objAppReg.SetRegistrationYear(CStr(2023))
            ElseIf clsReg.IsActivate2022 Then
                objAppReg.SetRegistrationYear(CStr(2022))
            ElseIf clsReg.IsActivate2021 Then
                objAppReg.SetRegistrationYear(CStr(2021))
            ElseIf clsReg.IsActivate2020 Then
                objAppReg.SetRegistrationYear(CStr(2020))
            ElseIf clsReg.IsActivate2019 Then
                objAppReg.SetRegistrationYear(CStr(2019))
            ElseIf clsReg.IsActivate2018 Then
                objAppReg.SetRegistrationYear(CStr(2018))
            ElseIf clsReg.IsActivate2017 Then
                objAppReg.SetRegistrationYear(CStr(2017))
            ElseIf clsReg.IsActivate2016 Then
                objAppReg.SetRegistrationYear(CStr(2016))
            ElseIf clsReg.IsActivate2015 Then
                objAppReg.SetRegistrationYear(CStr(2015))
            ElseIf clsReg.IsActivate2014 Then
                objAppReg.SetRegistrationYear(CStr(2014))
                RegisterToolStripMenuItem.Visible = True
            ElseIf clsReg.IsActivate2013 Then
                objAppReg.SetRegistrationYear(CStr(2013))
                RegisterToolStripMenuItem.Visible = True
            ElseIf clsReg.IsActivate2012 Then
                objAppReg.SetRegistrationYear(CStr(2012))
                RegisterToolStripMenuItem.Visible = True
            End If
            Dim strUserList As String = ""
            ' GetUserInfo fills strUserList by reference; that list and the helper's NoofUsers are
            ' stored in the DALC.
            Dim intUserInfo As Integer = clsReg.GetUserInfo(strUserList)
            objAppReg.SetNoofUser(clsReg.NoofUsers)
            objAppReg.SetUserList(strUserList)
            Reg_NoofUsers = clsReg.NoofUsers
            Activate2012 = clsReg.IsActivate2012
            Activate2013 = clsReg.IsActivate2013
            Activate2014 = clsReg.IsActivate2014
            Activate2015 = clsReg.IsActivate2015
            Activate2016 = clsReg.IsActivate2016
            Activate2017 = clsReg.IsActivate2017
            ' Registered_Costing takes the IsActivate2018 flag rather than a flag of its own;
            ' tmr_start reads it to decide whether to show Frm_NotifyRegistration.
            Registered_Costing = clsReg.IsActivate2018
            Activate2019 = clsReg.IsActivate2019
            Activate2020 = clsReg.IsActivate2020
            Activate2021 = clsReg.IsActivate2021
            Activate2022 = clsReg.IsActivate2022
            Activate2023 = clsReg.IsActivate2023
            Activate2024 = clsReg.IsActivate2024
            Activate2025 = clsReg.IsActivate2025
            Activate2026 = clsReg.IsActivate2026
            CD_Key = clsReg.Get_CDKey
            RegId = clsReg.Get_RegID
            CDId = clsReg.Get_CDID
            objAppReg.SetRegId(RegId)
            objAppReg = Nothing
            ' Both threads start only after CDId and RegId are assigned above, since both read
            ' them; they run at below-normal priority and, because IsBackground stays False, they
            ' keep the process alive until they finish.
            Gtimethread = New System.Threading.Thread(AddressOf CheckDuplicate)
            Gtimethread.Priority = ThreadPriority.BelowNormal
            Gtimethread.Start()
            trd_FileSystemWatcher = New System.Threading.Thread(AddressOf CheckCDKeyBlock)
            trd_FileSystemWatcher.Priority = ThreadPriority.BelowNormal
            trd_FileSystemWatcher.Start()
        Catch ex As Exception
            MessageBox.Show("Registration error : " & ex.ToString() & " The application will now close.", Module1.msgtk, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.DoEvents()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Runs two independent checks on its own thread. First the last-registration check: offline, a
    ''' dupreg.dat left by an earlier failing online check shows dialog option 1; online, the marker
    ''' is removed and recreated only if CheckLastRegistration fails. Then the CD-key check does the
    ''' same with dupcd.dat and costsrv_dup.dat and option 2. Exceptions from each part are logged
    ''' and the other part still runs.
    ''' </summary>
    Private Sub CheckDuplicate()
        Try
            Dim frmDup As frm_Duplicate
            If Not IsInternetAvailable() Then
                If File.Exists(Application.StartupPath & "\Temp\dupreg.dat") Then
                    tmr_Exit.Enabled = True
                    frmDup = New frm_Duplicate
                    frmDup.lbl_CDKey.Text = CDId
                    frmDup.lbl_RedID.Text = RegId
                    frmDup.SendOption(1)
                    Dim dlgRes As DialogResult = frmDup.ShowDialog()
                End If
            Else
                Dim objHeader As New CDBlock.AuthHeader
                objHeader.UserName = "<SERVICE_USER>"
                objHeader.Password = "<SERVICE_PASSWORD>"
                If File.Exists(Application.StartupPath & "\Temp\dupreg.dat") Then
                    Try
                        File.Delete(Application.StartupPath & "\Temp\dupreg.dat")
                    Catch
                    End Try
                End If
                If CDId Is Nothing Then
                    ' Nothing values become empty strings so the service calls get a string
                    ' argument.
                    CDId = ""
                End If
                If RegId Is Nothing Then
                    RegId = ""
                End If
                Brasatia_db = New CDBlock.Service1
                Brasatia_db.AuthHeaderValue = objHeader
                If Not Brasatia_db.CheckLastRegistration(CDId, RegId) Then
                    Try
                        ' The marker lets a later offline start show the same dialog without
                        ' reaching the service.
                        Dim fsDup As FileStream = File.Create(Application.StartupPath & "\Temp\dupreg.dat")
                    Catch
                    End Try
                    tmr_Exit.Enabled = True
                    Dim frmLastReg As New frm_Duplicate
                    frmLastReg.lbl_CDKey.Text = CDId
                    frmLastReg.lbl_RedID.Text = RegId
                    frmLastReg.SendOption(1)
                    Dim dlgLastReg As DialogResult = frmLastReg.ShowDialog()
                End If
            End If
        Catch ex As Exception
            ev_DbErrorLog("Error in duplicate check " & ex.Message.ToString())
        End Try
        Try
            If Not IsInternetAvailable() Then
                ' Offline, either marker file alone is enough to show the invalid-key dialog.
                If File.Exists(Application.StartupPath & "\Temp\dupcd.dat") Or File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_dup.dat") Then
                    tmr_Exit.Enabled = True
                    Dim frmDupCD As New frm_Duplicate
                    frmDupCD.lbl_CDKey.Text = CDId
                    frmDupCD.lbl_RedID.Text = RegId
                    frmDupCD.SendOption(2)
                    Dim dlgDupCD As DialogResult = frmDupCD.ShowDialog()
                    Return
                End If
            Else
                ev_DbErrorLog("Checking CD key online")
                Dim objCDHeader As New CDBlock.AuthHeader
                objCDHeader.UserName = "<SERVICE_USER>"
                objCDHeader.Password = "<SERVICE_PASSWORD>"
                ' Online, both markers are cleared before asking the service, so a passing result
                ' leaves none and a failing one recreates them.
                If File.Exists(Application.StartupPath & "\Temp\dupcd.dat") Or File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_dup.dat") Then
                    Try
                        File.Delete(Application.StartupPath & "\Temp\dupcd.dat")
                    Catch
                    End Try
                    Try
                        File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_dup.dat")
                    Catch
                    End Try
                End If
                If CDId Is Nothing Then
                    CDId = ""
                End If
                If RegId Is Nothing Then
                    RegId = ""
                End If
                ' A CD ID that is blank or made only of hyphens skips the online key check; for
                ' example "----" becomes "" and the method returns.
                If CDId.ToString.Trim.Replace("-", "") = "" Then
                    Return
                End If
                Brasatia_db = New CDBlock.Service1
                Brasatia_db.AuthHeaderValue = objCDHeader
                ev_DbErrorLog("Checking CD key " & CDId)
                If Not Brasatia_db.CheckCDKey(CDId) Then
                    Try
                        File.Create(Application.StartupPath & "\Temp\dupcd.dat")
                    Catch
                    End Try
                    Dim frmInvalid As frm_Duplicate
                    Try
                        ' The common-data marker is created and its last-write time is set to a
                        ' fixed earlier timestamp; any failure here is ignored and the dialog is
                        ' still shown.
                        Dim fsDupCD As FileStream = File.Create(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_dup.dat")
                        GC.Collect()
                        Application.DoEvents()
                        Dim dtmMark As New DateTime(2010, 1, 1)
                        File.SetLastWriteTime(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_dup.dat", dtmMark)
                    Catch ex As Exception
                    End Try
                    tmr_Exit.Enabled = True
                    ev_DbErrorLog("CD key is not valid")
                    frmInvalid = New frm_Duplicate
                    frmInvalid.lbl_CDKey.Text = CDId
                    frmInvalid.lbl_RedID.Text = RegId
                    frmInvalid.SendOption(2)
                    Dim dlgInvalid As DialogResult = frmInvalid.ShowDialog()
                Else
                    ' A valid key removes any marker that survived the deletes before the service
                    ' call.
                    If File.Exists(Application.StartupPath & "\Temp\dupcd.dat") Then
                        File.Delete(Application.StartupPath & "\Temp\dupcd.dat")
                    End If
                    If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_dup.dat") Then
                        File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_dup.dat")
                    End If
                End If
            End If
        Catch ex As Exception
            ev_DbErrorLog("Error in duplicate check " & ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Offline, a cdblock.dat marker from an earlier blocked result shows the block dialog. Online,
    ''' the marker is deleted, the configured proxy is applied, and CdkeyBlock(CDId) is asked; a
    ''' reply of "blocked" in any letter case recreates the marker, arms tmr_Exit and shows the
    ''' dialog. Any exception in the online call, including a Nothing reply reaching ToLower, is
    ''' ignored.
    ''' </summary>
    Private Sub CheckCDKeyBlock()
        If Not IsInternetAvailable() Then
            If File.Exists(Application.StartupPath & "\Temp\cdblock.dat") Then
                tmr_Exit.Enabled = True
                Dim frmBlk As New frm_Block
                frmBlk.lbl_CDID.Text = CDId
                Dim dlgBlk As DialogResult = frmBlk.ShowDialog()
            End If
        Else
            Dim objHeader As CDBlock.AuthHeader
            If File.Exists(Application.StartupPath & "\Temp\cdblock.dat") Then
                Try
                    File.Delete(Application.StartupPath & "\Temp\cdblock.dat")
                Catch ex As Exception
                    ev_DbErrorLog("Error in deleting block file " & ex.Message)
                End Try
            End If
            objHeader = New CDBlock.AuthHeader
            objHeader.UserName = "<BLOCK_SERVICE_USER>"
            objHeader.Password = "<BLOCK_SERVICE_PASSWORD>"
            Try
                Dim strResult As String = ""
                Brasatia_db = New CDBlock.Service1
                Brasatia_db.AuthHeaderValue = objHeader
                Dim strProxyHost As String = ""
                Dim intProxyPort As Integer = 0
                Dim strProxyPassword As String
                Dim strProxyUser As String = ""
                strProxyPassword = ""
                GetProxySettings(Application.StartupPath, strProxyHost, intProxyPort, strProxyUser, strProxyPassword)
                If strProxyHost.Length > 0 And intProxyPort > 0 Then
                    Dim objProxy As New WebProxy("http://" & strProxyHost & ":" & CStr(intProxyPort))
                    If (strProxyUser = "") = False And (strProxyPassword = "") = False Then
                        Dim objCredential As New NetworkCredential(strProxyUser, strProxyPassword)
                        objProxy.Credentials = objCredential
                    Else
                        objProxy.Credentials = CredentialCache.DefaultCredentials
                    End If
                    Brasatia_db.Proxy = objProxy
                End If
                Brasatia_db.AuthHeaderValue = objHeader
                strResult = Brasatia_db.CdkeyBlock(CDId)
                objHeader = Nothing
                If strResult.ToLower = "blocked" Then
                    Dim frmBlocked As frm_Block
                    Try
                        Try
                            File.Create(Application.StartupPath & "\Temp\cdblock.dat")
                        Catch
                        End Try
                    Catch ex As Exception
                    End Try
                    tmr_Exit.Enabled = True
                    frmBlocked = New frm_Block
                    frmBlocked.lbl_CDID.Text = CDId
                    Dim dlgBlocked As DialogResult = frmBlocked.ShowDialog()
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub tmr_Hide_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Hide.Tick
        ' Disabled first so the fade runs once; opacity goes from 1.0 to 0 in 0.05 steps, 21
        ' frames of about 30 ms each.
        tmr_Hide.Enabled = False
        For x As Integer = 100 To 0 Step -5
            Me.Opacity = x / 100
            Application.DoEvents()
            Threading.Thread.Sleep(30)
            Application.DoEvents()
        Next
        ' Hide repeats until Visible reports False; the form stays loaded so the tray icon, its
        ' menu and the timers keep working.
        Do
            Me.Hide()
        Loop While Me.Visible

    End Sub

    Private Sub tmr_update_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_update.Tick

    End Sub
    Private Sub bkw_livupdate_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_livupdate.DoWork

    End Sub

    Private Sub bkw_livupdate_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkw_livupdate.RunWorkerCompleted
        tmr_update.Enabled = True
    End Sub

    ''' <summary>
    ''' Downloads the update manifest into the Update folder under the startup path; every error,
    ''' including a failed download, is swallowed.
    ''' </summary>
    Private Sub DownloadUpdateInfo()
        Try
            Dim strDest As String
            Dim strUrl As String = ""
            strDest = ""
            strUrl = "http://www.vendor.example/GetFile/Updater/Brasatia.xml"
            Try
                If Not Directory.Exists(Application.StartupPath + "\Update") Then
                    Directory.CreateDirectory(Application.StartupPath + "\Update")
                    ' The hidden attribute is applied only when the folder is created here.
                    File.SetAttributes(Application.StartupPath + "\Update", FileAttributes.Hidden)
                End If
            Catch ex As Exception
            End Try
            strDest = Application.StartupPath + "\Update\Brasatia.xml"
            Objwebclt = New System.Net.WebClient
            Objwebclt.DownloadFile(strUrl, strDest)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Compares Mainversion and Subversion from the downloaded manifest with rgversion.xml; because
    ''' And binds tighter than Or in VB, an update runs when its main number is higher, or when main
    ''' numbers are equal and its sub number is higher. Local 1.4 against 1.5 launches
    ''' SubVerUpdate.exe hidden and waits for it to exit; local 2.0 against 1.9 does not. Either
    ''' file failing to load returns False before comparing, and the function returns False on every
    ''' path that returns.
    ''' </summary>
    Private Function CheckUpdateVersion() As Boolean
        Dim localDoc As XmlDocument
        Dim updateDoc As XmlDocument
        Dim localNodes As XmlNodeList
        Dim updateNodes As XmlNodeList
        Dim localPath As String = Application.StartupPath & "\rgversion.xml"
        Dim localMain As Integer
        Dim updateMain As Integer
        Dim updatePath As String = Application.StartupPath & "\Update\Brasatia.xml"
        updateDoc = New XmlDocument
        localDoc = New XmlDocument
        Dim localSub As Integer
        Dim updateSub As Integer

        Try
            updateDoc.Load(updatePath)
        Catch ex As Exception
            Return False
        End Try
        Try
            localDoc.Load(localPath)
        Catch ex As Exception
            Return False
        End Try
        updateNodes = updateDoc.GetElementsByTagName("Mainversion")
        updateMain = Integer.Parse(updateNodes(0).InnerText)
        updateNodes = updateDoc.GetElementsByTagName("Subversion")
        updateSub = Integer.Parse(updateNodes(0).InnerText)

        localNodes = localDoc.GetElementsByTagName("Mainversion")
        localMain = Integer.Parse(localNodes(0).InnerText)
        localNodes = localDoc.GetElementsByTagName("Subversion")
        localSub = Integer.Parse(localNodes(0).InnerText)

        If localMain < updateMain Or localMain = updateMain And localSub < updateSub Then
            Try
                Dim updater As New Process()
                updater.StartInfo.FileName = Application.StartupPath & "\SubVerUpdate.exe"
                updater.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                updater.Start()
                updater.WaitForExit()
            Catch ex As Exception
            End Try
        End If
        Return False

    End Function

    ''' <summary>
    ''' Runs on the worker thread. Online, the licence period comes from CheckLicPeriod: -1 means
    ''' duplicate (except for the master CD ID), -2 means expired, 0 falls through to the offline
    ''' path, and any other value clears the expiry markers, resets RegDays to 0 and sets
    ''' Update_available. Offline, RegDays is incremented and stored, and reaching MaxOfflineDays
    ''' shows the network dialog and arms tmr_Exit.
    ''' </summary>
    Private Sub bkw_Registration_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_Registration.DoWork
        Dim intRegCount As Integer
        Dim dblOfflineDays As Double, dblLicPeriod As Double
        Dim intDbRegCount As Integer
        Dim strCDID As String
        Dim clsReg As New Brasatia.Web.WebUtil.ClsMain
        Dim strActKey As String = clsReg.GetActKeyMultiUser()
        Dim strRegID As String = clsReg.Get_RegID
        strCDID = clsReg.Get_CDID
        Try
            Dim blnOffline As Boolean = False
            If IsInternetAvailable() Then
                ev_DbSuccessLog("Registration check online")
                Dim objHeader As New CDBlock.AuthHeader
                objHeader.UserName = "<SERVICE_USER>"
                objHeader.Password = "<SERVICE_PASSWORD>"
                Dim objService As New CDBlock.Service1
                objService.AuthHeaderValue = objHeader
                Dim objAppRegOnline As WCARDALC.ApplicationRegistration_DALC
                Dim strProxyHost As String = ""
                Dim intProxyPort As Integer = 0
                Dim strProxyPassword, strResult As String
                Dim strProxyUser As String = ""
                strProxyPassword = ""
                GetProxySettings(Application.StartupPath, strProxyHost, intProxyPort, strProxyUser, strProxyPassword)
                If strProxyHost.Length > 0 And intProxyPort > 0 Then
                    Dim objProxy As New WebProxy("http://" & strProxyHost & ":" & CStr(intProxyPort))
                    If (strProxyUser = "") = False And (strProxyPassword = "") = False Then
                        Dim objCredential As New NetworkCredential(strProxyUser, strProxyPassword)
                        objProxy.Credentials = objCredential
                    Else
                        objProxy.Credentials = CredentialCache.DefaultCredentials
                    End If
                    objService.Proxy = objProxy
                End If
                ' Turning off Expect100Continue makes the request body go out without waiting for
                ' a 100-Continue reply.
                ServicePointManager.Expect100Continue = False
                strResult = ""
                Try
                    ev_DbSuccessLog("Checking licence period " & strCDID.ToString())
                    ' The CD ID is sent encrypted and the reply decrypted with the same key; a
                    ' reply that fails to decrypt becomes "", which Val reads as 0 and which is
                    ' then handled as offline. Val("-2") gives -2.
                    strResult = objService.CheckLicPeriod(EncryptStr(strCDID, "<LICENCE_KEY>"))
                    ev_DbSuccessLog("Licence result " & strResult.ToString())
                    dblLicPeriod = Val(DecryptStr(strResult, "<LICENCE_KEY>"))
                    ' SaveRgdDate stores Rgd_Date as it was before this check, since Rgd_Date is
                    ' only reassigned further down.
                    Dim blnSaved As Boolean = clsReg.SaveRgdDate(Application.StartupPath, CStr(Rgd_Date))
                Catch ex As Exception
                    ' The stored value from GetRgdDate is used only while dblLicPeriod is still 0,
                    ' meaning the exception came before Val assigned it.
                    If dblLicPeriod = 0 Then
                        Dim clsRegDate As New Brasatia.Web.WebUtil.ClsMain
                        dblLicPeriod = clsRegDate.GetRgdDate(Application.StartupPath)
                        clsRegDate = Nothing
                    End If
                End Try
                objAppRegOnline = New WCARDALC.ApplicationRegistration_DALC
                objAppRegOnline.SetRegistrationDate(dblLicPeriod)
                ' CLng rounds to even on halves, so 12.5 stores 12 and 13.5 stores 14.
                Rgd_Date = CLng(dblLicPeriod)
                ' Anything below 30, including the 0, -1 and -2 codes, reveals the Register menu
                ' item.
                If dblLicPeriod < 30 Then
                    RegisterToolStripMenuItem.Visible = True
                End If
                ev_DbSuccessLog("Licence status " & strResult.ToString())
                ev_DbSuccessLog("Licence period " & dblLicPeriod.ToString())
                ' The master CD ID never takes the duplicate branch; a -1 for it is not -2 or 0
                ' either, so it reaches the final branch and counts as valid.
                If dblLicPeriod = -1 And (strCDID = "<MASTER_CDID>") = False Then
                    ev_DbSuccessLog("Duplicate licence " & strResult.ToString())
                    Dim frmDup As frm_Duplicate
                    Try
                        If Not File.Exists(Application.StartupPath & "\Temp\dupcd.dat") Then
                            Try
                                Dim fsDup As FileStream = File.Create(Application.StartupPath & "\Temp\dupcd.dat")
                            Catch ex As Exception
                            End Try
                        End If
                        If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_dup.dat") Then
                            Try
                                File.Create(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_dup.dat")
                            Catch ex As Exception
                            End Try
                        End If
                    Catch
                    End Try
                    tmr_Exit.Enabled = True
                    frmDup = New frm_Duplicate
                    frmDup.lbl_CDKey.Text = strCDID
                    frmDup.lbl_RedID.Text = strRegID
                    frmDup.SendOption(3)
                    Dim dlgDup As DialogResult = frmDup.ShowDialog()
                ElseIf dblLicPeriod = -2 Then
                    Dim frmExpire As frmRegExpire
                    Try
                        If Not File.Exists(Application.StartupPath & "\Temp\regexp.dat") Then
                            Try
                                Dim fsExp As FileStream = File.Create(Application.StartupPath & "\Temp\regexp.dat")
                            Catch ex As Exception
                            End Try
                        End If
                        If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_exp.dat") Then
                            Try
                                Dim fsExpCommon As FileStream = File.Create(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_exp.dat")
                            Catch ex As Exception
                            End Try
                        End If
                    Catch
                    End Try
                    tmr_Exit.Enabled = True
                    frmExpire = New frmRegExpire
                    frmExpire.lbl_CDKey.Text = strCDID
                    frmExpire.lbl_RedID.Text = strRegID
                    Dim dlgExpire As DialogResult = frmExpire.ShowDialog()
                ElseIf dblLicPeriod = 0 Then
                    blnOffline = True
                Else
                    Dim dsRegOnline As DataSet
                    Dim strSqlOnline As String
                    Dim objCompOnline As WCARDALC.CompanyMaster
                    If File.Exists(Application.StartupPath & "\Temp\regexp.dat") Then
                        Try
                            File.Delete(Application.StartupPath & "\Temp\regexp.dat")
                        Catch ex As Exception
                        End Try
                    End If
                    If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_exp.dat") Then
                        Try
                            File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\costsrv_exp.dat")
                        Catch ex As Exception
                        End Try
                    End If
                    objCompOnline = New WCARDALC.CompanyMaster
                    dsRegOnline = objCompOnline.GetRegistrationInformation()
                    If dsRegOnline IsNot Nothing Then
                        If dsRegOnline.Tables("RegistrationInfo") IsNot Nothing Then
                            If dsRegOnline.Tables("RegistrationInfo").Rows.Count > 0 Then
                                ' RegCount is read from the first row; no data set, table or row
                                ' leaves intDbRegCount at 0 and chooses the INSERT below.
                                intDbRegCount = CInt(Val(CheckNullStr(dsRegOnline.Tables("RegistrationInfo").Rows(0)("RegCount"))))
                            End If
                        End If
                    End If
                    objCompOnline = New WCARDALC.CompanyMaster
                    strSqlOnline = ""
                    ' An online success sets RegDays to 0 on every row, or inserts the first row
                    ' with RegCount 1, so the offline count starts again.
                    If intDbRegCount > 0 Then
                        strSqlOnline = "UPDATE RegistrationInfo SET RegDays = 0"
                    Else
                        strSqlOnline = "INSERT INTO RegistrationInfo (RegDays, RegCount) VALUES (0, 1)"
                    End If
                    Dim blnInserted As Boolean = objCompOnline.InsertRegistrationInfo(strSqlOnline)
                    objCompOnline = Nothing
                    Update_available = True
                End If
            Else
                blnOffline = True
            End If
            If blnOffline Then
                ev_DbSuccessLog("Registration check offline")
                Dim dsReg As DataSet
                Dim strSql As String
                Dim objAppReg As WCARDALC.ApplicationRegistration_DALC
                Dim objComp As New WCARDALC.CompanyMaster
                dsReg = objComp.GetRegistrationInformation()
                If dsReg IsNot Nothing Then
                    If dsReg.Tables("RegistrationInfo") IsNot Nothing Then
                        If dsReg.Tables("RegistrationInfo").Rows.Count > 0 Then
                            ' Missing data leaves both counts at 0, so the first offline check
                            ' inserts a row with RegDays 1.
                            intRegCount = CInt(CheckNull(dsReg.Tables("RegistrationInfo").Rows(0)("RegCount"), "0"))
                            dblOfflineDays = CDbl(CheckNull(dsReg.Tables("RegistrationInfo").Rows(0)("RegDays"), "0"))
                        End If
                    End If
                End If
                ' Because the completion handler rearms tmr_Registration only after an online
                ' success, an offline result adds one to RegDays once per process start; a stored
                ' 4 is written back as 5.
                dblOfflineDays += 1
                ev_DbSuccessLog("Offline days " & dblOfflineDays.ToString())
                objComp = New WCARDALC.CompanyMaster
                strSql = ""
                If intRegCount > 0 Then
                    ' An existing row is updated by its RegCount; with no row an INSERT starts the
                    ' count at the incremented value.
                    strSql = "UPDATE RegistrationInfo SET RegDays = " & CStr(dblOfflineDays) & " WHERE RegCount = " & CStr(intRegCount)
                Else
                    strSql = "INSERT INTO RegistrationInfo (RegDays, RegCount) VALUES (" & CStr(dblOfflineDays) & ", 1)"
                End If
                objComp.InsertRegistrationInfo(strSql)
                objComp = Nothing
                Dim clsRegDate As Brasatia.Web.WebUtil.ClsMain
                Dim frmNet As frm_RegNetAvailable
                If dblOfflineDays >= MaxOfflineDays Then
                    tmr_Exit.Enabled = True
                    frmNet = New frm_RegNetAvailable
                    frmNet.lbl_CDKey.Text = strCDID
                    frmNet.lbl_RedID.Text = strRegID
                    Dim dlgNet As DialogResult = frmNet.ShowDialog()
                End If
                ' Rgd_Date is replaced with the value kept by the helper and passed to
                ' ApplicationRegistration_DALC.
                clsRegDate = New Brasatia.Web.WebUtil.ClsMain
                Rgd_Date = clsRegDate.GetRgdDate(Application.StartupPath)
                clsRegDate = Nothing
                objAppReg = New WCARDALC.ApplicationRegistration_DALC
                objAppReg.SetRegistrationDate(Rgd_Date)
            End If
        Catch ex As Exception
            ev_DbSuccessLog("Registration check error " & ex.Message)
        End Try
    End Sub

    Private Sub bkw_Registration_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bkw_Registration.RunWorkerCompleted
        ' Only an online success schedules the next check, one hour (3,600,000 ms) later;
        ' otherwise the timer stays disabled after its tick.
        If Update_available Then
            tmr_Registration.Interval = 3600000
            tmr_Registration.Enabled = True
        End If
    End Sub

    Private Sub tmr_Registration_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Registration.Tick
        ev_DbSuccessLog("Register Costing Tick Event")
        ' The timer is disabled and the flag cleared before RunWorkerAsync, which throws if the
        ' worker is still busy; since the timer is rearmed only on completion, runs never overlap.
        tmr_Registration.Enabled = False
        Update_available = False
        bkw_Registration.RunWorkerAsync()
    End Sub
#End Region
    Private Sub RemoteSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteSupportToolStripMenuItem.Click
        If File.Exists(Application.StartupPath + "\RemoteSupport.exe") Then
            Process.Start(Application.StartupPath + "\RemoteSupport.exe")
        Else
            MessageBox.Show("Remote support application is not available.", Module1.msgtk, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Try
            ' StopServer.bat runs hidden and, with Wait True and timeout -1, this handler blocks
            ' until it finishes; a failure to run it is ignored.
            Shell(Application.StartupPath & "\StopServer.bat", AppWinStyle.Hide, True, -1)
        Catch ex As Exception
        End Try
        Try
            NotifyIcon1.Dispose()
            ' The tray icon is removed and the "http" remoting channel unregistered; errors from
            ' either are ignored.
            System.Runtime.Remoting.Channels.ChannelServices.UnregisterChannel(System.Runtime.Remoting.Channels.ChannelServices.GetChannel("http"))
        Catch ex As Exception
        End Try
        Dim prc As Process
        Dim prcList As Process()
        Try
            ' Targets every process named COSTSRV, which includes this one when it runs under that
            ' name.
            prcList = Process.GetProcessesByName("COSTSRV")
            For Each prc In prcList
                ' CloseMainWindow only posts a close request and HasExited is read at once, so any
                ' process that has not exited by then is killed.
                prc.CloseMainWindow()
                If Not prc.HasExited Then
                    prc.Kill()
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frm_Splash_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub AboutUsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutUsToolStripMenuItem.Click
        ' Shows the about box modally over the hidden splash.
        Dim fAbout As New frm_About
        fAbout.ShowDialog()
    End Sub
    Private Sub ClientListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientListToolStripMenuItem.Click
        ' Each click opens a new non-modal window after SendOption, so repeated clicks open
        ' several; the backup and restore items below follow the same pattern.
        Dim fServer As New frm_Server
        fServer.SendOption()
        fServer.Show()
    End Sub
    Private Sub BackupDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupDataToolStripMenuItem.Click
        Dim fServer As New frm_Backuprestore
        fServer.SendOption()
        fServer.Show()
    End Sub

    Private Sub RestoreDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreDataToolStripMenuItem.Click
        Dim fServer As New frm_restoredataBase
        fServer.SendOption()
        fServer.Show()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        ' Runs the helper's menu registration UI; the item is visible only when
        ' Update_Registration or bkw_Registration has revealed it.
        Dim clsREg As New Brasatia.Web.WebUtil.ClsMain
        clsREg.ShowRegisterMultiUserMnu()
        clsREg = Nothing
    End Sub

End Class
