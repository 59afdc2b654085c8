''' <summary>
''' 关于随我: the program's title, version and description.
''' </summary>
Public Class AboutBox1
    Inherits Form

    Friend WithEvents OKButton As New Button With {.Text = "确定", .Location = New Point(190, 100), .Size = New Size(75, 23)}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(280, 135)
        ' Setting CancelButton makes the Esc key click OKButton, so Esc closes the box just as the
        ' button does.
        CancelButton = OKButton
        Dim info = My.Application.Info
        Text = "关于 " & info.Title
        ' The title, version and description come from the application's assembly information, and
        ' vbCrLf puts each on its own line.
        Controls.Add(New Label With {.Text = info.Title & vbCrLf & "版本 " & info.Version.ToString & vbCrLf & info.Description, .Location = New Point(12, 12), .Size = New Size(256, 80)})
        Controls.Add(OKButton)
    End Sub

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OKButton.Click
        Close()
    End Sub
End Class
