' Lets the user pick which network systems get a user slot, capped at the count returned by
' ClsMain.GetUserInfo. SendOption fills the stored USERCODE list and that count. Load then shows
' the stored codes unticked. Get system replaces the list with the network scan, ticks the stored
' codes it finds and appends the rest. Apply saves the ticked names, reads them back and passes
' count and list to the registration store. ItemCheck and ItemChecked enforce the cap throughout.
Imports System.Threading

Public Class frm_Server

    Private Delegate Sub SetStatus()
    ''' <summary>
    ''' Tick limit used by ItemCheck and ItemChecked; a value of 0 refuses every tick.
    ''' </summary>
    Private iNoofUser As Integer
    ''' <summary>
    ''' Stays empty until SendOption runs; the load and scan steps both parse it with LoadXml.
    ''' </summary>
    Private sUserList As String = ""
    Private bLoadSetting As Boolean = False

    Public ReadOnly Property LoadSetting() As Boolean
        Get
            Return bLoadSetting
        End Get

    End Property
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub SendOption()
        sUserList = ""
        Dim ui As New Brasatia.Web.WebUtil.ClsMain
        iNoofUser = ui.GetUserInfo(sUserList)
        ui = Nothing
    End Sub

    Private Sub frm_Server_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xml = New Xml.XmlDocument()
        ' sUserList and iNoofUser are filled by SendOption (and again by Apply), so it must run
        ' before the form is shown.
        xml.LoadXml(sUserList)
        Dim userlist As Xml.XmlNodeList = xml.GetElementsByTagName("USERCODE")
        lvwsystem.Items.Clear()
        ' Blank codes are skipped, but kept codes are only uppercased, not trimmed: " pc01"
        ' appears as " PC01".
        For i As Integer = 0 To userlist.Count - 1
            If userlist(i).InnerText.ToUpper.Trim.Length > 0 Then
                Dim oli As ListViewItem = lvwsystem.Items.Add(userlist(i).InnerText.ToUpper)
                oli.Checked = False
            End If
        Next
    End Sub

    Private Sub frm_Server_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub ListNetworkSystems()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim gsl As New WebUtilCs.GetSystemList
            Dim al As ArrayList = gsl.ListOfCompOfAllDomain()

            ' If the first scan returns nothing, it waits 3 seconds and retries once; DoEvents
            ' lets queued window messages run between the two calls.
            If al.Count = 0 Then
                Thread.Sleep(3000)
                Application.DoEvents()
                al = gsl.ListOfCompOfAllDomain()
            End If

            ' Clearing drops the load-time entries, so the stored codes are re-matched against the
            ' scan below.
            lvwsystem.Items.Clear()
            For i As Integer = 0 To al.Count - 1
                lvwsystem.Items.Add(al(i))
            Next

            Me.Cursor = Cursors.Default
            gsl = Nothing

            Dim bFound As Boolean = False
            Dim j As Integer = 0
            Dim xml = New Xml.XmlDocument()
            xml.LoadXml(sUserList)
            Dim userlist As Xml.XmlNodeList = xml.GetElementsByTagName("USERCODE")


            For i As Integer = 0 To userlist.Count - 1
                bFound = False
                For j = 0 To lvwsystem.Items.Count - 1
                    ' Matching ignores case. Each tick raises ItemCheck, so once the limit is
                    ' reached, further matches are refused with a message.
                    If userlist(i).InnerText.ToUpper = lvwsystem.Items(j).Text.ToUpper Then
                        lvwsystem.Items(j).Checked = True
                        bFound = True
                        Exit For
                    End If
                Next

                If Not bFound Then
                    If userlist(i).InnerText.ToUpper.Trim.Length > 0 Then
                        lvwsystem.Items.Add(userlist(i).InnerText.ToUpper)
                        ' After a full inner loop j equals the old item count, which is the new
                        ' item's index: with 5 scanned items, j is 5.
                        lvwsystem.Items(j).Checked = False
                    End If
                End If
            Next

        Catch ex As Exception
            ' Restores the cursor here because the reset after the scan is skipped when an
            ' exception is thrown.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Msg.Inf, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        
    End Sub
    
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If txt_systemname.Text.Trim = "" Then Exit Sub

        Dim lp As Integer = 0
        For lp = 0 To lvwsystem.Items.Count - 1
            ' Duplicates are found without regard to case; a duplicate only clears the text box.
            If lvwsystem.Items(lp).Text.ToUpper = txt_systemname.Text.ToUpper.Trim Then
                txt_systemname.Text = ""
                Exit Sub
            End If
        Next
        lvwsystem.Items.Add(txt_systemname.Text.Trim.ToUpper)
        ' After a full loop, lp points at the item just added. ItemCheck may still refuse the
        ' tick.
        lvwsystem.Items(lp).Checked = True
        txt_systemname.Text = ""
    End Sub

    Private Sub btn_ApplySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ApplySetting.Click
        Dim ui As New Brasatia.Web.WebUtil.ClsMain
        Dim xml = ""
        For i As Integer = 0 To lvwsystem.Items.Count - 1
            If lvwsystem.Items(i).Checked Then
                ' Ticked items become adjacent elements with no enclosing root: A and B give
                ' "<USERCODE>A</USERCODE><USERCODE>B</USERCODE>".
                xml = xml & "<USERCODE>" & lvwsystem.Items(i).Text & "</USERCODE>"
            End If
        Next

        ' When saving reports failure, nothing is reloaded and no message is shown.
        If ui.SaveUserInfo(xml) Then
            Dim sysreg As New WCARDALC.ApplicationRegistration_DALC
            sUserList = ""
            ' The list and the user count are read back after saving, so the registration records
            ' and a later get system use what was stored.
            iNoofUser = ui.GetUserInfo(sUserList)

            ' The stored count comes from ui.NoofUsers, not from iNoofUser.
            sysreg.SetNoofUser(ui.NoofUsers)
            sysreg.SetUserList(sUserList)
            sysreg = Nothing

            MessageBox.Show("Server Setting has been successfully updated.", Msg.Inf, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ui = Nothing
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    
    Private Sub lvwsystem_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvwsystem.ItemChecked
        ' Mono's ListView keeps a tick that ItemCheck refused, so it is taken back here. On .NET a
        ' refused tick never gets this far.
        If e.Item.Checked And lvwsystem.CheckedItems.Count > iNoofUser Then
            e.Item.Checked = False
        End If
    End Sub

    Private Sub lvwsystem_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lvwsystem.ItemCheck
        ' CheckedItems does not yet include the item being changed, hence the +1. With a limit of
        ' 3, a fourth tick gives 4 > 3 and is refused, while a third gives 3 > 3 and passes.
        ' Unticking is never blocked.
        If ((lvwsystem.CheckedItems.Count + 1) > iNoofUser) Then
            If e.NewValue = CheckState.Checked Then
                Dim res As DialogResult = MessageBox.Show("You are eligible to select " & iNoofUser & " no of system.", Msg.Inf, MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.NewValue = CheckState.Unchecked
            End If
        End If
    End Sub

    Private Sub btn_getsystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_getsystem.Click
        ' DoEvents before and after the blocking scan lets pending painting and input be handled.
        Application.DoEvents()
        ListNetworkSystems()
        Application.DoEvents()
    End Sub
End Class
