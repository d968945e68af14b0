''' <summary>
''' Told at start when the registration can't stand: callers fill lbl_CDKey and lbl_RedID and
''' pick the message with SendOption.
''' </summary>
Public Class frm_Duplicate

    ''' <summary>
    ''' 1: the registration is in use on another computer; 2: the CD key is not valid; 3: the
    ''' licence is a duplicate.
    ''' </summary>
    Public Sub SendOption(ByVal n As Integer)
        Select Case n
            Case 1
                lbl_Message.Text = "This registration is in use on another computer. The Costing Server will now close."
            Case 2
                lbl_Message.Text = "The CD key is not valid. The Costing Server will now close."
            Case 3
                lbl_Message.Text = "This licence is a duplicate: the CD key is registered more than once. The Costing Server will now close."
        End Select
    End Sub

End Class
