''' <summary>
''' 关闭设置: what ToolStripButton5 does. OK writes 0 (ask), 10 (exit) or 11 (hide to the tray)
''' to jy.txt, the values Form1_Load reads.
''' </summary>
Public Class Dialog2
    Inherits Form

    Friend WithEvents RadioButton1 As New RadioButton With {.Text = "每次询问", .Location = New Point(12, 12), .AutoSize = True}
    Friend WithEvents RadioButton2 As New RadioButton With {.Text = "退出程序", .Location = New Point(12, 36), .AutoSize = True}
    Friend WithEvents RadioButton3 As New RadioButton With {.Text = "最小化到托盘", .Location = New Point(12, 60), .AutoSize = True}
    Friend WithEvents OK_Button As New Button With {.Text = "确定", .Location = New Point(12, 90), .Size = New Size(75, 23)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "取消", .Location = New Point(93, 90), .Size = New Size(75, 23)}

    Public Sub New()
        Text = "关闭设置"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(180, 125)
        ' Enter clicks OK_Button and Esc clicks Cancel_Button.
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        Controls.AddRange({RadioButton1, RadioButton2, RadioButton3, OK_Button, Cancel_Button})
    End Sub

    ''' <summary>
    ''' Copies Form1's RadioButton7, 8 and 9, which hold the current close setting, so the dialog
    ''' opens on that choice.
    ''' </summary>
    Private Sub Dialog2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        RadioButton1.Checked = Form1.RadioButton7.Checked
        RadioButton2.Checked = Form1.RadioButton8.Checked
        RadioButton3.Checked = Form1.RadioButton9.Checked
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' j stays 0 unless a branch sets it, so 每次询问 writes 0. Form1's matching radio button is
        ' checked too, so the next Load shows this choice.
        Dim j As Integer
        If RadioButton2.Checked Then
            j = 10
            Form1.RadioButton8.Checked = True
        ElseIf RadioButton3.Checked Then
            j = 11
            Form1.RadioButton9.Checked = True
        Else
            Form1.RadioButton7.Checked = True
        End If
        ' The path is Form1.ListBox1's first item plus \JBXXHLB\jy.txt. WriteAllText replaces the
        ' file with the code and a line break, e.g. "11" + vbCrLf. ListBox1 must hold at least one
        ' item, or Items(0) throws before Close.
        IO.File.WriteAllText(Form1.ListBox1.Items(0) & "\JBXXHLB\jy.txt", j & vbCrLf)
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        ' Closes without writing jy.txt or changing Form1's radio buttons.
        Close()
    End Sub
End Class
