' Manages playlists stored as text files in a JBXXHLB folder under the path held in the first item
' of Form1.ListBox1. A list named N is kept as N2.txt (song names, one per line), N3.txt (song
' file paths in the same order) and N4.txt (the text of Form1.Label3). Every handler changes
' Form3's controls and their twins on Form1 together. CheckedListBox1 holds list names, and
' CheckedListBox2, CheckedListBox3, the two combo boxes and the ListView rows are matched by
' index, so row i in each one is the same song. The shared listFile field holds the file name each
' handler is working on at that moment.
Imports System.IO

Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox

    ''' <summary>
    ''' Rebuilt from the selected list name plus a "2.txt", "3.txt" or "4.txt" suffix before each
    ''' file access, so it only holds meaning inside the handler that last set it.
    ''' </summary>
    Dim listFile As String
    ''' <summary>
    ''' Saves the list that is selected now to its three files, then appends and selects an empty
    ''' new list on both forms.
    ''' </summary>
    Private Sub 新建列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新建列表ToolStripMenuItem.Click
        Dim listDir As String
        ' listDir already ends in a backslash, so file names are appended to it directly.
        listDir = Form1.ListBox1.Items(0) & "\JBXXHLB\"
        newListName = InputBox("请输入新列表名字！", "新建列表。", "我的最爱")
        ' InputBox returns an empty string on Cancel, so cancelling also leaves everything
        ' untouched.
        If Len(newListName) = 0 Then Exit Sub
        ' The files are named after the list still selected, not the new name, so the old list's
        ' current contents are written out before the controls are cleared.
        listFile = CheckedListBox1.SelectedItem & "2.txt"
            Dim fi As New FileInfo(listDir & listFile)
            If fi.Exists = False Then
                '创建一个文件
                Dim a As StreamWriter
                a = fi.CreateText
                Dim t As Integer
                ' Names and paths go to separate files line by line, so the same line number in
                ' both files always refers to the same song.
                For t = 0 To CheckedListBox2.Items.Count - 1
                    a.WriteLine(CheckedListBox2.Items(t))
                Next
                a.Close()
            ElseIf fi.Exists Then
                Using b As New StreamWriter(listDir & listFile)
                    Dim t As Integer
                    For t = 0 To CheckedListBox2.Items.Count - 1
                        b.WriteLine(CheckedListBox2.Items(t))
                    Next
                    b.Close()
                End Using
            End If
        listFile = CheckedListBox1.SelectedItem & "3.txt"
        fi = New FileInfo(listDir & listFile)
        If fi.Exists = False Then
            '创建一个文件
            Dim a As StreamWriter
            a = fi.CreateText
            Dim t As Integer
            For t = 0 To CheckedListBox3.Items.Count - 1
                a.WriteLine(CheckedListBox3.Items(t))
            Next
            a.Close()
        ElseIf fi.Exists Then
            Using b As New StreamWriter(listDir & listFile)
                Dim t As Integer
                For t = 0 To CheckedListBox3.Items.Count - 1
                    b.WriteLine(CheckedListBox3.Items(t))
                Next
                b.Close()
            End Using
        End If
        listFile = CheckedListBox1.SelectedItem & "4.txt"
        fi = New FileInfo(listDir & listFile)
        If fi.Exists = False Then
            '创建一个文件
            Dim a As StreamWriter
            a = fi.CreateText
            ' The third file holds a single line taken from Form1.Label3.
            a.WriteLine(Form1.Label3.Text)
            a.Close()
        ElseIf fi.Exists Then
            Using b As New StreamWriter(listDir & listFile)
                b.WriteLine(Form1.Label3.Text)
                b.Close()
            End Using
        End If
        ' Both list boxes get the name at the same position, which keeps their indexes matched.
        CheckedListBox1.Items.Add(newListName)
        Form1.CheckedListBox1.Items.Add(newListName)
        CheckedListBox1.SelectedIndex = CheckedListBox1.Items.Count - 1
        ' Form3's count is used for Form1's list because the two lists are kept the same length.
        Form1.CheckedListBox1.SelectedIndex = CheckedListBox1.Items.Count - 1
        '清空所有列表及播放列表播放项
        CheckedListBox2.Items.Clear()
        CheckedListBox3.Items.Clear()
        Form1.CheckedListBox2.Items.Clear()
        Form1.CheckedListBox3.Items.Clear()
        ListView1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ComboBox1.Items.Clear()
        ' Form1.Timer3 is stopped because the song lists it would work on are now empty.
        Form1.Timer3.Enabled = False
        ' j.txt receives the index of the new list. For example, two existing lists plus the new
        ' one give a count of 3, so 2 is written.
        If CheckedListBox1.Items.Count > 1 Then
        RadioButton3.Checked = False
        Form1.RadioButton6.Checked = False
        Using fis As New StreamWriter(listDir & "j.txt")
            fis.WriteLine(CheckedListBox1.Items.Count - 1)
            fis.Close()
        End Using
        ElseIf CheckedListBox1.Items.Count = 1 Then
            RadioButton3.Checked = True
            Form1.RadioButton6.Checked = True
            Using fis As New StreamWriter(listDir & "j.txt")
                fis.WriteLine("")
                fis.Close()
            End Using

        End If
    End Sub

    ''' <summary>
    ''' Removes the selected list's three files and its name from both forms, then loads the first
    ''' remaining list, if any, into every song control.
    ''' </summary>
    Private Sub 删除列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除列表ToolStripMenuItem.Click
        Dim listDir As String = Form1.ListBox1.Items(0) & "\JBXXHLB\"
        listFile = CheckedListBox1.SelectedItem & "2.txt"
        Dim fi As New FileInfo(listDir & listFile)
        ' FileInfo.Delete does not throw when the file is absent, so a list that was never saved
        ' is still removed.
        fi.Delete()
        listFile = CheckedListBox1.SelectedItem & "3.txt"
        fi = New FileInfo(listDir & listFile)
        fi.Delete()
        listFile = CheckedListBox1.SelectedItem & "4.txt"
        fi = New FileInfo(listDir & listFile)
        fi.Delete()
        CheckedListBox1.Items.Remove(CheckedListBox1.SelectedItem)
        ' Form1's own selection is used here, so the two lists must have the same item selected
        ' for the same name to go.
        Form1.CheckedListBox1.Items.Remove(Form1.CheckedListBox1.SelectedItem)
        CheckedListBox2.Items.Clear()
        CheckedListBox3.Items.Clear()
        ListView1.Items.Clear()
        Form1.CheckedListBox2.Items.Clear()
        Form1.CheckedListBox3.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ComboBox1.Items.Clear()
        '播放列表播放功能
        If CheckedListBox1.Items.Count > 0 Then
            Dim t, n As Integer
            Dim songName As String
            listFile = CheckedListBox1.Items(0) & "2.txt"
            Form1.ToolStripComboBox1.BeginUpdate()
            ComboBox1.BeginUpdate()
            ' StreamReader throws FileNotFoundException if the first list has no 2.txt file, and
            ' the same holds for 3.txt below.
            Using reader As New StreamReader(listDir & listFile)
                Do
                    songName = reader.ReadLine()
                    ' Len of Nothing is 0, so blank lines and the final Nothing from ReadLine are
                    ' both skipped.
                    If Len(songName) > 0 Then
                        CheckedListBox2.Items.Add(songName)
                        Form1.CheckedListBox2.Items.Add(songName)
                        Form1.ToolStripComboBox1.Items.Add(songName)
                        ComboBox1.Items.Add(songName)
                    End If
                Loop Until songName Is Nothing
                reader.Close()
            End Using
            ComboBox1.EndUpdate()
            Form1.ToolStripComboBox1.EndUpdate()
            '当播放列表播放项里面有超过0项的时候就默认选定第一项。
            If CheckedListBox2.Items.Count > 0 Then
                Form1.ToolStripComboBox1.SelectedIndex = 0
                ComboBox1.SelectedIndex = 0
                CheckedListBox2.SelectedIndex = 0
            End If
            listFile = CheckedListBox1.Items(0) & "3.txt"
            Using reader As New StreamReader(listDir & listFile)
                Dim songPath As String
                Do
                    songPath = reader.ReadLine()
                    If Len(songPath) > 0 Then
                        CheckedListBox3.Items.Add(songPath)
                        Form1.CheckedListBox3.Items.Add(songPath)
                    End If
                Loop Until songPath Is Nothing
                reader.Close()
            End Using
            ' n is the number of paths, so up to one pass runs for each and every missing one goes.
            ' Exit For stops at the first path whose file is missing, because removing an item
            ' shifts the later indexes.
            n = CheckedListBox3.Items.Count
            ' t starts at 0, so n = 3 gives passes for t = 0, 1, 2 and 3.
            While t <= n
                For i = 0 To CheckedListBox3.Items.Count - 1
                    Dim fl As New FileInfo(CheckedListBox3.Items(i))
                    If fl.Exists = False Then
                        Form1.CheckedListBox2.Items.RemoveAt(i)
                        Form1.CheckedListBox3.Items.RemoveAt(i)
                        CheckedListBox2.Items.RemoveAt(i)
                        CheckedListBox3.Items.RemoveAt(i)
                        Form1.ToolStripComboBox1.Items.RemoveAt(i)
                        ComboBox1.Items.RemoveAt(i)
                        Exit For
                    End If
                Next
                t = t + 1
            End While
            Dim q As Integer
            For q = 0 To CheckedListBox2.Items.Count - 1
                Dim file As New FileInfo(CheckedListBox3.Items(q))
                ' The size is the file length in megabytes, or 0 for a missing file. For example,
                ' 1,572,864 bytes gives 1.5 and shows "1.5M", while 5,242,880 bytes shows "5M".
                Dim mb = If(file.Exists, file.Length, 0) / 1024 / 1024
                mb = Format(mb, "0.##")
                ' Column one is the 1-based position, and the name and size become subitems of
                ' that row.
                ListView1.Items.Add(q + 1)
                ListView1.Items(q).SubItems.Add(CheckedListBox2.Items(q))
                ListView1.Items(q).SubItems.Add(mb & "M")
            Next
            ' The first list is selected on both forms to match the songs just loaded.
            CheckedListBox1.SelectedIndex = 0
            Form1.CheckedListBox1.SelectedIndex = 0
            RadioButton3.Checked = True
            Form1.RadioButton6.Checked = True
        End If
        If CheckedListBox2.Items.Count > 0 Then
            '在子窗体的列表视图中，会有具体的歌曲信息出现！我们在子窗体的播放列表删除后，我们要在刚删除的位置选定，这样就可以开始播放了。不然我们还要去主窗体去再选一下，才可以播放。
            ListView1.Items(0).Selected = True
            CheckedListBox2.SelectedIndex = 0
            Form1.CheckedListBox2.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Renames the selected list by copying its files to the new name, then puts the new name back
    ''' at the same position in both list boxes.
    ''' </summary>
    Private Sub 重命名ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重命名ToolStripMenuItem.Click
        Dim listDir As String
        listDir = Form1.ListBox1.Items(0) & "\JBXXHLB\"
        Dim I, T As Integer
        I = CheckedListBox1.SelectedIndex + 2
        T = CheckedListBox1.SelectedIndex
        Dim newName = InputBox("请输入新的列表名字！", "列表重命名！", CheckedListBox1.SelectedItem)
        If Len(newName) = 0 Then Exit Sub
        listFile = CheckedListBox1.SelectedItem & "2.txt"
        Dim fi As New FileInfo(listDir & listFile)
        ' CopyTo throws if the target name already exists. That stops the rename before the old
        ' file is deleted. A list made in this session has no files yet, and none are copied.
        If fi.Exists Then fi.CopyTo(listDir & "\" & newName & "2.txt")
        ' The old file is deleted only after its copy succeeded.
        fi.Delete()
        listFile = CheckedListBox1.SelectedItem & "3.txt"
        fi = New FileInfo(listDir & listFile)
        If fi.Exists Then fi.CopyTo(listDir & "\" & newName & "3.txt")
        fi.Delete()
        listFile = CheckedListBox1.SelectedItem & "4.txt"
        fi = New FileInfo(listDir & listFile)
        If fi.Exists Then fi.CopyTo(listDir & "\" & newName & "4.txt")
        fi.Delete()
        ' The new name is appended at the end first, and the old entry at T is removed after that,
        ' so every item that followed T moves up one place.
        CheckedListBox1.Items.Add(newName)
        Form1.CheckedListBox1.Items.Add(newName)
        CheckedListBox1.Items.Remove(CheckedListBox1.Items(T))
        Form1.CheckedListBox1.Items.Remove(Form1.CheckedListBox1.Items(T))
        ' Each pass moves the item at T to the end. For example, renaming B in [A,B,C,D] (T=1,
        ' I=3) gives [A,C,D,B'], then [A,D,B',C], then [A,B',C,D].
        While I <= CheckedListBox1.Items.Count
            CheckedListBox1.Items.Add(CheckedListBox1.Items(T))
            CheckedListBox1.Items.Remove(CheckedListBox1.Items(T))
            Form1.CheckedListBox1.Items.Add(Form1.CheckedListBox1.Items(T))
            Form1.CheckedListBox1.Items.Remove(Form1.CheckedListBox1.Items(T))
            I = I + 1
        End While
        ' The renamed list is selected again at its original index on both forms.
        CheckedListBox1.SelectedIndex = T
        Form1.CheckedListBox1.SelectedIndex = T
    End Sub

    ''' <summary>
    ''' Renames the selected song's file on disk, replaces its name and path at the same index in
    ''' all four list boxes, then rebuilds the combo boxes and the ListView.
    ''' </summary>
    Private Sub 重命名ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重命名ToolStripMenuItem1.Click
        Dim listDir As String
        listDir = Form1.ListBox1.Items(0) & "\JBXXHLB\"
        Dim I, T As Integer
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' The ListView row index is the same as the index in the name and path lists, because the
        ' rows are always built from them in order.
        Dim p As Integer = ListView1.Items.IndexOf(ListView1.SelectedItems(0))
        I = ListView1.Items.IndexOf(ListView1.SelectedItems(0)) + 2
        Dim newName = InputBox("请输入新的歌名！", "歌名重命名！", ListView1.SelectedItems(0).SubItems(1).Text)
        If Len(newName) = 0 Then Exit Sub
        Dim songFile As New FileInfo(CheckedListBox3.Items(p))
        Dim newPath As String = System.IO.Path.GetDirectoryName(CheckedListBox3.Items(p))
        ' Only the base name of the input is used, and the old extension is kept. For example,
        ' C:\m\a.mp3 renamed to b.wav becomes C:\m\b.mp3.
        newPath = newPath & "\" & System.IO.Path.GetFileNameWithoutExtension(newName) & System.IO.Path.GetExtension(CheckedListBox3.Items(p))
        CheckedListBox3.Items.Add(newPath)
        Form1.CheckedListBox3.Items.Add(newPath)
        ' CopyTo followed by Delete moves the file. CopyTo throws if newPath already exists, and
        ' in that case the source is not deleted.
        songFile.CopyTo(newPath)
        songFile.Delete()
        ' The name list stores the input exactly as typed, including any extension, even though
        ' the path keeps the old one.
        CheckedListBox2.Items.Add(newName)
        Form1.CheckedListBox2.Items.Add(newName)
        CheckedListBox2.Items.RemoveAt(p)
        CheckedListBox3.Items.RemoveAt(p)
        Form1.CheckedListBox2.Items.RemoveAt(p)
        Form1.CheckedListBox3.Items.RemoveAt(p)
        ' This is the same rotation as in the list rename. For example, renaming b in [a,b,c]
        ' (p=1, I=3) turns [a,c,b'] into [a,b',c].
        While I <= CheckedListBox2.Items.Count
            CheckedListBox2.Items.Add(CheckedListBox2.Items(p))
            CheckedListBox3.Items.Add(CheckedListBox3.Items(p))
            Form1.CheckedListBox2.Items.Add(Form1.CheckedListBox2.Items(p))
            Form1.CheckedListBox3.Items.Add(Form1.CheckedListBox3.Items(p))
            CheckedListBox2.Items.RemoveAt(p)
            CheckedListBox3.Items.RemoveAt(p)
            Form1.CheckedListBox2.Items.RemoveAt(p)
            Form1.CheckedListBox3.Items.RemoveAt(p)
            I = I + 1
        End While
        ' Both combo boxes are refilled from CheckedListBox2 so that their indexes match the new
        ' order.
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.BeginUpdate()
        For T = 0 To CheckedListBox2.Items.Count - 1
            ComboBox1.Items.Add(CheckedListBox2.Items(T))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(T))
        Next
        ComboBox1.EndUpdate()
        Form1.ToolStripComboBox1.EndUpdate()
        ListView1.Items.Clear()
        Dim tt As Integer
        For tt = 0 To CheckedListBox2.Items.Count - 1
            Dim file As New FileInfo(CheckedListBox3.Items(tt))
            Dim mb = If(file.Exists, file.Length, 0) / 1024 / 1024
            mb = Format(mb, "0.##")
            ListView1.Items.Add(tt + 1)
            ListView1.Items(tt).SubItems.Add(CheckedListBox2.Items(tt))
            ListView1.Items(tt).SubItems.Add(mb & "M")
        Next
        ' The renamed song is selected again at p in every control.
        ListView1.Items(p).Selected = True
        CheckedListBox2.SelectedIndex = p
        Form1.CheckedListBox2.SelectedIndex = p
        Form1.ToolStripComboBox1.SelectedIndex = p
        ComboBox1.SelectedIndex = p
    End Sub

    ''' <summary>
    ''' Removes the selected song from this list's controls on both forms, then rebuilds the combo
    ''' boxes and the ListView. This handler changes no file on disk.
    ''' </summary>
    Private Sub 从列表删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 从列表删除ToolStripMenuItem.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim p As Integer = ListView1.Items.IndexOf(ListView1.SelectedItems(0))
        ' The same index is removed from every box so that names and paths stay matched.
        CheckedListBox3.Items.RemoveAt(p)
        Form1.CheckedListBox3.Items.RemoveAt(p)
        Form1.CheckedListBox2.Items.RemoveAt(p)
        CheckedListBox2.Items.RemoveAt(p)
        Form1.ToolStripComboBox1.BeginUpdate()
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.Items.Clear()
        ComboBox1.Items.Clear()
        ListView1.Items.Clear()
        ' p is reused as the loop counter once the removal is done.
        For p = 0 To CheckedListBox2.Items.Count - 1
            Dim file As New FileInfo(CheckedListBox3.Items(p))
            Dim mb = If(file.Exists, file.Length, 0) / 1024 / 1024
            mb = Format(mb, "0.##")
            ListView1.Items.Add(p + 1)
            ListView1.Items(p).SubItems.Add(CheckedListBox2.Items(p))
            ListView1.Items(p).SubItems.Add(mb & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(p))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(p))
        Next
        ComboBox1.EndUpdate()
        Form1.ToolStripComboBox1.EndUpdate()
    End Sub

End Class
