''' <summary>
''' The backup file that the Restore screen reads back (see the backup format in DESIGN.md).
''' </summary>
Partial Module Module1

    ''' <summary>
    ''' Writes the zip for the given companies: temp.s_20.temp (tables tempassessee and detailzem,
    ''' with schema) and temp.xml (itemID and com_id of each company). True when written. A name
    ''' without an extension, such as the company's data path that the Backup screen suggests,
    ''' gets ".zip".
    ''' </summary>
    Public Function ZipFiles(ByVal fileName As String, ByVal clients As List(Of ClientBackup)) As Boolean
        If IO.Path.GetExtension(fileName) = "" Then fileName &= ".zip"
        Dim data As New DataSet("temp")
        Dim assessee As DataTable = data.Tables.Add("tempassessee")
        assessee.Columns.Add("ترقيمย่อzemmon", GetType(Integer))
        assessee.Columns.Add("com_id", GetType(Integer))
        assessee.Columns.Add("com_engname", GetType(String))
        assessee.Columns.Add("zemaddre", GetType(String))
        assessee.Columns.Add("itmefindzem", GetType(Integer))
        Dim detail As DataTable = data.Tables.Add("detailzem")
        detail.Columns.Add("findofzemdetailzem", GetType(Integer))
        detail.Columns.Add("anycode", GetType(String))
        detail.Columns.Add("anymeaning", GetType(String))
        Dim items As New DataSet("temp")
        Dim item As DataTable = items.Tables.Add("item")
        item.Columns.Add("itemID", GetType(Integer))
        item.Columns.Add("com_id", GetType(Integer))
        Try
            For Each client As ClientBackup In clients
                Dim rows As DataRowCollection = WCARDALC.DbAccess.Fill("Company", "SELECT c.com_id, c.com_engname, c.com_name, l.LoginName, l.LoginPassword FROM Company c LEFT JOIN AsseesseeLogin a ON a.com_id = c.com_id LEFT JOIN Login l ON l.LoginID = a.LoginID WHERE c.com_id = @p0", client.CompId).Tables(0).Rows
                If rows.Count = 0 Then Continue For
                Dim n As Integer = assessee.Rows.Count + 1
                assessee.Rows.Add(n, rows(0)("com_id"), rows(0)("com_engname"), rows(0)("com_name"), n)
                item.Rows.Add(n, rows(0)("com_id"))
                For Each row As DataRow In rows
                    If Not IsDBNull(row("LoginName")) Then detail.Rows.Add(n, row("LoginName"), row("LoginPassword"))
                Next
            Next
            If IO.File.Exists(fileName) Then IO.File.Delete(fileName)
            Using zip As IO.Compression.ZipArchive = IO.Compression.ZipFile.Open(fileName, IO.Compression.ZipArchiveMode.Create)
                Using entry As IO.Stream = zip.CreateEntry("temp.s_20.temp").Open()
                    data.WriteXml(entry, XmlWriteMode.WriteSchema)
                End Using
                Using entry As IO.Stream = zip.CreateEntry("temp.xml").Open()
                    items.WriteXml(entry, XmlWriteMode.WriteSchema)
                End Using
            End Using
            Return True
        Catch ex As Exception
            ev_DbErrorLog("Backup failed " & ex.Message)
            Return False
        End Try
    End Function

End Module
