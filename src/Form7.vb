''' <summary>
''' Local song search (查找, 本地查找, 高级查找): the songs under a folder whose name holds the
''' typed text; double-clicking one plays it.
''' </summary>
Public Class Form7

    ' The song name to search for, set by Form1's 查找 and 本地查找.
    Friend songName As String

    Private Sub Form7_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The base folder is searched unless another one is picked.
        TextBox2.Text = Form1.ListBox1.Items(0)
    End Sub

    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        TextBox1.Text = songName
        Button2.PerformClick()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            TextBox2.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ListView1.Items.Clear()
        Label3.Text = ""
        ' An empty name would match every song, so it searches nothing.
        If TextBox1.Text = "" Then Exit Sub
        Search(TextBox2.Text)
        If ListView1.Items.Count = 0 Then
            Label3.Text = "没有找到歌曲：" & TextBox1.Text
        Else
            Label3.Text = "找到" & ListView1.Items.Count & "首歌曲。"
        End If
    End Sub

    ' Adds the .mp3, .wav and .wma files of the folder and its subfolders whose name holds the
    ' text, case aside; a folder that can't be read is passed over.
    Private Sub Search(ByVal folder As String)
        Try
            For Each f As String In IO.Directory.GetFiles(folder)
                Select Case LCase(IO.Path.GetExtension(f))
                    Case ".mp3", ".wav", ".wma"
                        If InStr(IO.Path.GetFileNameWithoutExtension(f), TextBox1.Text, CompareMethod.Text) > 0 Then
                            ListView1.Items.Add(IO.Path.GetFileNameWithoutExtension(f)).SubItems.Add(f)
                        End If
                End Select
            Next
            For Each d As String In IO.Directory.GetDirectories(folder)
                Search(d)
            Next
        Catch
        End Try
    End Sub

    ' Plays the song the way opening a file does.
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Form1.AxWindowsMediaPlayer1.URL = ListView1.SelectedItems(0).SubItems(1).Text
        Form1.Timer2.Enabled = True
        If Form5.Visible = True Then
            Form5.Timer8.Enabled = True
        End If
        Form1.RadioButton5.Checked = False
    End Sub
End Class
