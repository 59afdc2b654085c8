''' <summary>Jobs 2 and 4–14, 16: the main window, its menus, mini strip and tray menu.</summary>
Public Class MainWindowTests
    <Fact>
    Public Sub OpenAFileAndPlayIt()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                Dim song = TestApp.Wav(Path.Combine(folder, "歌曲", "first.wav"), 5)
                TestApp.Answer(song)
                main.ToolStripButton13.PerformClick()
                Assert.Equal(song, main.AxWindowsMediaPlayer1.URL)
                Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, main.AxWindowsMediaPlayer1.playState)
                Assert.True(main.Timer2.Enabled)
                TestApp.Answer(Nothing)
                main.DakToolStripMenuItem.PerformClick()
                Assert.Equal(song, main.AxWindowsMediaPlayer1.URL)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenAnAddress()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                TestApp.Answer("http://example.invalid/page.html")
                main.打开URLToolStripMenuItem.PerformClick()
                Assert.True(My.Forms.Form6.Visible)
            End Sub)
    End Sub
End Class
