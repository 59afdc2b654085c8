''' <summary>
''' The lyrics window. Showing: Base\LRC\&lt;song&gt;.lrc in ListView3 (panel) or Label1 (strip),
''' following Form1's player. Making: ListView4 rows of time and text, stamped with Button2.
''' </summary>
Public Class Form5

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        Timer6.Enabled = False
        Timer8.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads the playing song's lyrics: every time tag of a line gives a row (its seconds in
    ''' Tag), rows in time order.
    ''' </summary>
    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        Timer8.Enabled = False
        Dim song As String = IO.Path.GetFileNameWithoutExtension(Form1.AxWindowsMediaPlayer1.URL)
        Dim lrc As String = Form1.ListBox1.Items(0) & "\LRC\" & song & ".lrc"
        ToolStripLabel1.Text = song
        Label1.Text = song
        ListView3.Items.Clear()
        If Not IO.File.Exists(lrc) Then
            Label1.Text = "没有找到歌词"
            Exit Sub
        End If
        Dim rows As New List(Of ListViewItem)
        For Each line As String In IO.File.ReadAllLines(lrc)
            Dim words As String = System.Text.RegularExpressions.Regex.Replace(line, "\[\d+:[\d.]+\]", "")
            For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(line, "\[(\d+):([\d.]+)\]")
                rows.Add(New ListViewItem(words) With {.Tag = Val(m.Groups(1).Value) * 60 + Val(m.Groups(2).Value)})
            Next
        Next
        ListView3.Items.AddRange(rows.OrderBy(Function(r) CDbl(r.Tag)).ToArray())
    End Sub

    ''' <summary>The current line is the last one whose time is not after the position.</summary>
    Private Sub Timer13_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer13.Tick
        Dim position As Double = Form1.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
        Dim n As Integer = -1
        For i As Integer = 0 To ListView3.Items.Count - 1
            If ListView3.Items(i).Tag <= position Then n = i
        Next
        If n < 0 OrElse ListView3.Items(n).Selected Then Exit Sub
        Label1.Text = ListView3.Items(n).Text
        ListView3.SelectedItems.Clear()
        ListView3.Items(n).Selected = True
        ListView3.EnsureVisible(n)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click, Button6.Click
        Form1.关闭歌词ToolStripMenuItem.PerformClick()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        ListView4.Items.Clear()
        For Each line As String In IO.File.ReadAllLines(OpenFileDialog1.FileName)
            If Trim(line) <> "" Then ListView4.Items.Add("").SubItems.Add(line)
        Next
    End Sub

    ''' <summary>Writes the position as [mm:ss.xx] on the first row without a time.</summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Form1.AxWindowsMediaPlayer1.URL = "" Then Exit Sub
        Dim c As Integer = Int(Form1.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition * 100)
        For Each row As ListViewItem In ListView4.Items
            If row.Text = "" Then
                row.Text = String.Format("[{0:00}:{1:00}.{2:00}]", c \ 6000, (c \ 100) Mod 60, c Mod 100)
                Exit For
            End If
        Next
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        For i As Integer = ListView4.Items.Count - 1 To 0 Step -1
            If ListView4.Items(i).Text <> "" Then
                ListView4.Items(i).Text = ""
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the stamped rows to Base\LRC\&lt;song&gt;.lrc, then closes and shows the lyrics
    ''' through Form1's menu, which loads them. With no stamped row nothing is written.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Form1.AxWindowsMediaPlayer1.URL = "" Then Exit Sub
        Dim lines As New List(Of String)
        For Each row As ListViewItem In ListView4.Items
            If row.Text <> "" Then lines.Add(row.Text & row.SubItems(1).Text)
        Next
        If lines.Count = 0 Then Exit Sub
        IO.File.WriteAllLines(Form1.ListBox1.Items(0) & "\LRC\" & IO.Path.GetFileNameWithoutExtension(Form1.AxWindowsMediaPlayer1.URL) & ".lrc", lines)
        Form1.关闭歌词ToolStripMenuItem.PerformClick()
        Form1.显示歌词ToolStripMenuItem.PerformClick()
    End Sub
End Class
