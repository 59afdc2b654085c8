''' <summary>Jobs 1 and 3: start, keep and close.</summary>
Public Class StartTests
    <Fact>
    Public Sub FirstStartMakesTheBaseFolder()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' The temp folder stands in for the machine root, so the record of the base folder
                ' lands under it, and its first line must be that folder.
                Assert.Equal(folder, File.ReadAllLines(Path.Combine(folder, "C:", "WINDOWS", "随我.txt"))(0))
                For Each name In {"LS", "DOWMLOADS", "JBXXHLB", "LRC"}
                    Assert.True(Directory.Exists(Path.Combine(folder, name)), name)
                Next
                ' The list file l10.txt is created empty, yet the list box still shows the default
                ' list.
                Assert.Equal("", File.ReadAllText(Path.Combine(folder, "JBXXHLB", "l10.txt")))
                Assert.True(File.Exists(Path.Combine(folder, "JBXXHLB", "默认2.txt")))
                Assert.Equal({"默认"}, main.CheckedListBox1.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseKeepsTheListAndEmptiesLS()
        TestApp.Run(
            Sub(folder)
                Dim main = TestApp.Start()
                ' Names go to CheckedListBox2 and full paths to CheckedListBox3 at matching
                ' positions.
                Dim songs = {"甲", "乙", "丙"}.Select(Function(n) TestApp.Wav(Path.Combine(folder, "歌", n & ".wav"), 1)).ToArray()
                For Each song In songs
                    main.CheckedListBox2.Items.Add(Path.GetFileNameWithoutExtension(song))
                    main.CheckedListBox3.Items.Add(song)
                Next
                ' A stray file is put in LS to show that closing empties the folder.
                File.WriteAllText(Path.Combine(folder, "LS", "temp.txt"), "x")
                main.Button9.PerformClick()
                Assert.True(main.IsDisposed)
                Assert.Empty(Directory.GetFiles(Path.Combine(folder, "LS")))
                Assert.Equal({"甲", "乙", "丙"}, File.ReadAllLines(Path.Combine(folder, "JBXXHLB", "默认2.txt")))
                ' The middle song is removed before the restart. Its entry must drop out of both
                ' lists and the combo box, and the other two songs keep their order.
                File.Delete(songs(1))
                main = TestApp.Start()
                Assert.Equal({"甲", "丙"}, main.CheckedListBox2.Items.Cast(Of String)())
                Assert.Equal({songs(0), songs(2)}, main.CheckedListBox3.Items.Cast(Of String)())
                Assert.Equal({"甲", "丙"}, main.ToolStripComboBox1.Items.Cast(Of String)())
                Assert.Equal("0", main.Label3.Text)
            End Sub)
    End Sub
End Class
