Imports System.IO
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    Private Sub ToolStripSplitButton2_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton2.ButtonClick
        '清空列表
        Do
            For i = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).Checked = True Then
                    ' Form1's lists hold the same entries at the same indexes, so row i goes from
                    ' all four, even where two tracks share a name.
                    Form1.CheckedListBox2.Items.RemoveAt(i)
                    Form1.CheckedListBox3.Items.RemoveAt(i)
                    CheckedListBox2.Items.RemoveAt(i)
                    CheckedListBox3.Items.RemoveAt(i)
                    ListView1.Items.RemoveAt(i)
                    ' The For bound was fixed on entry, so after RemoveAt the loop must restart
                    ' rather than continue.
                    Exit For
                End If
            Next
        Loop Until ListView1.CheckedItems.Count = 0
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ' The rows are rebuilt from CheckedListBox2/3, which share one index per track, so
        ' numbering runs 1..n again after removals.
        ListView1.Items.Clear()
        Dim sizeMB As Double
        Dim fi1 As System.IO.FileInfo
        For i = 0 To CheckedListBox2.Items.Count - 1
            fi1 = New System.IO.FileInfo(CheckedListBox3.Items(i))
            ' Size in megabytes, e.g. 3670016 bytes / 1024 / 1024 = 3.5. Format gives at most two
            ' decimals as text, and assigning back to a Double drops trailing zeros, so the row
            ' shows "3.5M". A file no longer on disk shows "0M".
            sizeMB = If(fi1.Exists, fi1.Length, 0) / 1024.0 / 1024.0
            sizeMB = Format(sizeMB, "0.##")
            ListView1.Items.Add(i + 1)
            ListView1.Items(i).SubItems.Add(CheckedListBox2.Items(i))
            ListView1.Items(i).SubItems.Add(sizeMB & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(i))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(i))
        Next
        Form1.ToolStripComboBox1.EndUpdate()
        ComboBox1.EndUpdate()
    End Sub


    ''' <summary>
    ''' Deletes the selected playlist's files, "&lt;name&gt;2.txt" with display names,
    ''' "&lt;name&gt;3.txt" with full paths and "&lt;name&gt;4.txt" with its position, then loads
    ''' the first remaining playlist.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click
        Dim path As String
        path = Form1.ListBox1.Items(0) & "\JBXXHLB\" '定义路径  
        listFile = CheckedListBox1.SelectedItem & "2.txt"
        Dim fi As System.IO.FileInfo
        fi = New System.IO.FileInfo(path & listFile)
        ' FileInfo.Delete does not throw when the file is already gone.
        fi.Delete()
        listFile = CheckedListBox1.SelectedItem & "3.txt"
        fi = New System.IO.FileInfo(path & listFile)
        fi.Delete()
        listFile = CheckedListBox1.SelectedItem & "4.txt"
        fi = New System.IO.FileInfo(path & listFile)
        fi.Delete()
        CheckedListBox1.Items.Remove(CheckedListBox1.SelectedItem)
        Form1.CheckedListBox1.Items.Remove(Form1.CheckedListBox1.SelectedItem)
        CheckedListBox2.Items.Clear()
        CheckedListBox3.Items.Clear()
        ListView1.Items.Clear()
        Form1.CheckedListBox2.Items.Clear()
        Form1.CheckedListBox3.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ComboBox1.Items.Clear()
        ' With no playlist left, every list stays empty.
        If CheckedListBox1.Items.Count > 0 Then
            listFile = CheckedListBox1.Items(0) & "2.txt"
            Form1.ToolStripComboBox1.BeginUpdate()
            ComboBox1.BeginUpdate()
            Using reader As New System.IO.StreamReader(path & listFile)
                Dim rowData As String '临时字符串
                Do
                    rowData = reader.ReadLine '读文本到字符串
                    ' Len of Nothing is 0, so blank lines and the end-of-file Nothing are both
                    ' skipped; the loop ends only on Nothing.
                    If Len(rowData) > 0 Then
                        CheckedListBox2.Items.Add(rowData) '字符串赋值到L..A..B_Box中
                        Form1.CheckedListBox2.Items.Add(rowData)
                        Form1.ToolStripComboBox1.Items.Add(rowData)
                        ComboBox1.Items.Add(rowData)
                    End If
                Loop Until rowData Is Nothing '直到文本尾部为空，即跳出循环
                reader.Close()
            End Using
            ComboBox1.EndUpdate()
            Form1.ToolStripComboBox1.EndUpdate()
            ' Setting SelectedIndex to 0 on an empty list would throw, hence the check.
            If CheckedListBox2.Items.Count > 0 Then
                Form1.ToolStripComboBox1.SelectedIndex = 0
                ComboBox1.SelectedIndex = 0
                CheckedListBox2.SelectedIndex = 0
            End If


            listFile = CheckedListBox1.Items(0) & "3.txt"
            Using reader As New System.IO.StreamReader(path & listFile)
                Dim rowData As String '临时字符串
                Do
                    rowData = reader.ReadLine '读文本到字符串
                    If Len(rowData) > 0 Then

                        CheckedListBox3.Items.Add(rowData) '字符串赋值到L..A..B_Box中
                        Form1.CheckedListBox3.Items.Add(rowData)
                    End If
                Loop Until rowData Is Nothing '直到文本尾部为空，即跳出循环
                reader.Close()
            End Using

            ' Drops tracks whose files are missing. Each pass removes at most one entry, then
            ' leaves the For because indexes shift, so up to Count + 1 passes run. With 3 entries
            ' all missing, passes 0 to 3 remove one each and the last finds none.
            Dim sizevalue As Double
            Dim L As Integer
            Dim passLimit As Integer = CheckedListBox3.Items.Count

            Do While L <= passLimit
                For f = 0 To CheckedListBox3.Items.Count - 1
                    Dim tr As System.IO.FileInfo
                    tr = New System.IO.FileInfo(CheckedListBox3.Items(f))
                    If tr.Exists = False Then

                        Form1.CheckedListBox2.Items.RemoveAt(f)
                        Form1.CheckedListBox3.Items.RemoveAt(f)
                        CheckedListBox2.Items.RemoveAt(f)
                        CheckedListBox3.Items.RemoveAt(f)
                        ' The combo boxes were filled from the same file in the same order, so
                        ' index f still names the same track there.
                        Form1.ToolStripComboBox1.Items.RemoveAt(f)
                        ComboBox1.Items.RemoveAt(f)

                        Exit For
                    End If
                Next
                L += 1
            Loop
            Dim fi1 As System.IO.FileInfo
            '存到listview
            For i = 0 To CheckedListBox2.Items.Count - 1
                fi1 = New System.IO.FileInfo(CheckedListBox3.Items(i))
                sizevalue = If(fi1.Exists, fi1.Length, 0) / 1024.0 / 1024.0
                sizevalue = Format(sizevalue, "0.##")
                ListView1.Items.Add(i + 1)
                ListView1.Items(i).SubItems.Add(CheckedListBox2.Items(i))
                ListView1.Items(i).SubItems.Add(sizevalue & "M")
            Next

            If ListView1.Items.Count > 0 Then ListView1.Items(0).Selected = True

            CheckedListBox1.SelectedIndex = 0

            Form1.CheckedListBox1.SelectedIndex = 0
            RadioButton3.Checked = True
            Form1.RadioButton6.Checked = True

        End If
        If CheckedListBox2.Items.Count > 0 Then
            CheckedListBox2.SelectedIndex = 0
            Form1.CheckedListBox2.SelectedIndex = 0
        End If

    End Sub


    ''' <summary>
    ''' Lists only the top level of MyDir, not subfolders, and throws DirectoryNotFoundException
    ''' when MyDir does not exist.
    ''' </summary>
    Function GetFiles(ByVal MyDir As String) As IEnumerable(Of FileInfo)
        If IO.Directory.Exists(MyDir) = False Then
            Throw New IO.DirectoryNotFoundException()
        End If
        Dim fi As New List(Of FileInfo)
        For Each f As String In IO.Directory.GetFiles(MyDir)
            fi.Add(New FileInfo(f))
        Next
        Return fi
    End Function

    Private Sub 删除文件ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除文件ToolStripMenuItem1.Click
        Dim index2 As Integer
        ' Only the first selected row counts, and with none selected nothing happens. Its index
        ' matches CheckedListBox3 because the rows are built in list order.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        index2 = ListView1.Items.IndexOf(ListView1.SelectedItems(0))
        Dim fi1 As System.IO.FileInfo
        fi1 = New System.IO.FileInfo(CheckedListBox3.Items(index2))
        ' This deletes the audio file from disk, not just the playlist entry.
        fi1.Delete()
        ' Removed at the same index from all four lists, as in the checked-row removal.
        Form1.CheckedListBox2.Items.RemoveAt(index2)
        Form1.CheckedListBox3.Items.RemoveAt(index2)
        CheckedListBox2.Items.RemoveAt(index2)
        CheckedListBox3.Items.RemoveAt(index2)
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ListView1.Items.Clear()
        Dim sizeMB As Double
        Dim fi As System.IO.FileInfo
        For i = 0 To CheckedListBox2.Items.Count - 1
            fi = New System.IO.FileInfo(CheckedListBox3.Items(i))
            sizeMB = If(fi.Exists, fi.Length, 0) / 1024.0 / 1024.0
            sizeMB = Format(sizeMB, "0.##")
            ListView1.Items.Add(i + 1)
            ListView1.Items(i).SubItems.Add(CheckedListBox2.Items(i))
            ListView1.Items(i).SubItems.Add(sizeMB & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(i))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(i))
        Next
        Form1.ToolStripComboBox1.EndUpdate()
        ComboBox1.EndUpdate()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Dim index1 As Integer
        ' The row index doubles as the index into Form1's track lists and combo box.
        index1 = ListView1.Items.IndexOf(ListView1.SelectedItems(0))
        Form1.AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(index1)
        Form1.CheckedListBox2.SelectedIndex = index1
        Form1.ToolStripComboBox1.SelectedIndex = index1
        Form1.RadioButton5.Checked = True
        Form1.Timer2.Enabled = True
        If Form1.Timer9.Enabled = False Then
            Form1.Timer3.Enabled = True
        End If
        If Form1.ToolStrip2.Visible = False Then
            Form1.Timer5.Enabled = True
        End If
        Form1.Label3.Text = index1
        If Form5.Visible = True Then
            Form5.RadioButton2.Checked = True
            Form5.RadioButton1.Checked = False
            Form5.Timer8.Enabled = True
        End If
        Timer1.Enabled = True
        If Form1.ToolStrip2.Visible = False Then
            Form1.Timer5.Enabled = True
            Form1.Timer7.Enabled = False
            Form1.Timer8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clears only the in-memory lists; no playlist file is written or deleted here.
    ''' </summary>
    Private Sub 清空列表ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清空列表ToolStripMenuItem1.Click
        CheckedListBox2.Items.Clear()
        CheckedListBox3.Items.Clear()
        Form1.CheckedListBox2.Items.Clear()
        Form1.CheckedListBox3.Items.Clear()
        ListView1.Items.Clear()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
    End Sub

    Private Sub 文件ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 文件ToolStripMenuItem1.Click
        With OpenFileDialog1
            .Multiselect = True '允许选择多个文件
            .CheckFileExists = True '检查文件存在
            .Title = "打开音频文件"
            .Filter = "音频文件(*.mp3;*.wav;*.wma;*.au;*.aif)|*.mp3;*.wav;*.wma;*.au;*.aif|所有文件(*.*)|*.*"
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' FileNames and SafeFileNames are paired by index, so fileNames(i) is the display name for
        ' path filePaths(i).
        filePaths = OpenFileDialog1.FileNames '把选择的文件全路径赋予给数组

        fileNames = OpenFileDialog1.SafeFileNames '把选择的文件短路径赋予给数组
        '选好文件后,把它们添加当前的列表
        For i As Integer = 0 To fileNames.Count - 1
            CheckedListBox2.Items.Add(fileNames(i))
            CheckedListBox3.Items.Add(filePaths(i))
            Form1.CheckedListBox2.Items.Add(fileNames(i))
            Form1.CheckedListBox3.Items.Add(filePaths(i))
        Next
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ListView1.Items.Clear()
        Dim sizeMB As Double
        Dim fi As System.IO.FileInfo
        For i = 0 To CheckedListBox2.Items.Count - 1
            fi = New System.IO.FileInfo(CheckedListBox3.Items(i))
            sizeMB = If(fi.Exists, fi.Length, 0) / 1024.0 / 1024.0
            sizeMB = Format(sizeMB, "0.##")
            ListView1.Items.Add(i + 1)
            ListView1.Items(i).SubItems.Add(CheckedListBox2.Items(i))
            ListView1.Items(i).SubItems.Add(sizeMB & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(i))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(i))

        Next
        Form1.ToolStripComboBox1.EndUpdate()
        ComboBox1.EndUpdate()

    End Sub

    Private Sub 文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 文件ToolStripMenuItem.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim path As String = FolderBrowserDialog1.SelectedPath
        Dim files As IEnumerable(Of FileInfo) = GetFiles(path)
        ' Tracks are grouped and sorted by file name. Names in one folder are unique, so each
        ' group holds one file and the effect is alphabetical order.
        Dim distinctListOfFiles = From f In files Group f By key = f.Name Into MyFileGroup = Group Order By key
        For Each MyCouple In distinctListOfFiles
            For Each f_File As FileInfo In MyCouple.MyFileGroup
                ' Only names ending exactly in lowercase mp3, wav or wma are taken, unlike the
                ' wider file dialog filter. A name with no dot is compared whole, since
                ' LastIndexOf returns -1.
                If f_File.Name.Substring(f_File.Name.LastIndexOf(".") + 1) = "mp3" Or f_File.Name.Substring(f_File.Name.LastIndexOf(".") + 1) = "wav" Or f_File.Name.Substring(f_File.Name.LastIndexOf(".") + 1) = "wma" Then
                    CheckedListBox2.Items.Add(f_File.Name)
                    Form1.CheckedListBox2.Items.Add(f_File.Name)
                    ' The full path is rebuilt from the chosen folder, so CheckedListBox3 keeps
                    ' the same index as the display name just added.
                    CheckedListBox3.Items.Add(path & "\" & f_File.Name)
                    Form1.CheckedListBox3.Items.Add(path & "\" & f_File.Name)
                End If

            Next
        Next
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ListView1.Items.Clear()
        Dim sizeMB As Double
        Dim fi As System.IO.FileInfo
        For i = 0 To CheckedListBox2.Items.Count - 1
            fi = New System.IO.FileInfo(CheckedListBox3.Items(i))
            sizeMB = If(fi.Exists, fi.Length, 0) / 1024.0 / 1024.0
            sizeMB = Format(sizeMB, "0.##")
            ListView1.Items.Add(i + 1)
            ListView1.Items(i).SubItems.Add(CheckedListBox2.Items(i))
            ListView1.Items(i).SubItems.Add(sizeMB & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(i))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(i))
        Next
        Form1.ToolStripComboBox1.EndUpdate()
        ComboBox1.EndUpdate()
    End Sub


End Class
