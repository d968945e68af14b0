''' <summary>
''' The class body is empty and holds no members or handlers.
''' </summary>
Public Class frmRegExpire

End Class
