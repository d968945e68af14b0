Namespace Global.WebControl

    ''' <summary>
    ''' TextBox that takes EnterFocusColor and EnterForeColor while it has the focus and
    ''' LeaveFocusColor and LeaveForeColor when it loses it. The other settings are only held.
    ''' </summary>
    Public Class WebTextBox
        Inherits TextBox

        ''' <summary>
        ''' Each of these three enums has a single member, so AutoFormat, InputType and Precision
        ''' have just one named value to take.
        ''' </summary>
        Public Enum AUTOFORMAT_SETTINGS
            NONE
        End Enum

        Public Enum INPUTTYPES_SETTINGS
            ALL
        End Enum

        Public Enum PRECISION_SETTINGS
            NONE
        End Enum

        Public Property AutoFormat As AUTOFORMAT_SETTINGS = AUTOFORMAT_SETTINGS.NONE
        Public Property Backcolor1 As Color = Color.White
        Public Property ConnectToListView As Boolean
        Public Property CustomInputTypeString As String
        ''' <summary>
        ''' EnterColor and LeaveColor are not the colours applied when focus changes; OnEnter and
        ''' OnLeave use EnterFocusColor, LeaveFocusColor and the two fore colours.
        ''' </summary>
        Public Property EnterColor As Color = Color.White
        Public Property EnterFocusColor As Color = Color.Lavender
        Public Property EnterForeColor As Color = Color.Black
        Public Property HelpString As String = ""
        Public Property InputType As INPUTTYPES_SETTINGS = INPUTTYPES_SETTINGS.ALL
        Public Property IsValidated As Boolean
        Public Property LeaveColor As Color = Color.White
        Public Property LeaveFocusColor As Color = Color.White
        Public Property LeaveForeColor As Color = Color.Black
        Public Property ListView As ListView
        Public Property MandatoryColor As Color = Color.LightGoldenrodYellow
        Public Property MandatoryField As Boolean
        Public Property Max As Long
        Public Property Min As Long
        Public Property OnEnterBackMoveFocus As Boolean = True
        Public Property OnLeftRightMoveFocus As Boolean = True
        Public Property Precision As PRECISION_SETTINGS = PRECISION_SETTINGS.NONE
        Public Property RegularExpression As String
        Public Property RegularExpressionErrorMessage As String
        Public Property SearchColumnIndex As Integer
        Public Property ShowHelp As Boolean = True
        Public Property ShowMessage As Boolean = True

        ''' <summary>
        ''' The colours are set before the base call raises Enter, so an Enter handler sees them and
        ''' can still override them.
        ''' </summary>
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            BackColor = EnterFocusColor
            ForeColor = EnterForeColor
            MyBase.OnEnter(e)
        End Sub

        ''' <summary>
        ''' Leaving always sets LeaveFocusColor and LeaveForeColor, so any BackColor or ForeColor
        ''' the box had before it first took focus is replaced, not restored. Leave handlers run
        ''' after the change.
        ''' </summary>
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            BackColor = LeaveFocusColor
            ForeColor = LeaveForeColor
            MyBase.OnLeave(e)
        End Sub
    End Class

End Namespace
