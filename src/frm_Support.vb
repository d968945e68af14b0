' Shows a support web page maximised in an embedded browser and shows the address of each page
' that finishes loading. When the support index page is loaded, the form changes the click handler
' of a matching element in a known table so that it calls the page's openNewWin with a local
' chk.html path. Button1 repeats that change for a differently labelled element. The fields url
' and urlCurr are shared by the load, navigation and button handlers, so the button only acts
' after a page has loaded or navigation has begun.
Imports FormResizer.FormResizer
Imports FormResizer.SetTheem
Public Class frm_Support
    ''' <summary>
    ''' Address opened at load, then replaced by the address of each page that finishes loading.
    ''' </summary>
    Dim url As String = "" & _
                        "https://www.lansavia.com/vecost/index.html"
    Dim urlCurr As String = ""
#Region "Form Events"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Scales the form from a 1024x768 design size, then applies the theme and button colour from
    ''' xclsV; a failure while styling buttons is ignored.
    ''' </summary>
    Sub SendOption()
        Dim FM As New FormResizer.FormResizer
        FM.ResizeForm(Me, 1024, 768)
        Dim ST As New FormResizer.SetTheem
        ST.ApplyTheme(Me, COSTSRV.xclsV.ThemeN)
        ST = Nothing
        Try
            Dim FS As New FormResizer.SetButton
            FS.SetButtonStyle(Me, COSTSRV.xclsV.ButtonColor)
            FS = Nothing

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frm_Support_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        WebBrowser1.Navigate(url)

    End Sub
    ''' <summary>
    ''' An element missing from the page makes temp Nothing, and the inner Try swallows the
    ''' resulting exception.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

        Try
            Application.DoEvents()
            Label1.Text = e.Url.ToString()
            url = e.Url.ToString()
            Try


                urlCurr = e.Url.ToString()
                If urlCurr.Trim.Length > 0 Then
                    ' Both sides are upper-cased, so the address match ignores case.
                    If urlCurr.Trim.ToUpper.Contains("https://www.lansavia.com/vecost/index.html".Trim.ToUpper) = True Then
                        Dim temp As HtmlElement = WebBrowser1.Document.GetElementById("WebWin_CallWin_CallTable")
                        For i As Integer = 0 To temp.All.Count - 1
                            If temp.All(i).InnerText.Trim.ToUpper = "Send Email".Trim.ToUpper() Then
                                ' Backslashes are doubled to fit inside a JavaScript string, so
                                ' C:\App\chk.html becomes C:\\App\\chk.html.
                                temp.All(i).SetAttribute("onclick", "openNewWin('" & (Application.StartupPath & "\chk.html").Replace("\", "\\") & "')")
                            End If
                        Next
                    End If
                End If
            Catch ex As Exception

            End Try
            urlCurr = WebBrowser1.Url.ToString()

        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Button Events"
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            If urlCurr.Trim.Length > 0 Then
                Dim temp As HtmlElement

                If urlCurr.Trim.ToUpper.Contains("https://www.lansavia.com/vecost/index.html".Trim.ToUpper) = True Then
                    temp = WebBrowser1.Document.GetElementById("WebWin_CallWin_CallTable")
                    For i As Integer = 0 To temp.All.Count - 1
                        ' Same rewrite as on load, but it looks for "Send Option" text, and it
                        ' runs only when urlCurr is non-empty.
                        If temp.All(i).InnerText.Trim.ToUpper = "Send Option".Trim.ToUpper() Then
                            temp.All(i).SetAttribute("onclick", "openNewWin('" & (Application.StartupPath & "\chk.html").Replace("\", "\\") & "')")
                        End If
                    Next
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


#End Region
#Region "Web Browser Event"
    Private Sub WebBrowser1_Navigating(sender As System.Object, e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        Try


            ' Reads WebBrowser1.Url at the moment a navigation starts.
            urlCurr = WebBrowser1.Url.ToString()

        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
