Namespace Global.WebControlCS

    Public Class ClsZip32

        ''' <summary>
        ''' Extracts the files of the zip into the folder, overwriting; True when extracted. A file
        ''' that is not a zip extracts nothing and gives False.
        ''' </summary>
        Public Function DecompressZipSell32(ByVal zipFile As String, ByVal folder As String) As Boolean
            Try
                Using zip As IO.Compression.ZipArchive = IO.Compression.ZipFile.OpenRead(zipFile)
                    For Each entry As IO.Compression.ZipArchiveEntry In zip.Entries
                        ' Only the file name is kept, so no entry can land outside the folder.
                        If entry.Name <> "" Then
                            IO.Compression.ZipFileExtensions.ExtractToFile(entry, folder.TrimEnd("\"c, "/"c) & "\" & entry.Name, True)
                        End If
                    Next
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
