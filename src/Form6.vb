''' <summary>
''' The browser window of 打开URL, 网络浏览 and 网上搜歌.
''' </summary>
Public Class Form6
    Inherits Form

    Friend WithEvents WebBrowser1 As New WebBrowser With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "网络浏览"
        Size = New Size(800, 600)
        Controls.Add(WebBrowser1)
    End Sub
End Class
