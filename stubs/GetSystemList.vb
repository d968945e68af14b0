' Stands in for WebUtilCs.GetSystemList, Windows domain browsing (not available here).
' It lists the machines this machine can name: its own host name.
Namespace WebUtilCs

    Public Class GetSystemList

        Public Function ListOfCompOfAllDomain() As ArrayList
            Dim list As New ArrayList
            list.Add(System.Net.Dns.GetHostName().ToUpper())
            Return list
        End Function

    End Class

End Namespace
