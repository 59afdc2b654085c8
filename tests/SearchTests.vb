''' <summary>Job 15: local song search (Form7).</summary>
Public Class SearchTests
    ' Lets Timer3 run: pumps until it has stopped itself.
    Private Shared Sub PumpSearch(ByVal form As 随我.Form7)
        ' The deadline caps the wait at five seconds, so a search timer that never stops fails the
        ' assertions after it and does not hang the test. The loop pumps at least once, even when
        ' Timer3 is already off.
        Dim until = Date.Now.AddSeconds(5)
        Do
            TestApp.Pump(50)
        Loop While form.Timer3.Enabled AndAlso Date.Now < until
    End Sub

    ''' <summary>
    ''' Takes the second column of every row, which holds the full path, and sorts it. The
    ''' comparison then ignores the order in which the search added rows.
    ''' </summary>
    Private Shared Function Found(ByVal form As 随我.Form7) As String()
        Return form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).OrderBy(Function(s) s).ToArray()
    End Function

    <Fact>
    Public Sub TrayFindSearchesTheBaseFolderAndItsSubfolders()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' Two matches differ in case from the query, and one sits a folder deeper.
                ' other.wav lacks the word, and love.txt has it but is not a WAV, so only a and b
                ' may be listed.
                Dim a = TestApp.Wav(Path.Combine(folder, "歌", "Love Song.wav"), 0.2)
                Dim b = TestApp.Wav(Path.Combine(folder, "歌", "深", "my LOVE.wav"), 0.2)
                TestApp.Wav(Path.Combine(folder, "歌", "other.wav"), 0.2)
                File.WriteAllText(Path.Combine(folder, "歌", "love.txt"), "")
                ' The answer is queued before the click, because the click opens a modal dialog
                ' and blocks until the answer timer presses its accept button.
                TestApp.Answer("love")
                main.查找ToolStripMenuItem.PerformClick()
                Dim form = My.Forms.Form7
                PumpSearch(form)
                Assert.False(form.Timer3.Enabled)
                Assert.Equal("love", form.TextBox1.Text)
                Assert.Equal(folder, form.TextBox2.Text)
                Assert.Equal({b, a}.OrderBy(Function(s) s).ToArray(), Found(form))
                ' The first column shows the file name without its extension.
                Assert.Equal("Love Song", form.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = a).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EmptyNameOrNoMatchFindsNothing()
        TestApp.Run(
            Sub(folder)
                TestApp.Start()
                TestApp.Wav(Path.Combine(folder, "歌", "a.wav"), 0.2)
                Dim form = My.Forms.Form7
                form.Show()
                ' An empty query and a query with no match both leave the list empty. Only the
                ' second is checked for the not-found message.
                form.TextBox1.Text = ""
                form.Button2.PerformClick()
                Assert.Equal(0, form.ListView1.Items.Count)
                form.TextBox1.Text = "zzz"
                form.Button2.PerformClick()
                Assert.Equal(0, form.ListView1.Items.Count)
                Assert.Contains("没有找到", form.Label3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickPlaysAFoundSong()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' Two seconds is long enough that the song is still playing after the 100 ms pump
                ' below.
                Dim a = TestApp.Wav(Path.Combine(folder, "歌", "a.wav"), 2)
                ' The test checks this option first, so it can show that playing from the search
                ' result unchecks it.
                main.RadioButton5.Checked = True
                Dim form = My.Forms.Form7
                form.Show()
                form.TextBox1.Text = "a"
                form.Button2.PerformClick()
                ' The double-click handler works on the selected row. Raise calls OnDoubleClick
                ' directly because no real mouse input is available.
                form.ListView1.Items(0).Selected = True
                TestApp.Raise(form.ListView1, "OnDoubleClick")
                TestApp.Pump(100)
                Assert.Equal(a, main.AxWindowsMediaPlayer1.URL)
                ' 3 is the Windows Media Player playing state.
                Assert.Equal(3, CInt(main.AxWindowsMediaPlayer1.playState))
                Assert.True(main.Timer2.Enabled)
                Assert.False(main.RadioButton5.Checked)
            End Sub)
    End Sub
End Class
