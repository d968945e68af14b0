''' <summary>
''' Licence state recorded at start (frm_Splash.Update_Registration) and the start-up helpers
''' around it: logs, single instance, proxy settings, file check and the remoting channel.
''' </summary>
Partial Module Module1

    Public Registered_Costing As Boolean
    Public Reg_NoofUsers As Integer
    Public Activate2012 As Boolean
    Public Activate2013 As Boolean
    Public Activate2014 As Boolean
    Public Activate2015 As Boolean
    Public Activate2016 As Boolean
    Public Activate2017 As Boolean
    Public Activate2019 As Boolean
    Public Activate2020 As Boolean
    Public Activate2021 As Boolean
    Public Activate2022 As Boolean
    Public Activate2023 As Boolean
    Public Activate2024 As Boolean
    Public Activate2025 As Boolean
    Public Activate2026 As Boolean
    Public CD_Key As String = ""
    ''' <summary>
    ''' The registration date as the licensing library gives it: a number (days of the licence
    ''' period), 0 when unknown.
    ''' </summary>
    Public Rgd_Date As Long

    Private ReadOnly LogLock As New Object

    ''' <summary>
    ''' Errors go to ServerError.log in the program's folder; it is kept across starts.
    ''' </summary>
    Public Sub ev_DbErrorLog(ByVal message As String)
        WriteLog(Application.StartupPath & "\ServerError.log", message)
    End Sub

    ''' <summary>
    ''' Progress of the start and the registration checks goes to ServerStart.log in the program's
    ''' folder; each start deletes it.
    ''' </summary>
    Public Sub ev_DbSuccessLog(ByVal message As String)
        WriteLog(Application.StartupPath & "\ServerStart.log", message)
    End Sub

    Private Sub WriteLog(ByVal fileName As String, ByVal message As String)
        Try
            SyncLock LogLock
                IO.File.AppendAllText(fileName, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "  " & message & Environment.NewLine)
            End SyncLock
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True when another COSTSRV process is running.
    ''' </summary>
    Public Function PrevInstance() As Boolean
        Dim intOwnId As Integer = Process.GetCurrentProcess().Id
        For Each prc As Process In Process.GetProcessesByName("COSTSRV")
            If prc.Id <> intOwnId Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Reads the proxy settings stored in Proxy.xml in the folder given, e.g.
    ''' &lt;PROXY&gt;&lt;HOST&gt;proxy.local&lt;/HOST&gt;&lt;PORT&gt;3128&lt;/PORT&gt;&lt;USER&gt;&lt;/USER&gt;&lt;PASSWORD&gt;&lt;/PASSWORD&gt;&lt;/PROXY&gt;.
    ''' Without the file, or with one that can't be read, every value is empty (port 0).
    ''' </summary>
    Public Sub GetProxySettings(ByVal path As String, ByRef host As String, ByRef port As Integer, ByRef user As String, ByRef password As String)
        host = ""
        port = 0
        user = ""
        password = ""
        Dim strFile As String = path & "\Proxy.xml"
        If Not IO.File.Exists(strFile) Then Exit Sub
        Try
            Dim doc As New Xml.XmlDocument
            doc.Load(strFile)
            host = ProxyValue(doc, "HOST")
            port = CInt(Val(ProxyValue(doc, "PORT")))
            user = ProxyValue(doc, "USER")
            password = ProxyValue(doc, "PASSWORD")
        Catch ex As Exception
            host = ""
            port = 0
            user = ""
            password = ""
        End Try
    End Sub

    Private Function ProxyValue(ByVal doc As Xml.XmlDocument, ByVal name As String) As String
        Dim node As Xml.XmlNode = doc.SelectSingleNode("/PROXY/" & name)
        If node Is Nothing Then Return ""
        Return node.InnerText.Trim()
    End Function

    ''' <summary>
    ''' True when all three files stand in the folder.
    ''' </summary>
    Public Function VerifyIntegrateFileNameString(ByVal file1 As String, ByVal file2 As String, ByVal file3 As String, ByVal folder As String) As Boolean
        Return IO.File.Exists(folder & "\" & file1) And IO.File.Exists(folder & "\" & file2) And IO.File.Exists(folder & "\" & file3)
    End Function

    ''' <summary>
    ''' The number of users the registration allows.
    ''' </summary>
    Public Function MultipleUser() As Integer
        Dim clsReg As New Brasatia.Web.WebUtil.ClsMain
        Return clsReg.NoofUsers
    End Function

    ''' <summary>
    ''' True when the registration recorded at start is in force and allows at least n users.
    ''' </summary>
    Public Function IsRegistered(ByVal n As Integer) As Boolean
        Return Registered_Costing And Reg_NoofUsers >= n
    End Function

    ''' <summary>
    ''' Registers the remoting HttpChannel on the port that frm_Splash's Exit unregisters
    ''' (the number of users). A channel already registered is left as it is.
    ''' </summary>
    Public Sub intiConn()
        Try
            System.Runtime.Remoting.Channels.ChannelServices.RegisterChannel(New System.Runtime.Remoting.Channels.Http.HttpChannel(MultipleUser()), False)
        Catch ex As Exception
            ev_DbErrorLog("Error in registering channel " & ex.Message)
        End Try
    End Sub

End Module
