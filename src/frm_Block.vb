''' <summary>
''' Told at start when the CD key is blocked; callers fill lbl_CDID.
''' </summary>
Public Class frm_Block

End Class
