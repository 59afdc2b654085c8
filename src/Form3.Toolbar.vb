' Manages a playlist that is kept as parallel lists on this form and mirrored on Form1:
' CheckedListBox2 holds display names and CheckedListBox3 holds full paths, with one entry per
' track at the same index in both. Toolbar and menu handlers add files, remove or delete one
' selected row, or clear everything, and then rebuild ListView1 and both combo boxes from the name
' and path lists. Every handler that changes the lists applies the same change to Form1's copies,
' so both forms keep the same indexes. Saving a list writes it to text files in a folder taken
' from Form1.ListBox1's first item.
Imports System.IO
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the text from the new-list prompt, which is then added to both forms' CheckedListBox1.
    ''' </summary>
    Public newListName As Object
    Private Sub ToolStripSplitButton3_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton3.ButtonClick
        Dim i As Integer
        Dim fl As FileInfo
        Dim length As Double
        With OpenFileDialog1
            .Multiselect = True
            .CheckFileExists = True
            .Title = "打开音频文件"
            .Filter = "音频文件(*.mp3;*.wav;*.wma;*.au;*.aif)|*.mp3;*.wav;*.wma;*.au;*.aif|所有文件(*.*)|*.*"
        End With
        ' Only Cancel aborts; any other dialog result goes on with the selected files.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' The new selection replaces the shared filePaths and fileNames arrays. Both come from one
        ' dialog in the same order, so index i pairs a name with its path.
        filePaths = OpenFileDialog1.FileNames
        fileNames = OpenFileDialog1.SafeFileNames
        ' New files are appended after any existing entries, so the views below are rebuilt over
        ' the whole list, not only the new files.
        For i = 0 To fileNames.Count - 1
            CheckedListBox2.Items.Add(fileNames(i))
            CheckedListBox3.Items.Add(filePaths(i))
            Form1.CheckedListBox2.Items.Add(fileNames(i))
            Form1.CheckedListBox3.Items.Add(filePaths(i))
        Next
        ' BeginUpdate holds back repainting of both combo boxes until the matching EndUpdate calls
        ' after the loop.
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ListView1.Items.Clear()
        For i = 0 To CheckedListBox2.Items.Count - 1
            fl = New FileInfo(CheckedListBox3.Items(i))
            ' Bytes to megabytes. For example, 3,500,000 / 1024 / 1024 ≈ 3.3379, which
            ' Format("0.##") rounds to 3.34 and shows as "3.34M"; an empty file shows "0M".
            length = If(fl.Exists, fl.Length, 0) / 1024 / 1024
            ' Format returns a string, and assigning it to the Double parses it back, so the value
            ' keeps at most two decimals.
            length = Format(length, "0.##")
            ' The first column shows a 1-based row number. ListView row i matches list index i,
            ' and the delete handlers rely on that match.
            ListView1.Items.Add(i + 1)
            ListView1.Items.Item(i).SubItems.Add(CheckedListBox2.Items(i))
            ListView1.Items.Item(i).SubItems.Add(length & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(i))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(i))
        Next
        Form1.ToolStripComboBox1.EndUpdate()
        ComboBox1.EndUpdate()
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim listDir As String
        ' The save folder is the JBXXHLB subfolder under the path held in Form1.ListBox1's first
        ' item.
        listDir = Form1.ListBox1.Items(0) & "\JBXXHLB\"
        newListName = InputBox("请输入新列表名字！", "新建列表。", "我的最爱")
        Dim i As Integer
        ' An empty answer, which is also what InputBox returns when the prompt is cancelled, stops
        ' here before any file is written.
        If Len(newListName) = 0 Then Exit Sub
        ' The current list is saved under the name selected in CheckedListBox1 plus a suffix:
        ' 2.txt holds names, 3.txt holds paths and 4.txt holds Form1.Label3's text.
        listFile = CheckedListBox1.SelectedItem & "2.txt"
        Dim fl As New FileInfo(listDir & listFile)
        ' Both branches give the same result, because the StreamWriter path constructor overwrites
        ' an existing file. The file ends up with one line per item.
        If fl.Exists = False Then
            Dim sw As StreamWriter = fl.CreateText
            For i = 0 To CheckedListBox2.Items.Count - 1
                sw.WriteLine(CheckedListBox2.Items(i))
            Next
            sw.Close()
        ElseIf fl.Exists Then
            Using sr As New StreamWriter(listDir & listFile)
                For i = 0 To CheckedListBox2.Items.Count - 1
                    sr.WriteLine(CheckedListBox2.Items(i))
                Next
                sr.Close()
            End Using
        End If
        listFile = CheckedListBox1.SelectedItem & "3.txt"
        fl = New FileInfo(listDir & listFile)
        If fl.Exists = False Then
            Dim sw As StreamWriter = fl.CreateText
            For i = 0 To CheckedListBox3.Items.Count - 1
                sw.WriteLine(CheckedListBox3.Items(i))
            Next
            sw.Close()
        ElseIf fl.Exists Then
            Using sr As New StreamWriter(listDir & listFile)
                For i = 0 To CheckedListBox3.Items.Count - 1
                    sr.WriteLine(CheckedListBox3.Items(i))
                Next
                sr.Close()
            End Using
        End If
        listFile = CheckedListBox1.SelectedItem & "4.txt"
        fl = New FileInfo(listDir & listFile)
        If fl.Exists = False Then
            Dim sw As StreamWriter = fl.CreateText
            sw.WriteLine(Form1.Label3.Text)
            sw.Close()
        ElseIf fl.Exists Then
            Using sr As New StreamWriter(listDir & listFile)
                sr.WriteLine(Form1.Label3.Text)
                sr.Close()
            End Using
        End If
        ' The new list is appended to both forms and selected as the last entry. Form1's index is
        ' taken from this form's count, so both CheckedListBox1 lists must hold the same number of
        ' entries.
        CheckedListBox1.Items.Add(newListName)
        Form1.CheckedListBox1.Items.Add(newListName)
        CheckedListBox1.SelectedIndex = CheckedListBox1.Items.Count - 1
        Form1.CheckedListBox1.SelectedIndex = CheckedListBox1.Items.Count - 1
        ' The new list starts empty, so every track view on both forms is cleared.
        CheckedListBox2.Items.Clear()
        CheckedListBox3.Items.Clear()
        Form1.CheckedListBox2.Items.Clear()
        Form1.CheckedListBox3.Items.Clear()
        ListView1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ComboBox1.Items.Clear()
        Form1.Timer3.Enabled = False
        ' j.txt records the index of the newly selected list. For example, with three lists it
        ' gets "2". With only one list, the file gets an empty line and RadioButton3 and
        ' RadioButton6 are checked instead of cleared.
        If CheckedListBox1.Items.Count > 1 Then
            RadioButton3.Checked = False
            Form1.RadioButton6.Checked = False
            Using sw1 As New StreamWriter(listDir & "j.txt")
                sw1.WriteLine(CheckedListBox1.Items.Count - 1)
                sw1.Close()
            End Using
        ElseIf CheckedListBox1.Items.Count = 1 Then
            RadioButton3.Checked = True
            Form1.RadioButton6.Checked = True
            Using sw1 As New StreamWriter(listDir & "j.txt")
                sw1.WriteLine("")
                sw1.Close()
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Clears the tracks from every view on both forms. No file on disk is changed.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        CheckedListBox2.Items.Clear()
        CheckedListBox3.Items.Clear()
        Form1.CheckedListBox2.Items.Clear()
        Form1.CheckedListBox3.Items.Clear()
        ListView1.Items.Clear()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Form8 is shown before its size and position are set. It is placed 238 by 176 pixels from
        ' this form's top-left corner and kept above other windows.
        Form8.Show()
        Form8.Size = New Size(72, 109)
        Form8.TopMost = True
        Form8.Location = New Point(Location.X + 238, Location.Y + 176)

    End Sub

    ''' <summary>
    ''' Copies each ListView row's check state to CheckedListBox2 at the same index. Any exception
    ''' is caught and ignored, such as an index past the end of CheckedListBox2 while the two lists
    ''' differ in length.
    ''' </summary>
    Private Sub ListView1_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView1.ItemChecked
        Dim i As Integer
        Try
            For i = 0 To Me.ListView1.Items.Count - 1
                If Me.ListView1.Items.Item(i).Checked = True Then
                    Me.CheckedListBox2.SetItemChecked(i, True)
                Else
                    Me.CheckedListBox2.SetItemChecked(i, False)
                End If
            Next i
        Catch fa As Exception
        End Try
    End Sub

    Private Sub ToolStripSplitButton4_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton4.ButtonClick
        Dim row As Integer
        ' With no row selected nothing happens. The row's index is removed from all four
        ' parallel lists, and then every view is rebuilt.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected row is used, even when several rows are selected.
        row = ListView1.Items.IndexOf(ListView1.SelectedItems.Item(0))
        CheckedListBox3.Items.RemoveAt(row)
        Form1.CheckedListBox3.Items.RemoveAt(row)
        Form1.CheckedListBox2.Items.RemoveAt(row)
        CheckedListBox2.Items.RemoveAt(row)
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.Items.Clear()
        ComboBox1.Items.Clear()
        ListView1.Items.Clear()
        Dim i As Integer
        Dim fr As FileInfo
        Dim length As Double
        For i = 0 To CheckedListBox2.Items.Count - 1
            fr = New FileInfo(CheckedListBox3.Items(i))
            length = If(fr.Exists, fr.Length, 0) / 1024 / 1024
            length = Format(length, "0.##")
            ListView1.Items.Add(i + 1)
            ListView1.Items.Item(i).SubItems.Add(CheckedListBox2.Items(i))
            ListView1.Items.Item(i).SubItems.Add(length & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(i))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(i))
        Next
        ComboBox1.EndUpdate()
        Form1.ToolStripComboBox1.EndUpdate()
    End Sub

    Private Sub 从列表移除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 从列表移除ToolStripMenuItem.Click
        Dim row As Integer
        ' With no row selected nothing happens. The same index is removed from all four lists,
        ' and then the views are rebuilt.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected row is used. The file itself stays on disk, unlike the
        ' delete-file handler.
        row = ListView1.Items.IndexOf(ListView1.SelectedItems.Item(0))
        CheckedListBox3.Items.RemoveAt(row)
        Form1.CheckedListBox3.Items.RemoveAt(row)
        Form1.CheckedListBox2.Items.RemoveAt(row)
        CheckedListBox2.Items.RemoveAt(row)
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.Items.Clear()
        ComboBox1.Items.Clear()
        ListView1.Items.Clear()
        Dim i As Integer
        Dim fr As FileInfo
        Dim length As Double
        For i = 0 To CheckedListBox2.Items.Count - 1
            fr = New FileInfo(CheckedListBox3.Items(i))
            length = If(fr.Exists, fr.Length, 0) / 1024 / 1024
            length = Format(length, "0.##")
            ListView1.Items.Add(i + 1)
            ListView1.Items.Item(i).SubItems.Add(CheckedListBox2.Items(i))
            ListView1.Items.Item(i).SubItems.Add(length & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(i))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(i))
        Next
        ComboBox1.EndUpdate()
        Form1.ToolStripComboBox1.EndUpdate()
    End Sub

    Private Sub 删除文件ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除文件ToolStripMenuItem2.Click
        Dim i As Integer, fl As FileInfo
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        i = ListView1.Items.IndexOf(ListView1.SelectedItems.Item(0))
        ' The path at the row's index is removed from disk before the list entries go.
        ' FileInfo.Delete does not throw when the file is already missing.
        fl = New FileInfo(CheckedListBox3.Items(i))
        fl.Delete()
        ' The entries are removed at the same index in all four lists so the name and path lists
        ' stay aligned.
        CheckedListBox2.Items.RemoveAt(i)
        CheckedListBox3.Items.RemoveAt(i)
        Form1.CheckedListBox2.Items.RemoveAt(i)
        Form1.CheckedListBox3.Items.RemoveAt(i)
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ListView1.Items.Clear()
        Dim y As Integer, f As FileInfo
        Dim length As Double
        ' The rebuild renumbers the rows, so the rows after the deleted one move up by one. For
        ' example, deleting row 2 of 4 leaves rows 1 to 3.
        For y = 0 To CheckedListBox2.Items.Count - 1
            f = New FileInfo(CheckedListBox3.Items(y))
            length = If(f.Exists, f.Length, 0) / 1024 / 1024
            length = Format(length, "0.##")
            ListView1.Items.Add(y + 1)
            ListView1.Items.Item(y).SubItems.Add(CheckedListBox2.Items(y))
            ListView1.Items.Item(y).SubItems.Add(length & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(y))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(y))
        Next
        Form1.ToolStripComboBox1.EndUpdate()
        ComboBox1.EndUpdate()
    End Sub

End Class
