''' <summary>
''' While in use, closes every modal form that opens on this thread (Mono's MessageBox is a Form
''' in Application.OpenForms) and keeps what each one said, so no dialog hangs a test.
''' </summary>
Friend NotInheritable Class DialogCloser
    Implements IDisposable

    Public ReadOnly Said As New List(Of String)
    ''' <summary>When set, the next file dialog is answered with this file name instead of closed.</summary>
    Public SaveAs As String
    Private ReadOnly tmr As New Timer

    Public Sub New()
        tmr.Interval = 50
        AddHandler tmr.Tick, AddressOf CloseModal
        tmr.Start()
    End Sub

    Private Sub CloseModal(ByVal sender As Object, ByVal e As EventArgs)
        Dim open As New List(Of Form)
        For Each frm As Form In Application.OpenForms
            open.Add(frm)
        Next
        For Each frm As Form In open
            If frm.Modal Then
                Dim owner As Object = Member(frm, "owner")
                If SaveAs IsNot Nothing AndAlso TypeOf owner Is FileDialog Then
                    CType(Member(owner, "fileNameComboBox"), ComboBox).Text = SaveAs
                    frm.BeginInvoke(New MethodInvoker(AddressOf CType(Member(owner, "openSaveButton"), Button).PerformClick))
                    SaveAs = Nothing
                    Continue For
                End If
                Said.Add(frm.GetType().Name & ": " & MessageText(frm))
                frm.Close()
            End If
        Next
    End Sub

    ''' <summary>A private field of Mono's Windows Forms, Nothing where there is none.</summary>
    Private Shared Function Member(ByVal target As Object, ByVal name As String) As Object
        Dim t As Type = target.GetType()
        Do Until t Is Nothing
            Dim field As Reflection.FieldInfo = t.GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If field IsNot Nothing Then Return field.GetValue(target)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    ''' <summary>The message of a Mono message box; the caption of any other form.</summary>
    Private Shared Function MessageText(ByVal frm As Form) As String
        Dim text As Object = Member(frm, "msgbox_text")
        If text Is Nothing Then Return frm.Text
        Return CStr(text)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        tmr.Dispose()
    End Sub

End Class

''' <summary>
''' Screens and steps behind the licence, opened directly: the licence check itself is never
''' passed.
''' </summary>
Public Class LicenceTests
    Implements IDisposable

    Private Const LimitMessage As String = "MessageBoxForm: You are eligible to select 0 no of system."

    ''' <summary>Application.StartupPath is the test host's folder: leave nothing behind there.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each name As String In {"\ClientUsers.xml", "\ServerStart.log", "\ServerError.log"}
            If File.Exists(Application.StartupPath & name) Then File.Delete(Application.StartupPath & name)
        Next
        If Directory.Exists(Application.StartupPath & "\Temp") Then Directory.Delete(Application.StartupPath & "\Temp", True)
    End Sub

    ''' <summary>Opens Client List as the tray menu does.</summary>
    Private Shared Function OpenClientList(ByVal storedCodes As String) As frm_Server
        Assert.True(New Brasatia.Web.WebUtil.ClsMain().SaveUserInfo(storedCodes))
        Dim frm As New frm_Server
        frm.SendOption()
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function Listed(ByVal frm As frm_Server) As String()
        Dim texts As New List(Of String)
        For Each item As ListViewItem In frm.lvwsystem.Items
            texts.Add(item.Text & If(item.Checked, " (ticked)", ""))
        Next
        Return texts.ToArray()
    End Function

    <Fact>
    Public Sub ClientList_ListsTheStoredCodes_AndRefusesATickPastTheLimit()
        Using closer As New DialogCloser
            Dim frm As frm_Server = OpenClientList("<USERCODE>pc-one</USERCODE><USERCODE> </USERCODE><USERCODE>PC-TWO</USERCODE>")
            Try
                Assert.Equal({"PC-ONE", "PC-TWO"}, Listed(frm))

                ' The registration allows no users, so any tick is one past the limit.
                frm.lvwsystem.Items(1).Checked = True
                Application.DoEvents()
                Assert.Equal({"PC-ONE", "PC-TWO"}, Listed(frm))
                Assert.Equal({LimitMessage}, closer.Said.ToArray())
            Finally
                frm.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ClientList_Add_PutsANewNameInUpperCase_AndIgnoresEmptyAndRepeatedOnes()
        Using closer As New DialogCloser
            Dim frm As frm_Server = OpenClientList("<USERCODE>PC-ONE</USERCODE>")
            Try
                frm.txt_systemname.Text = "  pc-new "
                frm.Button2.PerformClick()
                Assert.Equal({"PC-ONE", "PC-NEW"}, Listed(frm))
                Assert.Equal("", frm.txt_systemname.Text)
                ' Add ticks the new name too, which the limit refuses.
                Assert.Equal({LimitMessage}, closer.Said.ToArray())

                frm.txt_systemname.Text = "Pc-One"
                frm.Button2.PerformClick()
                frm.txt_systemname.Text = "   "
                frm.Button2.PerformClick()
                Assert.Equal({"PC-ONE", "PC-NEW"}, Listed(frm))
            Finally
                frm.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ClientList_GetSystem_ListsThisMachine_ThenTheStoredCodesNotFound_AsLastApplied()
        Dim host As String = System.Net.Dns.GetHostName().ToUpper()
        Using closer As New DialogCloser
            Dim frm As frm_Server = OpenClientList("<USERCODE>pc-away</USERCODE><USERCODE>" & host.ToLower() & "</USERCODE>")
            Try
                frm.btn_getsystem.PerformClick()
                ' The stored code that names this machine is ticked, and the limit refuses it.
                Assert.Equal({host, "PC-AWAY"}, Listed(frm))
                Assert.Equal({LimitMessage}, closer.Said.ToArray())

                ' Nothing is ticked, so Apply stores an empty list, which the next listing uses.
                frm.btn_ApplySetting.PerformClick()
                frm.btn_getsystem.PerformClick()
                Assert.Equal({host}, Listed(frm))
                Assert.Equal({LimitMessage, "MessageBoxForm: Server Setting has been successfully updated."}, closer.Said.ToArray())
            Finally
                frm.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub GetProxySettings_ReadsTheStoredSettings_AndGivesEmptyValuesWithoutThem()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "costsrv-proxy-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Dim host As String = "x", user As String = "x", password As String = "x"
            Dim port As Integer = 1
            GetProxySettings(folder, host, port, user, password)
            Assert.Equal({"", "0", "", ""}, {host, CStr(port), user, password})

            File.WriteAllText(Path.Combine(folder, "Proxy.xml"), "<PROXY><HOST>proxy.local</HOST><PORT>3128</PORT><USER>ann</USER><PASSWORD>secret</PASSWORD></PROXY>")
            GetProxySettings(folder, host, port, user, password)
            Assert.Equal({"proxy.local", "3128", "ann", "secret"}, {host, CStr(port), user, password})

            File.WriteAllText(Path.Combine(folder, "Proxy.xml"), "<PROXY><HOST>proxy.local")
            GetProxySettings(folder, host, port, user, password)
            Assert.Equal({"", "0", "", ""}, {host, CStr(port), user, password})
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Exit_ReleasesTheRemotingChannelThatTheStartRegistered()
        intiConn()
        Assert.NotNull(Runtime.Remoting.Channels.ChannelServices.GetChannel("http"))
        Using splash As New frm_Splash
            GetType(frm_Splash).GetMethod("ExitToolStripMenuItem_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(splash, {Nothing, EventArgs.Empty})
        End Using
        Assert.Null(Runtime.Remoting.Channels.ChannelServices.GetChannel("http"))
    End Sub

    Private Shared Function OfflineDays() As Double
        Return CDbl(New WCARDALC.CompanyMaster().GetRegistrationInformation().Tables("RegistrationInfo").Rows(0)("RegDays"))
    End Function

    <Fact>
    Public Sub OfflineCheck_AddsADayEachRun_AndAt30DaysShowsTheNoticeAndCloses()
        TestDb.Reset()
        Try
            Dim splash As New frm_Splash
            ' tmr_Exit ends the process when it ticks; here it is only watched.
            splash.tmr_Exit.Interval = 3600000
            Dim work As Reflection.MethodInfo = GetType(frm_Splash).GetMethod("bkw_Registration_DoWork", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Using closer As New DialogCloser
                ' No machine has the internet, so the check takes its offline branch: the first
                ' run inserts the count, later runs update it.
                work.Invoke(splash, {splash.bkw_Registration, New ComponentModel.DoWorkEventArgs(Nothing)})
                Assert.Equal(1.0, OfflineDays())
                Assert.True(New WCARDALC.CompanyMaster().InsertRegistrationInfo("UPDATE RegistrationInfo SET RegDays = 28"))
                work.Invoke(splash, {splash.bkw_Registration, New ComponentModel.DoWorkEventArgs(Nothing)})
                Assert.Equal(29.0, OfflineDays())
                Assert.Equal(1, New WCARDALC.CompanyMaster().GetRegistrationInformation().Tables("RegistrationInfo").Rows.Count)
                Assert.False(splash.tmr_Exit.Enabled)
                Assert.Empty(closer.Said)

                work.Invoke(splash, {splash.bkw_Registration, New ComponentModel.DoWorkEventArgs(Nothing)})
                Assert.Equal(30.0, OfflineDays())
                Assert.True(splash.tmr_Exit.Enabled)
                Assert.Single(closer.Said)
                Assert.StartsWith("frm_RegNetAvailable:", closer.Said(0))
            End Using
            splash.tmr_Exit.Enabled = False
            splash.Dispose()
        Finally
            TestDb.RemoveFolders()
        End Try
    End Sub

End Class
