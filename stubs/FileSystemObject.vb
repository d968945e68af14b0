' Stands in for Scripting.FileSystemObject, the Windows scripting runtime (COM).
Namespace Scripting

    Public Class FileSystemObject

        ''' <summary>
        ''' Copies the file; throws, as the original does, when the target folder is missing.
        ''' </summary>
        Public Sub CopyFile(ByVal source As String, ByVal destination As String, Optional ByVal overWriteFiles As Boolean = True)
            File.Copy(source, destination, overWriteFiles)
        End Sub

    End Class

End Namespace
