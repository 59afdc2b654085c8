''' <summary>
''' Asked by ToolStripButton5 while closing is set to ask: exit, hide to the tray, or cancel.
''' </summary>
Public Class Dialog1
    Inherits Form

    Friend WithEvents Button1 As New Button With {.Text = "退出", .Location = New Point(12, 40), .Size = New Size(75, 23)}
    Friend WithEvents Button2 As New Button With {.Text = "最小化到托盘", .Location = New Point(93, 40), .Size = New Size(90, 23)}
    Friend WithEvents Button3 As New Button With {.Text = "取消", .Location = New Point(189, 40), .Size = New Size(75, 23)}

    Public Sub New()
        Text = "关闭随我"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(276, 75)
        ' Esc clicks Button3, which only closes this dialog and leaves Form1 as it was.
        CancelButton = Button3
        Controls.Add(New Label With {.Text = "要退出随我，还是最小化到托盘？", .Location = New Point(12, 12), .AutoSize = True})
        Controls.AddRange({Button1, Button2, Button3})
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' The dialog closes itself first, then closes the Form1 default instance, which is the
        ' main window.
        Close()
        Form1.Close()
    End Sub

    ''' <summary>
    ''' Hides Form1 to the tray: it leaves the taskbar, becomes invisible and NotifyIcon1 is shown,
    ''' so NotifyIcon1_DoubleClick or the tray menu can bring it back.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Close()
        Form1.ShowInTaskbar = False
        Form1.Visible = False
        Form1.NotifyIcon1.Visible = True
        ' Opacity is set back to fully opaque while the window is hidden.
        Form1.Opacity = 1
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Close()
    End Sub
End Class
