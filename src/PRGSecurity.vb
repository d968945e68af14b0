''' <summary>
''' Reads encrypted files such as copy.xml.
''' </summary>
Public NotInheritable Class PRGSecurity

    ''' <summary>
    ''' Reads the file at path and decrypts its text as frm_Splash decrypts its strings: base64,
    ''' 3DES in ECB mode, the key being the MD5 of k. Returns "" when the file is missing or can't
    ''' be decrypted.
    ''' </summary>
    Public Shared Function DecryptStr(ByVal path As String, ByVal k As String) As String
        Try
            Dim text As String = IO.File.ReadAllText(path).Trim()
            Using md As New System.Security.Cryptography.MD5CryptoServiceProvider, sp As New System.Security.Cryptography.TripleDESCryptoServiceProvider
                sp.Key = md.ComputeHash(System.Text.Encoding.ASCII.GetBytes(k))
                sp.Mode = System.Security.Cryptography.CipherMode.ECB
                Dim bd As Byte() = Convert.FromBase64String(text)
                Return System.Text.Encoding.ASCII.GetString(sp.CreateDecryptor.TransformFinalBlock(bd, 0, bd.Length))
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Class
