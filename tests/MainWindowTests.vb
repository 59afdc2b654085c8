''' <summary>Jobs 2 and 4–14, 16: the main window, its menus, mini strip and tray menu.</summary>
Public Class MainWindowTests
    ' Starts the real program in a fresh working folder, lets the splash screen give way to the
    ' main window (which the program places at 150, 150), and takes its title strip off the screen.
    Private Shared Function TitleStripOfARun(ByVal ParamArray arguments() As String) As Byte()
        ' A new folder for each run keeps one run's files from reaching the next; the program runs
        ' with it as its working folder.
        Dim folder = Path.Combine(Path.GetTempPath(), "suiwo-" & Guid.NewGuid().ToString("N"))
        ' This subfolder exists before start so the program can write 随我.txt into it; the file's
        ' appearance is taken as the sign that start-up has got that far.
        Directory.CreateDirectory(Path.Combine(folder, "C:", "WINDOWS"))
        ' Thirty seconds long and named with spaces, so the third run must pass it quoted for it
        ' to arrive as one argument.
        Dim song = TestApp.Wav(Path.Combine(folder, "command line song.wav"), 30)
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "随我.exe") & """ " & String.Join(" ", arguments)) With {.WorkingDirectory = folder, .UseShellExecute = False}
        Using program = Process.Start(start)
            Try
                Dim until = Date.Now.AddSeconds(30)
                ' The wait ends after 30 s even if the file never appears, and the capture goes
                ' ahead regardless.
                Do Until File.Exists(Path.Combine(folder, "C:", "WINDOWS", "随我.txt")) OrElse Date.Now > until
                    Threading.Thread.Sleep(100)
                Loop
                ' A fixed pause lets the splash screen close and the main window draw before the
                ' screen is read.
                Threading.Thread.Sleep(4000)
                Using shot As New Bitmap(150, 20)
                    Using g = Graphics.FromImage(shot)
                        ' With the window at 150, 150, the source corner 175, 152 lies 25 px in
                        ' and 2 px down from the window's corner, so the 150 by 20 strip covers
                        ' its title area.
                        g.CopyFromScreen(175, 152, 0, 0, shot.Size)
                    End Using
                    Using png As New MemoryStream
                        shot.Save(png, Imaging.ImageFormat.Png)
                        ' PNG bytes let two runs be compared byte for byte by Assert.Equal.
                        Return png.ToArray()
                    End Using
                End Using
            Finally
                ' Kill sits in Finally so the program ends even when the wait or the capture
                ' throws.
                program.Kill()
            End Try
        End Using
    End Function

    ' Whether the window shows on the X display: under Mono, Visible can read False while it does.
    Private Shared Function Mapped(ByVal window As Form) As Boolean
        TestApp.Pump(100)
        ' The form's Handle is passed to xwininfo as the X window id; its output says IsViewable
        ' only when the window and all its ancestors are mapped.
        Using xwininfo = Process.Start(New ProcessStartInfo("xwininfo", "-id " & window.Handle.ToString()) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return xwininfo.StandardOutput.ReadToEnd().Contains("IsViewable")
        End Using
    End Function

    <Fact>
    Public Sub ASongNamedOnTheCommandLinePlays()
        ' Two plain runs must match, which shows the capture is stable; a run naming the song must
        ' then differ, which can only come from the title showing that song.
        Dim plain = TitleStripOfARun()
        Assert.Equal(plain, TitleStripOfARun())
        Assert.NotEqual(plain, TitleStripOfARun("""command line song.wav"""))
    End Sub

    <Fact>
    Public Sub OpenAFileAndPlayIt()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                Dim first = TestApp.Wav(Path.Combine(folder, "歌曲", "first.wav"), 5)
                Dim second = TestApp.Wav(Path.Combine(folder, "歌曲", "second.wav"), 5)
                TestApp.Answer(first)
                ' From a fresh start this button takes the answered file, loads it and starts it
                ' with Timer2 running.
                main.ToolStripButton15.PerformClick()
                Assert.Equal(first, main.AxWindowsMediaPlayer1.URL)
                Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer1.playState)
                Assert.True(main.Timer2.Enabled)
                main.RadioButton5.Checked = True
                TestApp.Answer(second)
                ' Opening another file must also clear RadioButton5, which the test sets just
                ' before.
                main.ToolStripButton13.PerformClick()
                Assert.Equal(second, main.AxWindowsMediaPlayer1.URL)
                Assert.False(main.RadioButton5.Checked)
                TestApp.Answer(Nothing)
                ' Answering Nothing to the dialog must leave the playing URL unchanged.
                main.DakToolStripMenuItem.PerformClick()
                Assert.Equal(second, main.AxWindowsMediaPlayer1.URL)
                Dim drop As New DataObject(DataFormats.FileDrop, {first})
                ' Raise calls the form's protected OnDragDrop with a file list, as dropping a file
                ' onto the window would.
                TestApp.Raise(main, "OnDragDrop", New DragEventArgs(drop, 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move))
                Assert.Equal(first, main.AxWindowsMediaPlayer1.URL)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayPauseAndStop()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.StartWithList(folder, 5, "a")
                ' ToolStripButton17 starts the list; ToolStripButton16 must be the button shown
                ' while playing, and ToolStripButton15 and 播放 after pausing.
                main.ToolStripButton17.PerformClick()
                Dim player = main.AxWindowsMediaPlayer1
                Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, player.playState)
                Assert.True(main.ToolStripButton16.Available)
                main.ToolStripButton16.PerformClick()
                Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, player.playState)
                Assert.True(main.ToolStripButton15.Available)
                Assert.True(main.播放ToolStripMenuItem.Available)
                main.ToolStripButton15.PerformClick()
                Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, player.playState)
                Assert.True(main.暂停ToolStripMenuItem.Available)
                ' A double-click on the window toggles between paused and playing.
                TestApp.Raise(main, "OnDoubleClick")
                Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, player.playState)
                TestApp.Raise(main, "OnDoubleClick")
                Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, player.playState)
                main.单曲循环ToolStripMenuItem.PerformClick()
                TestApp.Pump(150)
                ' Stopping from the tray must turn off both Timer2 and Timer3, even with
                ' single-track looping chosen just before.
                main.停止ToolStripMenuItem.PerformClick()
                Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, player.playState)
                Assert.False(main.Timer2.Enabled Or main.Timer3.Enabled)
                main.播放ToolStripMenuItem1.PerformClick()
                Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, player.playState)
            End Sub)
    End Sub

    <Fact>
    Public Sub PreviousAndNextTrack()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.StartWithList(folder, 5, "a", "b", "c")
                main.ToolStripButton17.PerformClick()
                ' Label3 holds the index of the current track as text.
                Assert.Equal("0", main.Label3.Text)
                TestApp.Pump(150)
                main.ToolStripButton17.PerformClick()
                Assert.Equal("1", main.Label3.Text)
                Assert.EndsWith("b.wav", main.AxWindowsMediaPlayer1.URL)
                TestApp.Pump(150)
                ' 上一曲 steps back, the tray's 歌名ToolStripMenuItem1 steps forward and
                ' ToolStripButton14 steps back again.
                main.上一曲ToolStripMenuItem.PerformClick()
                Assert.Equal("0", main.Label3.Text)
                TestApp.Pump(150)
                main.歌名ToolStripMenuItem1.PerformClick()
                Assert.Equal("1", main.Label3.Text)
                TestApp.Pump(150)
                main.ToolStripButton14.PerformClick()
                Assert.Equal("0", main.Label3.Text)
                Assert.EndsWith("a.wav", main.AxWindowsMediaPlayer1.URL)
            End Sub)
    End Sub

    ' The tray's 歌名 items, which stay enabled, on an empty list with no track picked.
    <Fact>
    Public Sub StepsOnAnEmptyListDoNothing()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' The tray's previous and next items on an empty list must load nothing and leave
                ' the index at 0.
                main.歌名ToolStripMenuItem.PerformClick()
                main.歌名ToolStripMenuItem1.PerformClick()
                Assert.Equal("", main.AxWindowsMediaPlayer1.URL)
                Assert.Equal("0", main.Label3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StepsStopAtTheEndsAndTimer9StepsToCheckedTracksOnly()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.StartWithList(folder, 5, "a", "b", "c", "d")
                main.ToolStripButton17.PerformClick()
                ' At index 0 both back buttons leave the index at 0; after the pause
                ' ToolStripButton14 is disabled while ToolStripButton17 stays enabled.
                For Each previous In {main.ToolStripButton14, main.ToolStripButton6}
                    previous.PerformClick()
                    Assert.Equal("0", main.Label3.Text)
                Next
                TestApp.Pump(150)
                Assert.False(main.ToolStripButton14.Enabled)
                Assert.True(main.ToolStripButton17.Enabled)
                ' Selecting index 3, the last, plays it; both forward buttons then leave it at 3
                ' and ToolStripButton17 becomes disabled.
                main.ToolStripComboBox1.SelectedIndex = 3
                For Each [next] In {main.ToolStripButton17, main.ToolStripButton9}
                    [next].PerformClick()
                    Assert.Equal("3", main.Label3.Text)
                Next
                TestApp.Pump(150)
                Assert.False(main.ToolStripButton17.Enabled)
                ' With only rows 0 and 2 ticked and Timer9 on, steps land on ticked rows only:
                ' back from 3 gives 2, forward from 2 finds none and stays, back gives 0, forward
                ' gives 2.
                main.CheckedListBox2.SetItemChecked(0, True)
                main.CheckedListBox2.SetItemChecked(2, True)
                main.Timer9.Enabled = True
                main.ToolStripButton14.PerformClick()
                Assert.Equal("2", main.Label3.Text)
                main.下一曲ToolStripMenuItem.PerformClick()
                Assert.Equal("2", main.Label3.Text)
                main.ToolStripButton6.PerformClick()
                Assert.Equal("0", main.Label3.Text)
                main.ToolStripButton9.PerformClick()
                Assert.Equal("2", main.Label3.Text)
                Assert.True(main.Timer9.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ProgressShowsAndSeeks()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.StartWithList(folder, 5, "a")
                main.ToolStripButton17.PerformClick()
                TestApp.Pump(300)
                ' For a five-second track the total reads 00:05, the elapsed time 00:00, and
                ' TrackBar3 runs to 5 whole seconds.
                Assert.Equal("00:05", main.Label18.Text)
                Assert.Equal("00:00", main.Label17.Text)
                Assert.Equal(5, main.TrackBar3.Maximum)
                Assert.True(main.ToolStripButton18.Enabled)
                main.TrackBar3.Value = 3
                TestApp.Raise(main.TrackBar3, "OnScroll")
                ' Scrolling to 3 seeks there; the range up to 3.5 allows for play between the seek
                ' and the read.
                Assert.InRange(main.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition, 3, 3.5)
                TestApp.Pump(300)
                Assert.Equal("00:03", main.Label17.Text)
                ' Label2 moves across 154 px from x = 154 in step with the time played: 154 + 3 *
                ' 154 \ 5 = 154 + 92 = 246.
                Assert.Equal(154 + 3 * 154 \ 5, main.Label2.Left)
            End Sub)
    End Sub

    <Fact>
    Public Sub EachLoopModeAtTheLastTrack()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.StartWithList(folder, 2, "a", "b")
                Dim player = main.AxWindowsMediaPlayer1
                ' Plays track i from near its end and lets Timer3 see it end.
                Dim endOf = Sub(i As Integer)
                                main.ToolStripComboBox1.SelectedIndex = i
                                ' The tracks are two seconds long, so 1.8 leaves 0.2 s before the
                                ' player stops at the end.
                                player.Ctlcontrols.currentPosition = 1.8
                                TestApp.Pump(500)
                            End Sub
                ' List looping must wrap from the last track back to track 0.
                main.列表循环ToolStripMenuItem.PerformClick()
                endOf(1)
                Assert.Equal("0", main.Label3.Text)
                Assert.EndsWith("a.wav", player.URL)
                ' Single-track looping must replay track 1 and keep playing.
                main.单曲循环ToolStripMenuItem1.PerformClick()
                endOf(1)
                Assert.Equal("1", main.Label3.Text)
                Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, player.playState)
                ' Plain order stops at the last track: the index stays 1, play stops, and both
                ' Timer3 and Timer2 go off.
                main.顺序播放ToolStripMenuItem.PerformClick()
                player.Ctlcontrols.currentPosition = 1.8
                TestApp.Pump(500)
                Assert.Equal("1", main.Label3.Text)
                Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, player.playState)
                Assert.False(main.Timer3.Enabled)
                Assert.False(main.Timer2.Enabled)
                ' A mode picked after the list has stopped starts the next track and Timer2 again.
                main.列表循环ToolStripMenuItem.PerformClick()
                TestApp.Pump(300)
                Assert.Equal("0", main.Label3.Text)
                Assert.True(main.Timer2.Enabled)
                ' 列表播放 must move on from track 0 to track 1.
                main.列表播放ToolStripMenuItem.PerformClick()
                endOf(0)
                Assert.Equal("1", main.Label3.Text)
                ' 不循环 turns Timer3 off at once, so when track 0 ends nothing moves on and play
                ' stays stopped.
                main.不循环ToolStripMenuItem.PerformClick()
                Assert.False(main.Timer3.Enabled)
                endOf(0)
                Assert.Equal("0", main.Label3.Text)
                Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, player.playState)
            End Sub)
    End Sub

    <Fact>
    Public Sub VolumeAndMute()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                Dim settings = main.AxWindowsMediaPlayer1.settings
                ' Each menu step moves the volume by 5 and the slider follows: up once gives 35
                ' and down twice 25, so the program starts the volume at 30.
                main.增加音量ToolStripMenuItem.PerformClick()
                Assert.Equal(35, settings.volume)
                Assert.Equal(35, main.TrackBar1.Value)
                main.降低音量ToolStripMenuItem.PerformClick()
                main.降低音量ToolStripMenuItem.PerformClick()
                Assert.Equal(25, settings.volume)
                main.TrackBar1.Value = 60
                TestApp.Raise(main.TrackBar1, "OnScroll")
                Assert.Equal(60, settings.volume)
                ' The mute buttons ToolStripButton20 and 22 and the 静音 and 取消静音 items must stay in
                ' step whichever one is used.
                main.ToolStripButton20.PerformClick()
                Assert.True(settings.mute)
                Assert.True(main.ToolStripButton22.Available And main.取消静音ToolStripMenuItem1.Available)
                main.取消静音ToolStripMenuItem1.PerformClick()
                Assert.False(settings.mute)
                Assert.True(main.ToolStripButton20.Available)
                main.静音ToolStripMenuItem.PerformClick()
                Assert.True(settings.mute)
                main.ToolStripButton22.PerformClick()
                Assert.False(settings.mute)
                main.静音ToolStripMenuItem.PerformClick()
                main.取消静音ToolStripMenuItem.PerformClick()
                Assert.False(settings.mute)
                Assert.True(main.静音ToolStripMenuItem1.Available And Not main.取消静音ToolStripMenuItem1.Available)
                ' In mini mode ToolStripDropDownButton1 toggles Form4, whose slider opens at the
                ' current volume and sets both the volume and the main slider.
                main.ToolStripButton3.PerformClick()
                main.ToolStripDropDownButton1.PerformClick()
                Dim popup = My.Forms.Form4
                Assert.True(popup.Visible)
                Assert.Equal(60, popup.TrackBar1.Value)
                popup.TrackBar1.Value = 80
                TestApp.Raise(popup.TrackBar1, "OnScroll")
                Assert.Equal(80, settings.volume)
                Assert.Equal(80, main.TrackBar1.Value)
                main.ToolStripDropDownButton1.PerformClick()
                Assert.False(popup.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub VolumeStaysAtEitherEnd()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                Dim settings = main.AxWindowsMediaPlayer1.settings
                main.TrackBar1.Value = 100
                TestApp.Raise(main.TrackBar1, "OnScroll")
                ' At 100 a further step up, and at 0 a further step down, leave volume and slider
                ' where they are.
                main.增加音量ToolStripMenuItem.PerformClick()
                Assert.Equal(100, settings.volume)
                Assert.Equal(100, main.TrackBar1.Value)
                main.TrackBar1.Value = 0
                TestApp.Raise(main.TrackBar1, "OnScroll")
                main.降低音量ToolStripMenuItem.PerformClick()
                Assert.Equal(0, settings.volume)
                Assert.Equal(0, main.TrackBar1.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub TitleScrollsAndClockShowsTheDate()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.StartWithList(folder, 5, "一首名字很长很长很长的歌曲的名字")
                main.ToolStripButton17.PerformClick()
                TestApp.Pump(300)
                Assert.True(main.Timer4.Enabled)
                ' Two ticks of Timer4 must drop the first character of the sixteen-character
                ' title.
                TestApp.Tick(main.Timer4, 2)
                Assert.Equal("首名字很长很长很长的歌曲的名字", main.ToolStripLabel2.Text)
                TestApp.Raise(main.Label19, "OnMouseEnter")
                ' Hovering Label19 swaps the clock for the date and weekday and stops Timer1;
                ' leaving starts Timer1 again and the weekday goes.
                Assert.StartsWith(CStr(Now.Date), main.Label19.Text)
                Assert.Contains("星期", main.Label19.Text)
                Assert.False(main.Timer1.Enabled)
                TestApp.Raise(main.Label19, "OnMouseLeave")
                Assert.True(main.Timer1.Enabled)
                Assert.DoesNotContain("星期", main.Label19.Text)
            End Sub)
    End Sub

    ' A shorter long title after the scroll counter has passed its length, and a name too long for
    ' the tray's tip, which takes 63 characters.
    <Fact>
    Public Sub LongTitlesScrollAndFitTheTrayTip()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.StartWithList(folder, 5, "abcdefghijklmnopqrstuvwx", "ABCDEFGHIJKLMNOP", StrDup(60, "长"))
                main.ToolStripButton17.PerformClick()
                TestApp.Pump(300)
                ' Twenty ticks scroll well into the 24-character title; after switching to the
                ' 16-character one, a single tick must give its text from E on, its last 12
                ' characters.
                TestApp.Tick(main.Timer4, 20)
                main.ToolStripButton17.PerformClick()
                TestApp.Tick(main.Timer4)
                Assert.Equal("EFGHIJKLMNOP", main.ToolStripLabel2.Text)
                main.ToolStripComboBox1.SelectedIndex = 2
                ' With the third track picked, ToolStripButton21 hides to the tray; after a Timer2
                ' tick the tip holds 正在播放： (5 characters) and the first 58 of the 60 长, 63 in all.
                main.ToolStripButton21.PerformClick()
                TestApp.Tick(main.Timer2)
                Assert.Equal("正在播放：" & StrDup(58, "长"), main.NotifyIcon1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MiniStripTurnsBetweenTitleAndPosition()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.StartWithList(folder, 5, "短歌", "一首名字很长的歌曲")
                main.ToolStripButton17.PerformClick()
                ' In mini mode Timer5 shows the title; after 20 ticks it hands over to Timer7,
                ' which shows position and length, and Timer8, which hands back to Timer5.
                main.迷你模式ToolStripMenuItem.PerformClick()
                Assert.True(main.Timer5.Enabled)
                TestApp.Tick(main.Timer5, 20)
                Assert.Equal("短歌", main.ToolStripLabel2.Text)
                Assert.False(main.Timer5.Enabled)
                Assert.True(main.Timer7.Enabled And main.Timer8.Enabled)
                TestApp.Tick(main.Timer7)
                Assert.Equal("00:00—00:05", main.ToolStripLabel2.Text)
                TestApp.Tick(main.Timer8)
                Assert.True(main.Timer5.Enabled)
                Assert.False(main.Timer7.Enabled)
                ' The long second title scrolls under Timer5, and then Timer6 makes the hand-over
                ' to Timer7 and Timer8.
                main.ToolStripButton9.PerformClick()
                TestApp.Tick(main.Timer5, 2)
                Assert.Equal("首名字很长的歌曲", main.ToolStripLabel2.Text)
                Assert.True(main.Timer6.Enabled)
                TestApp.Tick(main.Timer6)
                Assert.False(main.Timer5.Enabled)
                Assert.True(main.Timer7.Enabled And main.Timer8.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ASongOpenedFromTheMiniStripIsNamed()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                main.ToolStripButton3.PerformClick()
                ' The tray's 打开文件 is kept in step with ToolStripButton4.
                For Each open As ToolStripItem In {main.ToolStripButton7, main.ToolStripButton4, main.打开文件ToolStripMenuItem}
                    ' Substring(15) drops the 15-character "ToolStripButton", giving 7 and 4, and
                    ' gives "nuItem" for the menu item, so each opener plays a differently named
                    ' file whose name Timer5 must show.
                    TestApp.Answer(TestApp.Wav(Path.Combine(folder, open.Name.Substring(15) & ".wav"), 5))
                    open.PerformClick()
                    Assert.True(main.Timer5.Enabled)
                    TestApp.Tick(main.Timer5)
                    Assert.Equal(open.Name.Substring(15), main.ToolStripLabel2.Text)
                    main.Timer5.Enabled = False
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub MiniModeTopOpacityTrayAndDrag()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' Mini mode must shrink the window to 356 by 25, hide ToolStrip2 and show the
                ' program's name; ToolStripButton11 must restore 306 by 222.
                main.ToolStripButton3.PerformClick()
                Assert.Equal(New Size(356, 25), main.Size)
                Assert.False(main.ToolStrip2.Visible)
                Assert.Equal("随我音乐播放器！", main.ToolStripLabel2.Text)
                main.ToolStripButton11.PerformClick()
                Assert.Equal(New Size(306, 222), main.Size)
                Assert.True(main.ToolStrip2.Visible)
                main.迷你模式ToolStripMenuItem.PerformClick()
                ' 迷你模式 then 正常模式 from the menu must come back to the same normal size.
                main.正常模式ToolStripMenuItem.PerformClick()
                Assert.Equal(New Size(306, 222), main.Size)
                ' ToolStripButton1 sets TopMost; 取消置顶 clears it and shows ToolStripButton1 again.
                main.ToolStripButton1.PerformClick()
                Assert.True(main.TopMost)
                main.取消置顶ToolStripMenuItem.PerformClick()
                Assert.False(main.TopMost)
                Assert.True(main.ToolStripButton1.Available)
                main.ToolStripMenuItem4.PerformClick()
                For Each hide In {main.ToolStripButton21, main.最小化ToolStripMenuItem}
                    hide.PerformClick()
                    ' Each hide must leave the window unmapped with the tray icon shown, and 打开
                    ' must reverse both.
                    Assert.False(main.Visible Or Mapped(main))
                    Assert.True(main.NotifyIcon1.Visible)
                    main.打开ToolStripMenuItem.PerformClick()
                    Assert.True(main.Visible And Mapped(main))
                    Assert.False(main.NotifyIcon1.Visible)
                Next
                Cursor.Position = New Point(400, 300)
                TestApp.Pump(100)
                ' Pressing at client point 10, 20 with the cursor at 400, 300 and then moving
                ' drags the window so that point stays under the cursor: 400 − 10 and 300 − 20
                ' give 390, 280.
                TestApp.Raise(main, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 20, 0))
                TestApp.Raise(main, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, 20, 0))
                Assert.Equal(New Point(390, 280), main.Location)
                main.ToolStripButton3.PerformClick()
                main.显示歌词ToolStripMenuItem.PerformClick()
                main.Location = New Point(200, 200)
                ' The lyrics window follows the mini strip 27 px below its top, two more than the
                ' strip's 25-pixel height.
                Assert.Equal(New Point(200, 227), My.Forms.Form5.Location)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseButtonAsksClosesOrHides()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' Asking is the default close choice; Dialog1's Button2 then hides to the tray.
                Assert.True(main.RadioButton7.Checked)
                main.ToolStripButton5.PerformClick()
                Dim ask = My.Forms.Dialog1
                Assert.True(ask.Visible)
                ask.Button2.PerformClick()
                Assert.False(main.Visible Or Mapped(main))
                Assert.True(main.NotifyIcon1.Visible)
                main.打开ToolStripMenuItem.PerformClick()
                ' RadioButton9 hides without asking, dropping the taskbar entry and showing the
                ' tray icon; RadioButton8 closes, disposing the form and removing the icon.
                main.RadioButton9.Checked = True
                main.ToolStripButton5.PerformClick()
                Assert.False(main.ShowInTaskbar)
                Assert.True(main.NotifyIcon1.Visible)
                main.RadioButton8.Checked = True
                main.ToolStripButton5.PerformClick()
                Assert.True(main.IsDisposed)
                Assert.False(main.NotifyIcon1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseSettingIsKeptInJyTxt()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' Dialog2's controls are picked by position: control 1 must write 10, control 2 11
                ' and control 0 0 into jy.txt, and a restart must check RadioButton8, 9 or 7 to
                ' match.
                For Each setting In {New With {.Choice = 1, .Value = "10"}, New With {.Choice = 2, .Value = "11"}, New With {.Choice = 0, .Value = "0"}}
                    main.关闭设置ToolStripMenuItem.PerformClick()
                    Dim dialog = My.Forms.Dialog2
                    CType(dialog.Controls(setting.Choice), RadioButton).Checked = True
                    dialog.OK_Button.PerformClick()
                    Assert.Equal(setting.Value, File.ReadAllText(Path.Combine(folder, "JBXXHLB", "jy.txt")).Trim())
                    main.Close()
                    ' The new main window starts in the same folder, so its choice can only come
                    ' from jy.txt.
                    main = TestApp.Start()
                    Assert.Equal({main.RadioButton7, main.RadioButton8, main.RadioButton9}(setting.Choice).Name, {main.RadioButton7, main.RadioButton8, main.RadioButton9}.Single(Function(r) r.Checked).Name)
                Next
                main.关闭设置ToolStripMenuItem.PerformClick()
                My.Forms.Dialog2.RadioButton2.Checked = True
                ' Cancel must leave both the radio button and jy.txt as they were.
                My.Forms.Dialog2.Cancel_Button.PerformClick()
                Assert.True(main.RadioButton7.Checked)
                Assert.Equal("0", File.ReadAllText(Path.Combine(folder, "JBXXHLB", "jy.txt")).Trim())
            End Sub)
    End Sub

    <Fact>
    Public Sub TrayMenuPlaysThePickedTrackAndNamesItsNeighbours()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.StartWithList(folder, 5, "第一首", "第二首歌的名字很长", "第三首")
                Assert.Equal(3, main.ToolStripComboBox1.Items.Count)
                ' Selecting a track in the tray combo plays it and sets the index.
                main.ToolStripComboBox1.SelectedIndex = 1
                Assert.EndsWith("第二首歌的名字很长.wav", main.AxWindowsMediaPlayer1.URL)
                Assert.Equal("1", main.Label3.Text)
                TestApp.Pump(300)
                Assert.Equal("00:05", main.Label18.Text)
                Assert.True(main.停止ToolStripMenuItem1.Enabled)
                Assert.True(main.Timer11.Enabled)
                ' Ten ticks of Timer11 scroll the nine-character name in the combo's text; a
                ' Timer12 tick sets the previous and next items to the neighbouring names.
                TestApp.Tick(main.Timer11, 10)
                Assert.Equal("二首歌的名字", main.ToolStripComboBox1.Text)
                TestApp.Tick(main.Timer12)
                Assert.Equal("第一首", main.歌名ToolStripMenuItem.Text)
                Assert.Equal("第三首", main.歌名ToolStripMenuItem1.Text)
                main.ToolStripComboBox1.SelectedIndex = 0
                TestApp.Tick(main.Timer12, 10)
                ' At track 0 there is no previous track, so that item falls back to 歌名, while the
                ' next item shows the same shortened form of the long name.
                Assert.Equal("歌名", main.歌名ToolStripMenuItem.Text)
                Assert.Equal("二首歌的名字", main.歌名ToolStripMenuItem1.Text)
                main.歌名ToolStripMenuItem1.PerformClick()
                Assert.Equal("1", main.Label3.Text)
                ' After 播放所选 the items name the ticked tracks that a click plays.
                main.ToolStripButton19.PerformClick()
                ' Ticking rows 0 and 2 in the playlist window and choosing 播放所选 narrows the tray's
                ' steps to those tracks: next from 1 gives 第三首, and from there previous names 第一首.
                My.Forms.Form3.ListView1.Items(0).Checked = True
                My.Forms.Form3.ListView1.Items(2).Checked = True
                My.Forms.Form3.播放所选ToolStripMenuItem.PerformClick()
                TestApp.Tick(main.Timer12)
                Assert.Equal("第三首", main.歌名ToolStripMenuItem1.Text)
                main.歌名ToolStripMenuItem1.PerformClick()
                Assert.Equal("2", main.Label3.Text)
                TestApp.Tick(main.Timer12)
                Assert.Equal("第一首", main.歌名ToolStripMenuItem.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WebAddressesAndSongSearchOpenTheBrowser()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' The .mp3 address is loaded into the player with the browser left closed; the
                ' .html address opens Form6 instead.
                TestApp.Answer("http://127.0.0.1:9/song.mp3")
                main.打开URLToolStripMenuItem.PerformClick()
                Assert.Equal("http://127.0.0.1:9/song.mp3", main.AxWindowsMediaPlayer1.URL)
                Assert.False(My.Forms.Form6.Visible)
                TestApp.Answer("http://127.0.0.1:9/page.html")
                main.打开URLToolStripMenuItem.PerformClick()
                Assert.True(My.Forms.Form6.Visible)
                ' Closing disposes the default instance, so each later My.Forms.Form6 read sees a
                ' new window; search and plain browsing must each show it.
                My.Forms.Form6.Close()
                TestApp.Answer("晴天")
                main.网上搜歌ToolStripMenuItem.PerformClick()
                Assert.True(My.Forms.Form6.Visible)
                My.Forms.Form6.Close()
                main.网络浏览ToolStripMenuItem.PerformClick()
                Assert.True(My.Forms.Form6.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgram()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                main.关于随我ToolStripMenuItem.PerformClick()
                Dim about = My.Forms.AboutBox1
                Assert.True(about.Visible)
                ' The program's name must appear in the text of at least one of the About box's
                ' controls.
                Assert.Contains("随我音乐播放器", String.Join(" ", about.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                about.OKButton.PerformClick()
                Assert.False(about.Visible)
            End Sub)
    End Sub
End Class
