' Manages one playlist's tracks on this form and keeps Form1's copies in step: CheckedListBox2
' holds track names and CheckedListBox3 the full paths at the same indexes, Form1.CheckedListBox2
' and Form1.CheckedListBox3 mirror them, and ListView1, ComboBox1 and Form1.ToolStripComboBox1 are
' rebuilt from them after every add or delete. Menu handlers add files from a dialog, delete or
' copy a track's file, check or uncheck all rows, and play the first checked row in Form1's media
' player. Timer2 turns the checked entries of CheckedListBox1 into up to five menu items. Clicking
' one of those items appends the chosen tracks' names and paths to a pair of text files named
' after that entry. When no track is checked, those handlers need Form1.Label3 to hold a valid row
' index, as 播放所选ToolStripMenuItem_Click sets it.
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Its Tick handler refreshes the playlist menu items below from CheckedListBox1; it is
    ''' separate from Form1.Timer2, which the play handler enables.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' ToolStripMenuItem2 to ToolStripMenuItem6 are five slots that Timer2_Tick fills in order from
    ''' the checked entries of CheckedListBox1.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Both hold the last Add selection in matching order: fileNames has bare names and filePaths has full
    ''' paths.
    ''' </summary>
    Dim fileNames() As String
    Dim filePaths() As String


    ''' <summary>
    ''' Deletes the selected track's file from disk first, then removes its entry from both forms'
    ''' lists and rebuilds the views. If the delete throws, for example on a file in use, the method
    ''' leaves before any list has changed.
    ''' </summary>
    Private Sub 删除文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除文件ToolStripMenuItem.Click
        Dim si As Integer
        ' With no row selected nothing happens. The row index doubles as the index into both
        ' checked lists because ListView1 is rebuilt from them in the same order.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        si = ListView1.Items.IndexOf(ListView1.SelectedItems(0))
        Dim songFile As New System.IO.FileInfo(CheckedListBox3.Items(si))
        songFile.Delete()
        ' The entry at si goes, even where another track has the same name.
        CheckedListBox2.Items.RemoveAt(si)
        CheckedListBox3.Items.RemoveAt(si)

        ' Form1's lists are cut at the same index, which is right only while they mirror this
        ' form's lists entry for entry, as the add handler keeps them.
        Form1.CheckedListBox2.Items.RemoveAt(si)
        Form1.CheckedListBox3.Items.RemoveAt(si)
        ' The three views are emptied and refilled rather than patched, so every row number after
        ' the deleted row drops by one.
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ListView1.Items.Clear()
        For i As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
            Dim trackFile As New System.IO.FileInfo(CheckedListBox3.Items(i))
            ' Length is in bytes, so dividing by 1024 ^ 2 gives megabytes: 5,767,168 bytes gives
            ' 5.5. The Exists test keeps a missing file from throwing when Length is read.
            Dim sizeMB As Double = If(trackFile.Exists, trackFile.Length, 0) / 1024 ^ 2
            ' Format returns a string that is converted back to Double. This trims to two decimals:
            ' 5 shows as "5M", 0.25 as "0.25M", and a file under 5 KB or no longer on disk as "0M".
            sizeMB = Format(sizeMB, "0.##")
            ' Items.Add(i + 1) numbers rows from 1, and ListView1.Items(i) is the row just added
            ' because the list was cleared before the loop.
            ListView1.Items.Add(i + 1)
            ListView1.Items(i).SubItems.Add(CheckedListBox2.Items.Item(i))
            ListView1.Items(i).SubItems.Add(sizeMB & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items.Item(i))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items.Item(i))
        Next
        Form1.ToolStripComboBox1.EndUpdate()

        ComboBox1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Copies the selected track's file to a path picked in the save dialog; no list is changed.
    ''' </summary>
    Private Sub 转存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 转存ToolStripMenuItem.Click
        Dim savePath As String
        Dim si As Integer
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        si = ListView1.Items.IndexOf(ListView1.SelectedItems(0))
        With SaveFileDialog1
            .Title = "保存文件！"
            .Filter = "音频文件(*.mp3;*.wav;*.wma)|*.mp3;*.wav;*.wma|所有文件(*.*)|*.*"
            .AddExtension = True
            ' Prefills the dialog with the source's bare file name, so accepting it as is keeps
            ' the same name in the chosen folder.
            .FileName = System.IO.Path.GetFileName(CheckedListBox3.Items(si))
            .CheckPathExists = True
        End With
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            savePath = SaveFileDialog1.FileName
            If savePath <> "" Then
                Dim songFile As New System.IO.FileInfo(CheckedListBox3.Items(si))
                ' The dialog has already asked before an existing file is replaced.
                songFile.CopyTo(savePath, True)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Appends every file picked in the dialog to both forms' lists, then rebuilds the views as the
    ''' delete handler does. Nothing checks for duplicates, so picking a file already listed adds a
    ''' second row for it.
    ''' </summary>
    Private Sub 添加ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加ToolStripMenuItem.Click
        With OpenFileDialog1
            .Multiselect = True
            .CheckFileExists = True
            .Title = "打开音频文件"
            .Filter = "音频文件(mp3)|*.wav;*.mp3;*.wma;*.au;*.aif|所有文件(*.*)|*.*"

        End With
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
            Return
        End If
        ' FileNames and SafeFileNames come back in the same order with the same length, so
        ' filePaths(i) is the full path of fileNames(i).
        filePaths = OpenFileDialog1.FileNames
        fileNames = OpenFileDialog1.SafeFileNames
        ' Each file goes into all four lists in one pass, which keeps a name's index equal to its
        ' path's index in both forms.
        For i As Integer = 0 To fileNames.Count - 1 Step 1
            CheckedListBox2.Items.Add(fileNames(i))
            CheckedListBox3.Items.Add(filePaths(i))
            Form1.CheckedListBox2.Items.Add(fileNames(i))
            Form1.CheckedListBox3.Items.Add(filePaths(i))
        Next

        ' This rebuild repeats the one in the delete handler step for step; a change to the row
        ' format has to be made in both places.
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ListView1.Items.Clear()
        For i As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
            Dim trackFile As New System.IO.FileInfo(CheckedListBox3.Items(i))
            Dim sizeMB As Double = If(trackFile.Exists, trackFile.Length, 0) / 1024 ^ 2
            sizeMB = Format(sizeMB, "0.##")
            ListView1.Items.Add(i + 1)
            ListView1.Items(i).SubItems.Add(CheckedListBox2.Items.Item(i))
            ListView1.Items(i).SubItems.Add(sizeMB & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items.Item(i))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items.Item(i))
        Next

        Form1.ToolStripComboBox1.EndUpdate()
        ComboBox1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Plays the first checked row in Form1's media player, copies this form's check marks onto
    ''' Form1's list and switches the timers.
    ''' </summary>
    Private Sub 播放所选ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 播放所选ToolStripMenuItem.Click
        ' Only the first checked row is played; with no row checked, the player's URL and
        ' Form1.Label3 keep their previous values.
        For j As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(j).Checked = True Then
                CheckedListBox2.SelectedIndex = j
                Form1.CheckedListBox2.SelectedIndex = j
                Form1.AxWindowsMediaPlayer1.URL = CheckedListBox3.Items.Item(j)
                ' Label3 keeps the row index as text; the playlist menu handlers read it back as
                ' the track to save when nothing is checked.
                Form1.Label3.Text = j
                Exit For
            End If

        Next
        ' With no row selected, SelectedItems(0) throws and the empty Catch ends this block, but
        ' the check marks set by the loop stay in place.
        Try
            For i As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).Checked = True Then
                    Form1.CheckedListBox2.SetItemChecked(i, True)
                End If
            Next
            Form1.CheckedListBox2.SelectedIndex = ListView1.Items.IndexOf(ListView1.SelectedItems(0))
        Catch ex As Exception

        End Try

        ' The timers are switched whatever happened above, even when no row was checked.
        Form1.Timer9.Enabled = True
        Form1.Timer3.Enabled = False
        Form1.Timer2.Enabled = True
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' On each tick, shows one menu item per checked entry of CheckedListBox1, up to five, and
    ''' disables the item that matches the selected entry.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim si As Integer
        ' si becomes the index of the first checked entry; with none checked it stays 0.
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemCheckState(i) = CheckState.Checked Then
                si = i
                Exit For
            End If
        Next
        ' Only counts 1 to 5 are handled; with 0 or more than 5 checked, texts and visibility stay
        ' as the previous tick left them. Example: entries 2, 3 and 4 checked give si = 2 and a
        ' count of 3, so items 2 to 4 show entries 2 to 4 and items 5 and 6 are hidden.
        Dim checkedLists As Integer = CheckedListBox1.CheckedItems.Count
        If checkedLists = 1 Then
            ' Texts are taken from the checkedLists items starting at si. This expects the checked playlists
            ' to sit next to each other.
            ToolStripMenuItem2.Text = CheckedListBox1.Items(si)
            ToolStripMenuItem2.Visible = True
            ToolStripMenuItem3.Visible = False
            ToolStripMenuItem4.Visible = False
            ToolStripMenuItem5.Visible = False
            ToolStripMenuItem6.Visible = False
        ElseIf checkedLists = 2 Then
            ToolStripMenuItem2.Text = CheckedListBox1.Items(si)
            ToolStripMenuItem2.Visible = True
            ToolStripMenuItem3.Text = CheckedListBox1.Items(si + 1)
            ToolStripMenuItem3.Visible = True
            ToolStripMenuItem4.Visible = False
            ToolStripMenuItem5.Visible = False
            ToolStripMenuItem6.Visible = False
        ElseIf checkedLists = 3 Then
            ToolStripMenuItem2.Text = CheckedListBox1.Items(si)
            ToolStripMenuItem2.Visible = True

            ToolStripMenuItem3.Text = CheckedListBox1.Items(si + 1)
            ToolStripMenuItem3.Visible = True

            ToolStripMenuItem4.Text = CheckedListBox1.Items(si + 2)
            ToolStripMenuItem4.Visible = True

            ToolStripMenuItem5.Visible = False
            ToolStripMenuItem6.Visible = False
        ElseIf checkedLists = 4 Then
            ToolStripMenuItem2.Text = CheckedListBox1.Items(si)
            ToolStripMenuItem2.Visible = True

            ToolStripMenuItem3.Text = CheckedListBox1.Items(si + 1)
            ToolStripMenuItem3.Visible = True

            ToolStripMenuItem4.Text = CheckedListBox1.Items(si + 2)
            ToolStripMenuItem4.Visible = True

            ToolStripMenuItem5.Text = CheckedListBox1.Items(si + 3)
            ToolStripMenuItem5.Visible = True

            ToolStripMenuItem6.Visible = False
        ElseIf checkedLists = 5 Then
            ToolStripMenuItem2.Text = CheckedListBox1.Items(si)
            ToolStripMenuItem2.Visible = True

            ToolStripMenuItem3.Text = CheckedListBox1.Items(si + 1)
            ToolStripMenuItem3.Visible = True

            ToolStripMenuItem4.Text = CheckedListBox1.Items(si + 2)
            ToolStripMenuItem4.Visible = True

            ToolStripMenuItem5.Text = CheckedListBox1.Items(si + 3)
            ToolStripMenuItem5.Visible = True

            ToolStripMenuItem6.Text = CheckedListBox1.Items(si + 4)
            ToolStripMenuItem6.Visible = True

        End If
        ' SelectedIndex is compared with si to si + 4 and the item in the matching position is
        ' disabled while the other four are enabled: with entries 2 to 4 checked and entry 3
        ' selected, ToolStripMenuItem3 is disabled. A selection of -1 or one outside that range
        ' enables all five.
        Try
            If CheckedListBox1.SelectedIndex = si Then
                ToolStripMenuItem2.Enabled = False
                ToolStripMenuItem3.Enabled = True
                ToolStripMenuItem4.Enabled = True
                ToolStripMenuItem5.Enabled = True
                ToolStripMenuItem6.Enabled = True
            ElseIf CheckedListBox1.SelectedIndex = si + 1 Then
                ToolStripMenuItem3.Enabled = False
                ToolStripMenuItem2.Enabled = True
                ToolStripMenuItem4.Enabled = True
                ToolStripMenuItem5.Enabled = True
                ToolStripMenuItem6.Enabled = True
            ElseIf CheckedListBox1.SelectedIndex = si + 2 Then
                ToolStripMenuItem4.Enabled = False
                ToolStripMenuItem3.Enabled = True
                ToolStripMenuItem2.Enabled = True
                ToolStripMenuItem5.Enabled = True
                ToolStripMenuItem6.Enabled = True
            ElseIf CheckedListBox1.SelectedIndex = si + 3 Then
                ToolStripMenuItem5.Enabled = False
                ToolStripMenuItem3.Enabled = True
                ToolStripMenuItem4.Enabled = True
                ToolStripMenuItem2.Enabled = True
                ToolStripMenuItem6.Enabled = True
            ElseIf CheckedListBox1.SelectedIndex = si + 4 Then
                ToolStripMenuItem6.Enabled = False
                ToolStripMenuItem3.Enabled = True
                ToolStripMenuItem4.Enabled = True
                ToolStripMenuItem5.Enabled = True
                ToolStripMenuItem2.Enabled = True
            Else
                ToolStripMenuItem2.Enabled = True
                ToolStripMenuItem3.Enabled = True
                ToolStripMenuItem4.Enabled = True
                ToolStripMenuItem5.Enabled = True
                ToolStripMenuItem6.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks every track in CheckedListBox2 and ListView1, indexing ListView1 with
    ''' CheckedListBox2's indexes, so the two need the same row count, as the rebuild keeps them.
    ''' </summary>
    Private Sub 全选ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全选ToolStripMenuItem.Click
        If CheckedListBox2.Items.Count > 0 Then
            For i As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                CheckedListBox2.SetItemChecked(i, True)
                ListView1.Items(i).Checked = True

            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the check-all handler, clearing both lists' check marks at the same indexes.
    ''' </summary>
    Private Sub 全取消ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全取消ToolStripMenuItem.Click
        If CheckedListBox2.Items.Count > 0 Then
            For i As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                CheckedListBox2.SetItemChecked(i, False)
                ListView1.Items(i).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Appends tracks to the playlist named by this item's text: names go to
    ''' &lt;base&gt;\JBXXHLB\&lt;text&gt;2.txt and full paths to &lt;text&gt;3.txt, where
    ''' &lt;base&gt; is the first entry of Form1.ListBox1. If any track in CheckedListBox2 is
    ''' checked, all checked tracks are written in list order; if none is, only the track at
    ''' Form1.Label3's index.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem2.Click

        listFile = Form1.ListBox1.Items.Item(0) & "\JBXXHLB\" & ToolStripMenuItem2.Text & "2.txt"
        ' Label3's text is converted to Integer here, so empty or non-numeric text throws before
        ' either file is opened.
        Dim pr As Integer = Form1.Label3.Text
        Dim fInfo As New System.IO.FileInfo(listFile)
        ' An existing file is opened for appending and a missing one is created; both branches
        ' then write the same lines.
        If fInfo.Exists() = True Then
            Using wrf As New System.IO.StreamWriter(listFile, True)
                If CheckedListBox2.CheckedItems.Count = 0 Then
                    ' Column 1 of row pr holds the track name, the same text as
                    ' CheckedListBox2.Items(pr), because ListView1 is rebuilt from that list in
                    ' order.
                    wrf.WriteLine(ListView1.Items.Item(pr).SubItems(1).Text)
                ElseIf CheckedListBox2.CheckedItems.Count > 0 Then
                    For j As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                            wrf.WriteLine(CheckedListBox2.Items(j))
                        End If
                    Next
                End If
                wrf.Close()
            End Using

        ElseIf fInfo.Exists = False Then
            Using wrf As System.IO.StreamWriter = fInfo.CreateText
                If CheckedListBox2.CheckedItems.Count = 0 Then
                    wrf.WriteLine(ListView1.Items.Item(pr).SubItems(1).Text)
                ElseIf CheckedListBox2.CheckedItems.Count > 0 Then
                    For j As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                            wrf.WriteLine(CheckedListBox2.Items(j))
                        End If
                    Next
                End If
                wrf.Close()
            End Using
        End If


        ' The paths file sits beside the names file and differs only in the 3 suffix.
        listFile = Form1.ListBox1.Items.Item(0) & "\JBXXHLB\" & ToolStripMenuItem2.Text & "3.txt"

        fInfo = New System.IO.FileInfo(listFile)
        If fInfo.Exists() = True Then
            Using wrf As New System.IO.StreamWriter(listFile, True)
                ' This tests CheckedListBox2's checks, as the names file above does, so the two
                ' files stay line-aligned.
                If CheckedListBox2.CheckedItems.Count = 0 Then
                    wrf.WriteLine(CheckedListBox3.Items(pr))
                ElseIf CheckedListBox2.CheckedItems.Count > 0 Then
                    For j As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                            wrf.WriteLine(CheckedListBox3.Items(j))
                        End If
                    Next
                End If
                wrf.Close()
            End Using

        ElseIf fInfo.Exists = False Then
            Using wrf As System.IO.StreamWriter = fInfo.CreateText
                If CheckedListBox2.CheckedItems.Count = 0 Then
                    wrf.WriteLine(CheckedListBox3.Items(pr))
                ElseIf CheckedListBox2.CheckedItems.Count > 0 Then
                    For j As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                            wrf.WriteLine(CheckedListBox3.Items(j))
                        End If
                    Next
                End If
                wrf.Close()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Does what ToolStripMenuItem2_Click does, for the playlist named by ToolStripMenuItem3's
    ''' text; a change to the file layout has to be made in both handlers.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem3.Click
        listFile = Form1.ListBox1.Items.Item(0) & "\JBXXHLB\" & ToolStripMenuItem3.Text & "2.txt"
        Dim pr As Integer = Form1.Label3.Text
        Dim fInfo As New System.IO.FileInfo(listFile)
        If fInfo.Exists() = True Then
            Using wrf As New System.IO.StreamWriter(listFile, True)
                If CheckedListBox2.CheckedItems.Count = 0 Then
                    wrf.WriteLine(ListView1.Items.Item(pr).SubItems(1).Text)
                ElseIf CheckedListBox2.CheckedItems.Count > 0 Then
                    For j As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                            wrf.WriteLine(CheckedListBox2.Items(j))
                        End If
                    Next
                End If
                wrf.Close()
            End Using

        ElseIf fInfo.Exists = False Then
            Using wrf As System.IO.StreamWriter = fInfo.CreateText
                If CheckedListBox2.CheckedItems.Count = 0 Then
                    wrf.WriteLine(ListView1.Items.Item(pr).SubItems(1).Text)
                ElseIf CheckedListBox2.CheckedItems.Count > 0 Then
                    For j As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                            wrf.WriteLine(CheckedListBox2.Items(j))
                        End If
                    Next
                End If
                wrf.Close()
            End Using
        End If
        ' Paths go to the matching 3.txt file and are chosen by CheckedListBox2's checks, so they
        ' pair line for line with the names written above.
        listFile = Form1.ListBox1.Items.Item(0) & "\JBXXHLB\" & ToolStripMenuItem3.Text & "3.txt"
        fInfo = New System.IO.FileInfo(listFile)
        If fInfo.Exists() = True Then
            Using wrf As New System.IO.StreamWriter(listFile, True)
                If CheckedListBox2.CheckedItems.Count = 0 Then
                    wrf.WriteLine(CheckedListBox3.Items(pr))
                ElseIf CheckedListBox2.CheckedItems.Count > 0 Then
                    For j As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                            wrf.WriteLine(CheckedListBox3.Items(j))
                        End If
                    Next
                End If
                wrf.Close()
            End Using

        ElseIf fInfo.Exists = False Then
            Using wrf As System.IO.StreamWriter = fInfo.CreateText
                If CheckedListBox2.CheckedItems.Count = 0 Then
                    wrf.WriteLine(CheckedListBox3.Items(pr))
                ElseIf CheckedListBox2.CheckedItems.Count > 0 Then
                    For j As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                            wrf.WriteLine(CheckedListBox3.Items(j))
                        End If
                    Next
                End If
                wrf.Close()
            End Using
        End If
    End Sub

End Class
