' Module-wide globals shared by forms. They hold theme, colour and icon choices taken from
' Globalization defaults, permission flags for each action, a tab count, a file name, and the
' current user id.
Option Explicit On
Module xclsV
    Public ThemeN As FormResizer.ThemeType = Globalization.DefaultThemeState
    Public ButtonColor As Integer = Globalization.DefautColor
    Public AppColor As Integer = Globalization.DefautAppColor
    Public AppIconImage As Integer = Globalization.DefautAppIconImage
    Public SelectedName As String


    ''' <summary>
    ''' All action permissions start False, so each action stays off until code sets its flag.
    ''' </summary>
    Public IsAddNew As Boolean = False
    Public IsEdit As Boolean = False
    Public IsDelete As Boolean = False
    Public IsSearch As Boolean = False
    Public IsFilter As Boolean = False
    Public IsReports As Boolean = False
    Public IsPrint As Boolean = False
    Public IsExport As Boolean = False
    Public IsImport As Boolean = False
    Public IsPermission As Boolean = False
    Public IsChangePassword As Boolean = False
    Public IsResetPassword As Boolean = False
    Public IsCopy As Boolean = False
    Public IsDuplicate As Boolean = False
    Public IsUnlock As Boolean = False

    ''' <summary>
    ''' Starts at 10 tabs and the file name "clients"; UserId starts at zero.
    ''' </summary>
    Public NoofTab As Integer = 10
    Public FileNamePath As String = "clients"
    Public UserId As Long
End Module
