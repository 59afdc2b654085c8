Public Class Form7
    Inherits Form

    ' The song name to search for, set by Form1's 查找 and 本地查找.
    Friend chg As String
    Friend WithEvents Timer3 As New System.Windows.Forms.Timer
End Class
