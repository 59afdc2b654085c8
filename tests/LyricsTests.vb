''' <summary>Jobs 24 and 25: the lyrics window (Form5), showing and making lyrics.</summary>
Public Class LyricsTests
    ' Loads a song into Form1's player and holds it paused at a position of the test's choosing.
    Private Shared Sub Play(ByVal main As Form1, ByVal song As String)
        ' Setting URL makes the player load the file and start at 0; pausing at once keeps the
        ' position from running on with real time, so each later Seek leaves exactly the value the
        ' test set.
        main.AxWindowsMediaPlayer1.URL = TestApp.Wav(song, 30)
        main.AxWindowsMediaPlayer1.Ctlcontrols.pause()
    End Sub

    Private Shared Function Seek(ByVal main As Form1, ByVal seconds As Double) As Form5
        ' While paused the position stays where it is set, clamped to 0 through the duration, so
        ' what Form5 shows after Pump reflects this value alone.
        main.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = seconds
        TestApp.Pump(600)
        ' My.Forms gives the default Form5 instance, the window the program showed; once that
        ' instance is disposed, the next read makes a new one.
        Return My.Forms.Form5
    End Function

    Private Shared Function Texts(ByVal list As ListView, Optional ByVal column As Integer = 0) As String()
        ' Column 0 is the row's own text and higher columns read its subitems, so Texts(list, 1)
        ' gives the second column of every row.
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(column).Text).ToArray()
    End Function

    <Fact>
    Public Sub ShowLyricsFollowsThePlayer()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' The third line carries two tags, so it is listed twice; sorted by time the rows
                ' are 一三 at 1.00, 二 at 2.00 and 一三 at 3.50, the order checked below, and [ti:歌]
                ' gives the title on ToolStripLabel1.
                File.WriteAllLines(Path.Combine(folder, "LRC", "歌.lrc"), {"[ti:歌]", "[00:02.00]二", "[00:01.00][00:03.50]一三"})
                Play(main, Path.Combine(folder, "歌.wav"))
                main.RadioButton4.Checked = True
                main.显示歌词ToolStripMenuItem.PerformClick()
                Dim lyrics = Seek(main, 2.2)
                Assert.True(lyrics.Visible)
                Assert.Equal("歌", lyrics.ToolStripLabel1.Text)
                Assert.Equal({"一三", "二", "一三"}, Texts(lyrics.ListView3))
                ' At 2.2 s the latest tag not past the position is 2.00, row 1; at 3.6 s it is
                ' 3.50, row 2.
                Assert.Equal({1}, lyrics.ListView3.SelectedIndices.Cast(Of Integer)())
                Assert.Equal(2, Seek(main, 3.6).ListView3.SelectedIndices(0))
                ' Closing by ToolStripButton4 must dispose the window and swap the menu back from
                ' 关闭歌词 to 显示歌词.
                lyrics.ToolStripButton4.PerformClick()
                Assert.True(lyrics.IsDisposed)
                Assert.True(main.显示歌词ToolStripMenuItem.Available)
                Assert.False(main.关闭歌词ToolStripMenuItem.Available)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLyricsCloseWhenPlayEnds()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' A one-second song answers the open dialog; after Pump(1600) it has played out,
                ' and the lyrics window must have hidden, with the three 显示 controls shown again
                ' and the three 关闭 ones hidden.
                TestApp.Answer(TestApp.Wav(Path.Combine(folder, "歌.wav"), 1))
                main.打开文件ToolStripMenuItem.PerformClick()
                main.显示窗口歌词ToolStripMenuItem.PerformClick()
                Dim lyrics = My.Forms.Form5
                TestApp.Pump(1600)
                Assert.False(lyrics.Visible)
                Assert.True(main.显示歌词ToolStripMenuItem.Available And main.显示窗口歌词ToolStripMenuItem.Available And main.ToolStripButton12.Available)
                Assert.False(main.关闭歌词ToolStripMenuItem.Available Or main.关闭窗口歌词ToolStripMenuItem.Available Or main.ToolStripButton23.Available)
            End Sub)
    End Sub

    ' The desktop strip: a song without lyrics, the reload on a change of track (Form1's 打开文件),
    ' and the current line before the first tag, at a tag, just before and just after one.
    <Fact>
    Public Sub StripReloadsAndFollowsTags()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                Play(main, Path.Combine(folder, "无词.wav"))
                main.显示窗口歌词ToolStripMenuItem.PerformClick()
                Dim lyrics = Seek(main, 1)
                ' No LRC file matches 无词, so the strip reports that none was found and the list
                ' stays empty.
                Assert.Equal("没有找到歌词", lyrics.Label1.Text)
                Assert.Empty(lyrics.ListView3.Items)
                File.WriteAllLines(Path.Combine(folder, "LRC", "有词.lrc"), {"[00:01.00]一", "[00:02.00]二"})
                TestApp.Answer(TestApp.Wav(Path.Combine(folder, "有词.wav"), 30))
                main.打开文件ToolStripMenuItem.PerformClick()
                ' 打开文件 starts the new song playing; pausing it again makes the seeks exact.
                main.AxWindowsMediaPlayer1.Ctlcontrols.pause()
                ' 0.5 s is before the first tag, where the strip shows the song's name; 1.99 still
                ' belongs to the 1.00 line and 2.01 to the 2.00 line.
                Assert.Equal("有词", Seek(main, 0.5).Label1.Text)
                Assert.Equal("一", Seek(main, 1).Label1.Text)
                Assert.Equal("一", Seek(main, 1.99).Label1.Text)
                Assert.Equal("二", Seek(main, 2.01).Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MakeLyricsSavesStampedLines()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                Play(main, Path.Combine(folder, "歌.wav"))
                Dim text = Path.Combine(folder, "词.txt")
                ' The blank line is dropped, leaving three rows whose second column holds the
                ' text.
                File.WriteAllLines(text, {"一", "", "二", "三"})
                main.制作歌词ToolStripMenuItem.PerformClick()
                Dim maker = My.Forms.Form5
                Assert.True(maker.ListView4.Visible)
                Assert.False(maker.ListView3.Visible)
                TestApp.Answer(text)
                maker.Button1.PerformClick()
                Assert.Equal({"一", "二", "三"}, Texts(maker.ListView4, 1))
                ' Each press of Button2 stamps the next unstamped row with the paused position:
                ' 1.5 s becomes [00:01.50] and 2.25 s [00:02.25].
                For Each at In {1.5, 2.25, 2.5}
                    Seek(main, at)
                    maker.Button2.PerformClick()
                Next
                ' Three stamps and then Button5 leave only the first two, so Button5 takes back
                ' the latest stamp.
                maker.Button5.PerformClick()
                Assert.Equal({"[00:01.50]", "[00:02.25]", ""}, Texts(maker.ListView4))
                maker.Button3.PerformClick()
                ' Button3 writes only stamped rows, tag then text, into LRC under the song's name;
                ' 三, left unstamped, is not written.
                Assert.Equal({"[00:01.50]一", "[00:02.25]二"}, File.ReadAllLines(Path.Combine(folder, "LRC", "歌.lrc")))
                ' The saved file read back in display mode.
                Dim shown = Seek(main, 2.3)
                ' Saving disposes the maker, and the next Form5 read is a new display-mode window
                ' that loads the saved file; at 2.3 s its current line is 二.
                Assert.True(maker.IsDisposed)
                Assert.True(shown.Visible)
                Assert.Equal({"一", "二"}, Texts(shown.ListView3))
                Assert.Equal("二", shown.Label1.Text)
            End Sub)
    End Sub

    ' No song: 标记 and 保存 do nothing; no stamped row: nothing is saved; no row left to stamp;
    ' 退出 closes as 关闭歌词 does.
    <Fact>
    Public Sub MakingRules()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                Dim text = Path.Combine(folder, "词.txt")
                File.WriteAllLines(text, {"一", "二"})
                main.制作歌词ToolStripMenuItem.PerformClick()
                Dim maker = My.Forms.Form5
                TestApp.Answer(text)
                maker.Button1.PerformClick()
                ' With no song loaded, stamping and saving change nothing.
                maker.Button2.PerformClick()
                maker.Button3.PerformClick()
                Assert.Equal({"", ""}, Texts(maker.ListView4))
                Play(main, Path.Combine(folder, "歌.wav"))
                ' A song is loaded but no row is stamped, so saving writes no file and leaves the
                ' window open.
                maker.Button3.PerformClick()
                Assert.Empty(Directory.GetFiles(Path.Combine(folder, "LRC")))
                Assert.False(maker.IsDisposed)
                ' The third press finds no row left and changes nothing; the song was paused
                ' within its first hundredth of a second, so both stamps read [00:00.00].
                For i = 1 To 3
                    maker.Button2.PerformClick()
                Next
                Assert.Equal({"[00:00.00]", "[00:00.00]"}, Texts(maker.ListView4))
                ' Button6 (退出) must dispose the window and restore 显示歌词, as closing the lyrics
                ' does.
                maker.Button6.PerformClick()
                Assert.True(maker.IsDisposed)
                Assert.True(main.显示歌词ToolStripMenuItem.Available)
            End Sub)
    End Sub
End Class
