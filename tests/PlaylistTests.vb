''' <summary>Jobs 17–23: the playlist window (Form3).</summary>
Public Class PlaylistTests
    ''' <summary>
    ''' Starts the program on saved lists (the first holds the given one-second tracks in Base\m,
    ''' the others are empty) and opens the playlist window with Form1's ToolStripButton19.
    ''' </summary>
    Private Function Open(ByVal folder As String, ByVal lists() As String, ParamArray names() As String) As Form3
        ' Every list file lives in this folder under the test folder, named by list name plus a
        ' one-digit suffix.
        Dim dir = Path.Combine(folder, "JBXXHLB")
        Directory.CreateDirectory(dir)
        ' The test folder path is written as the whole content of 随我.txt before any form starts.
        File.WriteAllText(Path.Combine(folder, "C:", "WINDOWS", "随我.txt"), folder)
        ' l10.txt holds the list names, one per line, in the order the list boxes show them.
        File.WriteAllLines(Path.Combine(dir, "l10.txt"), lists)
        For Each l In lists
            ' <name>2.txt holds the bare file names. Only the first list gets the tracks, because
            ' the name is compared by value; a later list with the same name as the first would
            ' get them too.
            File.WriteAllLines(Path.Combine(dir, l & "2.txt"), If(l = lists(0), names, {}))
            ' <name>3.txt holds the full paths, line for line with <name>2.txt. Track writes each
            ' one-second file under folder\m as it yields its path.
            File.WriteAllLines(Path.Combine(dir, l & "3.txt"), If(l = lists(0), names.Select(Function(n) Track(folder, n)), {}))
            ' <name>4.txt is the list's position file and starts at "0".
            File.WriteAllText(Path.Combine(dir, l & "4.txt"), "0")
        Next
        ' The lists must all be on disk before this point, since they are read when Form1 starts.
        Return Show(folder)
    End Function

    Private Function Show(ByVal folder As String) As Form3
        ' The button click opens the playlist window. The short pump then lets the window load and
        ' fill its rows before Form3 is returned.
        TestApp.Start().ToolStripButton19.PerformClick()
        TestApp.Pump(50)
        ' This is the default instance that Form1 opened. Tests read it again through My.Forms
        ' after a close and reopen.
        Return My.Forms.Form3
    End Function

    Private Function Track(ByVal folder As String, ByVal name As String) As String
        ' This gives the path that both the list files and the assertions compare against. Calling
        ' it again for the same name gives the same path under folder\m.
        Return TestApp.Wav(Path.Combine(folder, "m", name), 1)
    End Function

    Private Function Items(ByVal box As ListBox) As String()
        ' Each item must be a String, or the cast throws.
        Return box.Items.Cast(Of String)().ToArray()
    End Function

    Private Function Lines(ByVal folder As String, ByVal name As String) As String()
        ' This reads one list file from JBXXHLB. An example is "L12.txt" for the names of list L1.
        Return File.ReadAllLines(Path.Combine(folder, "JBXXHLB", name))
    End Function

    <Fact>
    Public Sub ShowFollowAndCloseTheList()
        TestApp.Run(
            Sub(folder)
                ' Three tracks in the only list, 默认.
                Dim f = Open(folder, {"默认"}, "a.wav", "b.wav", "c.wav")
                Dim main = My.Forms.Form1
                Assert.True(f.Visible)
                ' While the window is open, the show button is hidden.
                Assert.False(main.ToolStripButton19.Available)
                ' Each row holds its 1-based number, the file name and the size in MB. A
                ' one-second WAV comes out as 0.01M.
                Assert.Equal({"2", "b.wav", "0.01M"}, f.ListView1.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
                ' The label reads "0/3", meaning nothing played yet out of three tracks.
                Assert.Equal("0/3", f.Label2.Text)
                Dim starts = 0
                ' State 3 is the player's Playing state, so this counts how many tracks actually
                ' started.
                AddHandler main.AxWindowsMediaPlayer1.PlayStateChange, Sub(o, e) If e.newState = 3 Then starts += 1
                ' Choosing a track in the main window's combo starts it. The pump gives the player
                ' time to reach Playing.
                main.ToolStripComboBox1.SelectedIndex = 0
                TestApp.Pump(300)
                main.ToolStripComboBox1.SelectedIndex = 1
                ' The row that was playing loses its colour at once, before Timer1 ticks.
                Assert.Equal(Color.LightGreen, f.ListView1.Items(0).BackColor)
                TestApp.Pump(300)
                ' Two starts, one per combo selection.
                Assert.Equal(2, starts)
                Assert.EndsWith("b.wav", main.AxWindowsMediaPlayer1.URL)
                ' The label is 1-based, so the second track shows as "2/3".
                Assert.Equal("2/3", f.Label2.Text)
                ' The window's combo and checked list follow the main window's choice of track 1.
                Assert.Equal(1, f.ComboBox1.SelectedIndex)
                Assert.Equal(1, f.CheckedListBox2.SelectedIndex)
                ' Only the playing row is blue. Every other row returns to green.
                Assert.Equal({Color.LightGreen, Color.LightBlue, Color.LightGreen}, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) r.BackColor))
                ' Timer1 has switched itself off once the rows are recoloured.
                Assert.False(f.Timer1.Enabled)
                ' Closing copies the window's checks and selection back to the main window.
                f.ListView1.Items(2).Checked = True
                f.ListView1.Items(0).Selected = True
                main.ToolStripButton24.PerformClick()
                Assert.False(f.Visible)
                ' Only the ticked row's name comes back checked in the main window.
                Assert.Equal({"c.wav"}, main.CheckedListBox2.CheckedItems.Cast(Of String)())
                Assert.Equal(0, main.CheckedListBox2.SelectedIndex)
                Assert.True(main.ToolStripButton19.Available)
            End Sub)
    End Sub

    ' Opened again from the right-click menu and from the tray: each switches the show and close
    ' items and buttons, and the rows keep their ticks, which 添加到 takes the paths by.
    <Fact>
    Public Sub ReopeningTheListSwitchesItsItemsAndKeepsTheTicks()
        TestApp.Run(
            Sub(folder)
                ' There are two lists, so the second one, L1, can take the ticked paths later.
                Dim f = Open(folder, {"L0", "L1"}, "a.wav", "b.wav", "c.wav")
                Dim main = My.Forms.Form1
                f.ListView1.Items(0).Checked = True
                f.ListView1.Items(2).Checked = True
                ' The first item is on the right-click menu and the second is in the tray menu.
                ' Each pass closes the window first, so the show item really reopens it.
                For Each item In {main.显示列表ToolStripMenuItem, main.显示列表ToolStripMenuItem1}
                    main.关闭列表ToolStripMenuItem1.PerformClick()
                    item.PerformClick()
                    ' Every close item and button must be shown. And, rather than AndAlso,
                    ' evaluates all three.
                    Assert.True(main.ToolStripButton24.Available And main.关闭列表ToolStripMenuItem.Available And main.关闭列表ToolStripMenuItem1.Available)
                    ' Neither show item may stay visible while the list is open.
                    Assert.False(main.ToolStripButton19.Available Or main.显示列表ToolStripMenuItem.Available)
                    ' The ticks on rows 0 and 2 survive each close and reopen.
                    Assert.Equal({0, 2}, My.Forms.Form3.ListView1.CheckedIndices.Cast(Of Integer)())
                Next
                ' The form is taken again from My.Forms after the reopenings.
                f = My.Forms.Form3
                ' The pump gives the window time to fill the list menu items before one is
                ' clicked.
                TestApp.Pump(500)
                ' The second list slot is L1. The ticked rows go to it in row order, names and
                ' paths alike.
                f.ToolStripMenuItem3.PerformClick()
                Assert.Equal({"a.wav", "c.wav"}, Lines(folder, "L12.txt"))
                Assert.Equal({Track(folder, "a.wav"), Track(folder, "c.wav")}, Lines(folder, "L13.txt"))
            End Sub)
    End Sub

    ' Files deleted from disk while listed: each way of showing the list, and the rebuild after
    ' 删除, show them as 0 MB.
    <Fact>
    Public Sub FilesGoneFromDiskShowAsNothing()
        TestApp.Run(
            Sub(folder)
                ' The main window starts on a list of three tracks named a, b and c.
                Dim main = TestApp.StartWithList(folder, 1, "a", "b", "c")
                ' CheckedListBox3 holds full paths, so these lines delete the files of b and c
                ' while both stay listed.
                File.Delete(main.CheckedListBox3.Items(1))
                File.Delete(main.CheckedListBox3.Items(2))
                ' All three ways of opening the window are run. Each pass closes the window first
                ' so that the open really rebuilds the rows.
                For Each show As ToolStripItem In {main.ToolStripButton19, main.显示列表ToolStripMenuItem, main.显示列表ToolStripMenuItem1}
                    main.关闭列表ToolStripMenuItem1.PerformClick()
                    show.PerformClick()
                    ' The size column reads 0M for a file that no longer exists.
                    Assert.Equal({"0.01M", "0M", "0M"}, My.Forms.Form3.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(2).Text))
                Next
                Dim f = My.Forms.Form3
                ' Tick only row a, so the checked-row removal leaves b and c to be rebuilt.
                f.ListView1.Items(0).Checked = True
                f.删除ToolStripMenuItem1.PerformClick()
                Assert.Equal({"b", "c"}, Items(main.CheckedListBox2))
                ' The rebuilt rows still read 0M for both missing files.
                Assert.Equal({"0M", "0M"}, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(2).Text))
            End Sub)
    End Sub

    ' The playing track's index is left past the end of the list by a removal; the list opens
    ' again without a highlighted row.
    <Fact>
    Public Sub ReopeningAfterARemovalPastThePlayingRow()
        TestApp.Run(
            Sub(folder)
                ' Play the last track, index 2, before opening the window.
                Dim main = TestApp.StartWithList(folder, 5, "a", "b", "c")
                main.ToolStripComboBox1.SelectedIndex = 2
                main.ToolStripButton19.PerformClick()
                ' Removing row 0 leaves two rows while the playing index is still 2, one past the
                ' end.
                My.Forms.Form3.ListView1.Items(0).Selected = True
                My.Forms.Form3.ToolStripSplitButton4.PerformButtonClick()
                For Each show As ToolStripItem In {main.ToolStripButton19, main.显示列表ToolStripMenuItem, main.显示列表ToolStripMenuItem1}
                    main.关闭列表ToolStripMenuItem1.PerformClick()
                    show.PerformClick()
                    ' Each reopen must build both rows without failing on the stale index.
                    Assert.Equal(2, My.Forms.Form3.ListView1.Items.Count)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub AddFilesAndAFolder()
        TestApp.Run(
            Sub(folder)
                ' Show without Open means there is no saved list, so the window starts with no
                ' tracks.
                Dim f = Show(folder)
                ' z.wav is created empty, so its size comes out as 0M.
                File.Create(Path.Combine(folder, "z.wav")).Close()
                ' Several files chosen at once come back as quoted paths separated by spaces, the
                ' multi-select file dialog form.
                TestApp.Answer("""" & Track(folder, "a.wav") & """ """ & Track(folder, "b.wav") & """ """ & Path.Combine(folder, "z.wav") & """")
                f.ToolStripSplitButton3.PerformButtonClick()
                ' The single-file menu item adds c.wav after the three from the button.
                TestApp.Answer(Track(folder, "c.wav"))
                f.文件ToolStripMenuItem1.PerformClick()
                ' Only e.mp3 and f.wma end up in the expected list below. g.WAV, with its
                ' upper-case extension, and h.txt are not taken from the folder.
                For Each n In {"e.mp3", "f.wma", "g.WAV", "h.txt"}
                    TestApp.Wav(Path.Combine(folder, "n", n), 1)
                Next
                f.FolderBrowserDialog1.SelectedPath = Path.Combine(folder, "n")
                ' The empty answer lets the folder dialog return with the preset path.
                TestApp.Answer("")
                f.文件ToolStripMenuItem.PerformClick()
                TestApp.Answer(Track(folder, "d.wav"))
                f.添加ToolStripMenuItem.PerformClick()
                ' Tracks are appended in the order they were added, and folder files come in as e
                ' then f.
                Dim names = {"a.wav", "b.wav", "z.wav", "c.wav", "e.mp3", "f.wma", "d.wav"}
                ' The window, the main window, both combos and the name column must all hold the
                ' same seven names in the same order.
                Assert.Equal(names, Items(f.CheckedListBox2))
                Assert.Equal(names, Items(My.Forms.Form1.CheckedListBox2))
                Assert.Equal(names, f.ComboBox1.Items.Cast(Of String)())
                Assert.Equal(names, My.Forms.Form1.ToolStripComboBox1.Items.Cast(Of String)())
                Assert.Equal(names, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(1).Text))
                ' Index 5 is f.wma's full path, so the stored path points at a real file.
                Assert.True(File.Exists(My.Forms.Form1.CheckedListBox3.Items(5)))
                ' An empty file is 0 MB.
                Assert.Equal("0M", f.ListView1.Items(2).SubItems(2).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayFromTheList()
        TestApp.Run(
            Sub(folder)
                Dim f = Open(folder, {"默认"}, "a.wav", "b.wav", "c.wav")
                Dim main = My.Forms.Form1
                f.ListView1.Items(1).Selected = True
                ' ListView has no PerformDoubleClick, so the protected OnDoubleClick is called
                ' through reflection to play the selected row.
                GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ListView1, {EventArgs.Empty})
                Assert.EndsWith("b.wav", main.AxWindowsMediaPlayer1.URL)
                ' Label3 holds the 0-based index, so b shows as "1".
                Assert.Equal("1", main.Label3.Text)
                ' Picking in the window's combo plays the track and colours its row at once.
                f.ComboBox1.SelectedIndex = 2
                Assert.EndsWith("c.wav", main.AxWindowsMediaPlayer1.URL)
                Assert.Equal(Color.LightBlue, f.ListView1.Items(2).BackColor)
                TestApp.Pump(300)
                ' Tick a and c, then play the ticked ones. Play starts with the first ticked row,
                ' and Timer9 is then running.
                f.ListView1.Items(0).Checked = True
                f.ListView1.Items(2).Checked = True
                f.播放所选ToolStripMenuItem.PerformClick()
                Assert.EndsWith("a.wav", main.AxWindowsMediaPlayer1.URL)
                Assert.True(main.Timer9.Enabled)
                TestApp.Pump(300)
                ' The count stays over all three rows, not the two ticked ones, so a reads "1/3".
                Assert.Equal("1/3", f.Label2.Text)
                Assert.Equal(Color.LightBlue, f.ListView1.Items(0).BackColor)
                ' The ticks are copied to the main window's checked names.
                Assert.Equal({"a.wav", "c.wav"}, main.CheckedListBox2.CheckedItems.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub RemoveAndManageTracks()
        TestApp.Run(
            Sub(folder)
                Dim f = Open(folder, {"默认"}, "a.wav", "b.wav", "c.wav", "d.wav", "e.wav")
                ' With no row selected, the row actions do nothing.
                f.ToolStripSplitButton4.PerformButtonClick()
                ' This covers every row action, including the delete, save-as, copy and rename
                ' items, with no row selected.
                For Each item In {f.从列表移除ToolStripMenuItem, f.从列表删除ToolStripMenuItem, f.删除文件ToolStripMenuItem, f.删除文件ToolStripMenuItem1, f.删除文件ToolStripMenuItem2, f.转存ToolStripMenuItem, f.复制ToolStripMenuItem, f.重命名ToolStripMenuItem1}
                    item.PerformClick()
                Next
                ' No row was removed and the first file is still on disk.
                Assert.Equal(5, f.ListView1.Items.Count)
                Assert.True(File.Exists(Path.Combine(folder, "m", "a.wav")))
                f.ListView1.Items(0).Selected = True
                ' Removing from the list leaves b first in both the rows and the names.
                f.ToolStripSplitButton4.PerformButtonClick()
                Assert.Equal({"b.wav", "c.wav", "d.wav", "e.wav"}, Items(f.CheckedListBox2))
                f.ListView1.Items(0).Selected = True
                ' Row 0 is now b, and this deletes its file from disk.
                f.删除文件ToolStripMenuItem.PerformClick()
                Assert.False(File.Exists(Path.Combine(folder, "m", "b.wav")))
                f.ListView1.Items(0).Selected = True
                ' Row 0 is now c, which is saved as a copy at the answered path.
                TestApp.Answer(Path.Combine(folder, "copy.wav"))
                f.转存ToolStripMenuItem.PerformClick()
                Assert.True(File.Exists(Path.Combine(folder, "copy.wav")))
                ' Saved again onto that copy, with the replace question answered yes.
                File.WriteAllText(Path.Combine(folder, "copy.wav"), "old")
                TestApp.Answer(Path.Combine(folder, "copy.wav"))
                ' The second answer is the yes to the replace question.
                TestApp.Answer("")
                f.转存ToolStripMenuItem.PerformClick()
                ' After the overwrite the copy has c's length, not the 3 bytes of "old".
                Assert.Equal(New FileInfo(Track(folder, "c.wav")).Length, New FileInfo(Path.Combine(folder, "copy.wav")).Length)
                f.ListView1.Items(1).Selected = True
                f.复制ToolStripMenuItem.PerformClick()
                ' Row 1, d.wav, has its name put on the clipboard.
                Assert.Equal("d.wav", Clipboard.GetText())
                f.ListView1.Items(1).Selected = True
                TestApp.Answer("x.mp3")
                ' The listed name becomes x.mp3, but the file keeps its old extension and is
                ' renamed to x.wav. The old file is gone.
                f.重命名ToolStripMenuItem1.PerformClick()
                Assert.Equal({"c.wav", "x.mp3", "e.wav"}, Items(My.Forms.Form1.CheckedListBox2))
                Assert.Equal(Path.Combine(folder, "m") & "\x.wav", f.CheckedListBox3.Items(1))
                Assert.True(File.Exists(Path.Combine(folder, "m", "x.wav")))
                Assert.False(File.Exists(Path.Combine(folder, "m", "d.wav")))
                ' ToolStripButton2 empties the rows and the main window's paths together.
                f.ToolStripButton2.PerformClick()
                Assert.Empty(f.ListView1.Items)
                Assert.Empty(My.Forms.Form1.CheckedListBox3.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub RemovingCheckedRowsKeepsNamesAndPathsPaired()
        TestApp.Run(
            Sub(folder)
                Dim f = Open(folder, {"默认"}, "a.wav", "b.wav", "c.wav", "d.wav", "e.wav")
                Dim main = My.Forms.Form1
                f.ListView1.Items(1).Checked = True
                ' Tick b and d and remove the ticked rows, which leaves a, c and e.
                f.ListView1.Items(3).Checked = True
                f.删除ToolStripMenuItem1.PerformClick()
                f.ListView1.Items(0).Checked = True
                ' Tick a, now row 0, and run the split button. Only c and e are left.
                f.ToolStripSplitButton2.PerformButtonClick()
                For Each box In {f.CheckedListBox2, main.CheckedListBox2}
                    ' Names must stay in step in both windows.
                    Assert.Equal({"c.wav", "e.wav"}, Items(box))
                Next
                For Each box In {f.CheckedListBox3, main.CheckedListBox3}
                    ' Paths must stay in line with the names, c then e.
                    Assert.Equal({Track(folder, "c.wav"), Track(folder, "e.wav")}, Items(box))
                Next
                ' The number column is renumbered from 1 after each removal.
                Assert.Equal({"1", "2"}, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(r) r.Text))
                ' A second c.wav from another folder, its file deleted from the last row.
                Dim other = TestApp.Wav(Path.Combine(folder, "n", "c.wav"), 1)
                TestApp.Answer(other)
                ' The second c.wav is added as a third row, with the same name as row 0.
                f.ToolStripSplitButton3.PerformButtonClick()
                f.ListView1.Items(2).Selected = True
                ' Deleting the file of row 2 must remove that row, not the first c.wav that shares
                ' its name.
                f.删除文件ToolStripMenuItem.PerformClick()
                Assert.False(File.Exists(other))
                For Each box In {f.CheckedListBox2, main.CheckedListBox2}
                    ' The names and the paths are again c and e, so the first c.wav's path is the
                    ' one kept.
                    Assert.Equal({"c.wav", "e.wav"}, Items(box))
                Next
                For Each box In {f.CheckedListBox3, main.CheckedListBox3}
                    Assert.Equal({Track(folder, "c.wav"), Track(folder, "e.wav")}, Items(box))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckAndUncheckAll()
        TestApp.Run(
            Sub(folder)
                Dim f = Open(folder, {"默认"}, "a.wav", "b.wav")
                ' Ticking all must reach both the rows and the checked names, and so must
                ' unticking all.
                f.全选ToolStripMenuItem.PerformClick()
                Assert.Equal(2, f.ListView1.CheckedItems.Count)
                Assert.Equal(2, f.CheckedListBox2.CheckedItems.Count)
                f.全取消ToolStripMenuItem.PerformClick()
                Assert.Equal(0, f.ListView1.CheckedItems.Count)
                Assert.Equal(0, f.CheckedListBox2.CheckedItems.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewListSavesTheListLeftAndStartsEmpty()
        TestApp.Run(
            Sub(folder)
                Dim f = Open(folder, {"默认"}, "a.wav")
                Dim main = My.Forms.Form1
                ' Add b, so the list being left holds two tracks.
                TestApp.Answer(Track(folder, "b.wav"))
                f.ToolStripSplitButton3.PerformButtonClick()
                TestApp.Answer("我的最爱")
                ' The new-list button asks for a name. It saves the current list's names and paths
                ' before starting the new list empty.
                f.ToolStripButton1.PerformClick()
                Assert.Equal({"a.wav", "b.wav"}, Lines(folder, "默认2.txt"))
                Assert.Equal({Track(folder, "a.wav"), Track(folder, "b.wav")}, Lines(folder, "默认3.txt"))
                Assert.Empty(f.ListView1.Items)
                Assert.Empty(main.CheckedListBox2.Items)
                ' The new list becomes the selected one and is appended at the end.
                Assert.Equal("我的最爱", main.CheckedListBox1.SelectedItem)
                Assert.Equal({"默认", "我的最爱"}, Items(f.CheckedListBox1))
                TestApp.Answer(Track(folder, "c.wav"))
                f.ToolStripSplitButton3.PerformButtonClick()
                TestApp.Answer("二")
                ' The menu item does the same, saving 我的最爱 with its one track c.
                f.新建列表ToolStripMenuItem.PerformClick()
                Assert.Equal({"c.wav"}, Lines(folder, "我的最爱2.txt"))
                Assert.Equal({"默认", "我的最爱", "二"}, Items(main.CheckedListBox1))
                ' The first line of j.txt is "2", the index of 二, the list just made.
                Assert.Equal("2", Lines(folder, "j.txt")(0))
                ' A list just made and still empty has no <name>4.txt and no row to select.
                TestApp.Answer("三")
                ' Leaving the empty list 二 writes its position file with the value of Label3.
                f.ToolStripButton1.PerformClick()
                Assert.Equal({main.Label3.Text}, Lines(folder, "二4.txt"))
                Assert.Equal({"默认", "我的最爱", "二", "三"}, Items(main.CheckedListBox1))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAListReloadsTheFirstAndDropsMissingFiles()
        TestApp.Run(
            Sub(folder)
                ' L0 holds a. L1 and L2 get their files written directly, with paths to files that
                ' do not exist.
                Dim f = Open(folder, {"L0", "L1", "L2"}, "a.wav")
                Dim main = My.Forms.Form1
                File.WriteAllLines(Path.Combine(folder, "JBXXHLB", "L12.txt"), {"gone.wav"})
                File.WriteAllLines(Path.Combine(folder, "JBXXHLB", "L13.txt"), {folder & "/gone.wav"})
                File.WriteAllLines(Path.Combine(folder, "JBXXHLB", "L22.txt"), {"gone.wav", "c.wav", "gone2.wav"})
                File.WriteAllLines(Path.Combine(folder, "JBXXHLB", "L23.txt"), {folder & "/gone.wav", Track(folder, "c.wav"), folder & "/gone2.wav"})
                ' Deleting the current list L0 removes its files and reloads the first remaining
                ' list, L1. Its only file is missing, so L1 comes up empty.
                f.ToolStripStatusLabel2.PerformClick()
                Assert.False(File.Exists(Path.Combine(folder, "JBXXHLB", "L02.txt")))
                Assert.Equal({"L1", "L2"}, Items(main.CheckedListBox1))
                Assert.Empty(main.CheckedListBox2.Items)
                Assert.Empty(f.CheckedListBox3.Items)
                Assert.Equal("L1", main.CheckedListBox1.SelectedItem)
                ' Deleting L1 the menu way loads L2. Of its three entries only c.wav exists, so
                ' only c is kept in both the names and the paths.
                f.删除列表ToolStripMenuItem.PerformClick()
                Assert.Equal({"L2"}, Items(f.CheckedListBox1))
                Assert.Equal({"c.wav"}, Items(main.CheckedListBox2))
                Assert.Equal({Track(folder, "c.wav")}, Items(main.CheckedListBox3))
                Assert.Equal("c.wav", f.ListView1.Items(0).SubItems(1).Text)
                ' Each deleted list took its position file along, so its name can be taken again.
                TestApp.Answer("L1")
                ' L1 is free again, so renaming L2 to it works. The position file L14.txt is
                ' written with "0".
                f.重命名ToolStripMenuItem.PerformClick()
                Assert.Equal({"L1"}, Items(main.CheckedListBox1))
                Assert.Equal({"0"}, Lines(folder, "L14.txt"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RenamingAListKeepsTheOrder()
        TestApp.Run(
            Sub(folder)
                Dim f = Open(folder, {"L0", "L1", "L2", "L3"}, "a.wav")
                TestApp.Answer("X")
                ' Renaming the first list keeps it at index 0 and still selected.
                f.重命名ToolStripMenuItem.PerformClick()
                Assert.Equal({"X", "L1", "L2", "L3"}, Items(f.CheckedListBox1))
                Assert.Equal({"X", "L1", "L2", "L3"}, Items(My.Forms.Form1.CheckedListBox1))
                Assert.Equal(0, My.Forms.Form1.CheckedListBox1.SelectedIndex)
                ' The list's files move to the new name. L04.txt no longer exists.
                Assert.Equal({"a.wav"}, Lines(folder, "X2.txt"))
                Assert.False(File.Exists(Path.Combine(folder, "JBXXHLB", "L04.txt")))
                ' A list just made has no files yet to take the new name.
                TestApp.Answer("新")
                ' The new list 新 is appended at the end, and renaming it keeps that place.
                f.ToolStripButton1.PerformClick()
                TestApp.Answer("Y")
                f.重命名ToolStripMenuItem.PerformClick()
                Assert.Equal({"X", "L1", "L2", "L3", "Y"}, Items(My.Forms.Form1.CheckedListBox1))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddToAnotherList()
        TestApp.Run(
            Sub(folder)
                Dim f = Open(folder, {"L0", "L1", "L2"}, "a.wav", "b.wav", "c.wav")
                ' The pump lets the list menu items get their texts before they are read.
                TestApp.Pump(500)
                Assert.Equal({"L0", "L1", "L2"}, {f.ToolStripMenuItem2.Text, f.ToolStripMenuItem3.Text, f.ToolStripMenuItem4.Text})
                ' The current list's own item is disabled.
                Assert.False(f.ToolStripMenuItem2.Enabled)
                f.ComboBox1.SelectedIndex = 1
                ' With nothing ticked, the track chosen in the combo, b, is added to L1.
                f.ToolStripMenuItem3.PerformClick()
                Assert.Equal({"b.wav"}, Lines(folder, "L12.txt"))
                Assert.Equal({Track(folder, "b.wav")}, Lines(folder, "L13.txt"))
                f.ListView1.Items(0).Checked = True
                f.ListView1.Items(2).Checked = True
                ' With rows ticked, the ticked rows a and c are appended after b, in row order.
                f.ToolStripMenuItem3.PerformClick()
                Assert.Equal({"b.wav", "a.wav", "c.wav"}, Lines(folder, "L12.txt"))
                Assert.Equal({Track(folder, "b.wav"), Track(folder, "a.wav"), Track(folder, "c.wav")}, Lines(folder, "L13.txt"))
                ' Removing a row redraws the rows unticked while the names keep their ticks: the
                ' paths go by the same ticks as the names.
                f.ListView1.Items(1).Selected = True
                ' Remove b's row, then add again. The names and the paths appended must stay the
                ' same length.
                f.ToolStripSplitButton4.PerformButtonClick()
                f.ToolStripMenuItem3.PerformClick()
                Assert.Equal(Lines(folder, "L12.txt").Length, Lines(folder, "L13.txt").Length)
            End Sub)
    End Sub

    <Fact>
    Public Sub FiveListsAPage()
        TestApp.Run(
            Sub(folder)
                ' Twelve empty lists, L0 to L11, give three pages: 5, 5 and 2.
                Dim f = Open(folder, Enumerable.Range(0, 12).Select(Function(i) "L" & i).ToArray())
                ' The five list slots, counting only the visible ones, which is how a short last
                ' page shows.
                Dim page = Function() {f.ToolStripMenuItem2, f.ToolStripMenuItem3, f.ToolStripMenuItem4, f.ToolStripMenuItem5, f.ToolStripMenuItem6}.Where(Function(m) m.Available).Select(Function(m) m.Text)
                TestApp.Pump(500)
                Assert.Equal({"L0", "L1", "L2", "L3", "L4"}, page())
                Assert.False(f.ToolStripMenuItem2.Enabled)
                ' The next-page item names its range. The previous-page item is hidden on the
                ' first page.
                Assert.Equal("6至10", f.ToolStripMenuItem12.Text)
                Assert.False(f.ToolStripMenuItem7.Available)
                f.ToolStripMenuItem12.PerformClick()
                TestApp.Pump(500)
                Assert.Equal({"L5", "L6", "L7", "L8", "L9"}, page())
                ' On the second page the first slot is L5, not the current list, so it is enabled.
                Assert.True(f.ToolStripMenuItem2.Enabled)
                Assert.Equal({"1至5", "11至12"}, {f.ToolStripMenuItem7.Text, f.ToolStripMenuItem12.Text})
                f.ToolStripMenuItem12.PerformClick()
                TestApp.Pump(500)
                ' The last page shows L10 and L11 and has no next page.
                Assert.Equal({"L10", "L11"}, page())
                Assert.False(f.ToolStripMenuItem12.Available)
                ' Going back twice returns through L5 to L9 to the first page, where the
                ' previous-page item is hidden again.
                f.ToolStripMenuItem7.PerformClick()
                TestApp.Pump(500)
                Assert.Equal({"L5", "L6", "L7", "L8", "L9"}, page())
                f.ToolStripMenuItem7.PerformClick()
                TestApp.Pump(500)
                Assert.Equal({"L0", "L1", "L2", "L3", "L4"}, page())
                Assert.False(f.ToolStripMenuItem7.Available)
            End Sub)
    End Sub
End Class
