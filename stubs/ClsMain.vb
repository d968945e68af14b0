' Stands in for the maker's licensing library, Brasatia.Web.WebUtil.ClsMain (not available).
' It never registers: no key is made and none passes. The user list and the registration date
' are stored for real.

Namespace Brasatia.Web.WebUtil

    Public Class ClsMain

        Private Const UserFileName As String = "ClientUsers.xml"
        Private Const RgdDateFileName As String = "RgdDate.dat"
        Private Const NoticeText As String = "This copy of the Costing Server can't be registered: its licensing library is a stand-in that registers no key."

        Public Function CheckSettingsMultiUser(ByVal actKey As String) As Boolean
            Return False
        End Function

        Public Function GetIsRegister() As Boolean
            Return False
        End Function

        Public Function GetActKeyMultiUser() As String
            Return ""
        End Function

        Public Function GetCDKeyStrMultiUser(ByRef email As String, ByRef company As String, ByRef address As String) As String
            email = ""
            company = ""
            address = ""
            Return ""
        End Function

        Public ReadOnly Property Get_CDKey() As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property Get_RegID() As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property Get_CDID() As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property NoofUsers() As Integer
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property IsActivate2012() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2013() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2014() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2015() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2016() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2017() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2018() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2019() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2020() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2021() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2022() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2023() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2024() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2025() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsActivate2026() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Sub ShowRegisterMultiUser()
            MessageBox.Show(NoticeText, "Costing Server", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Public Sub ShowRegisterMultiUserMnu()
            MessageBox.Show(NoticeText, "Costing Server", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Stores the client user codes, given as a run of USERCODE elements, in a file in the
        ''' program's folder. False when the text is not well-formed or can't be written.
        ''' </summary>
        Public Function SaveUserInfo(ByVal xml As String) As Boolean
            Try
                Dim doc As New Xml.XmlDocument
                doc.LoadXml("<USERS>" & xml & "</USERS>")
                doc.Save(Path.Combine(Application.StartupPath, UserFileName))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Hands back the stored USERCODE elements inside one USERS root element (an empty root
        ''' when none are stored) and returns the number of users the registration allows.
        ''' </summary>
        Public Function GetUserInfo(ByRef xml As String) As Integer
            Dim codes As String = ""
            Try
                Dim file As String = Path.Combine(Application.StartupPath, UserFileName)
                If IO.File.Exists(file) Then
                    Dim doc As New Xml.XmlDocument
                    doc.Load(file)
                    For Each node As Xml.XmlNode In doc.GetElementsByTagName("USERCODE")
                        codes = codes & node.OuterXml
                    Next
                End If
            Catch ex As Exception
                codes = ""
            End Try
            xml = "<USERS>" & codes & "</USERS>"
            Return NoofUsers
        End Function

        Public Function SaveRgdDate(ByVal folder As String, ByVal rgdDate As String) As Boolean
            Try
                IO.File.WriteAllText(Path.Combine(folder, RgdDateFileName), rgdDate)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' The stored registration date as a number; 0 when none is stored.
        ''' </summary>
        Public Function GetRgdDate(ByVal folder As String) As Long
            Try
                Dim file As String = Path.Combine(folder, RgdDateFileName)
                If IO.File.Exists(file) Then
                    Return CLng(Val(IO.File.ReadAllText(file)))
                End If
            Catch ex As Exception
            End Try
            Return 0
        End Function

    End Class

End Namespace
