Namespace Global.WCARDALC

    Public Class TransferServerFileToClient

        ''' <summary>
        ''' Moves the files staged for the clients in &lt;app folder&gt;\ServerFile into the AppServer
        ''' folder; True when it moved any.
        ''' </summary>
        Public Function MoveServerFile() As Boolean
            Dim staged As String = Application.StartupPath & "\ServerFile"
            Dim moved As Boolean = False
            If Not IO.Directory.Exists(staged) Then Return False
            For Each source As String In IO.Directory.GetFiles(staged)
                Dim target As String = Application.StartupPath & "\AppServer\" & IO.Path.GetFileName(source)
                If IO.File.Exists(target) Then IO.File.Delete(target)
                IO.File.Move(source, target)
                moved = True
            Next
            Return moved
        End Function

    End Class

End Namespace
