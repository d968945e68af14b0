Namespace Global.WCARDALC

    ''' <summary>
    ''' Reads the company list for the Backup and Restore screens and the unpacked backup data in
    ''' the folder given (relative to the program's folder, e.g. "\data_store").
    ''' </summary>
    Public Class BackupRestore_DALC
        Implements IDisposable

        Private ReadOnly prpFolder As String
        Private ReadOnly cn As MySqlConnector.MySqlConnection = DbAccess.Connection()

        Public Sub New()
            Me.New("")
        End Sub

        Public Sub New(ByVal folder As String)
            prpFolder = folder
        End Sub

        ''' <summary>
        ''' One table of the companies: IDGRP, DESCRP and "مسیر پایگاه" (the data folder) for
        ''' Backup; com_id, com_engname and com_name for Restore.
        ''' </summary>
        Public Function GetDataCompanyList() As DataSet
            Dim ds As New DataSet
            Dim da As New MySqlConnector.MySqlDataAdapter(DbAccess.Command(cn, "SELECT com_id AS IDGRP, com_engname AS DESCRP, CONCAT(@p0, com_id) AS `مسیر پایگاه`, com_id, com_engname, com_name FROM Company ORDER BY com_id", Application.StartupPath & "\DataFile\"))
            da.Fill(ds, "Company")
            Return ds
        End Function

        ''' <summary>
        ''' The backup's DataSet from temp.s_20.temp in the folder; Nothing when there is none.
        ''' </summary>
        Public Function GetTempDataAssessee() As DataSet
            Dim path As String = Application.StartupPath & prpFolder & "\temp.s_20.temp"
            If Not IO.File.Exists(path) Then Return Nothing
            Dim ds As New DataSet
            ds.ReadXml(path)
            If ds.Tables.Count = 0 Then Return Nothing
            Return ds
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            cn.Dispose()
        End Sub

    End Class

End Namespace
