' Form3's playlist window files the playing track or the ticked tracks into named list files,
' pages CheckedListBox1 five items at a time, keeps its track list in step with Form1's player and
' deletes ticked tracks. Track names sit in CheckedListBox2 and paths in CheckedListBox3 at
' matching indexes, alongside Form1's lists of the same names, and ListView1 shows number, name
' and size for each track. Form1.Label3 holds the playing track's index as text: ComboBox1's
' handler writes it and starts the player, then Timer1 reads it back to recolour rows and move the
' selection. The paging menu items keep their own state in their text, "a至b", whose last number
' each click parses. Timer3 sets up the first page, and the next-page click stops it.
Imports System.IO

Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Previous-page item; its Text "a至b" names the page it leads to, and only the number after the
    ''' last 至 is read back.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Next-page item, with the same "a至b" text that its click handler parses and rewrites.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer5 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Appends to two list files in the JBXXHLB folder under Form1.ListBox1's first entry, named by
    ''' this menu item's text plus "2.txt" or "3.txt". Names go to the first file and paths to the
    ''' second, one per line in the same order, so line n of each refers to the same track. With
    ''' nothing ticked in CheckedListBox2, only the playing track (index from Form1.Label3) is
    ''' written; otherwise every ticked track is.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim listDir As String = Form1.ListBox1.Items(0) & "\JBXXHLB\"
        listFile = listDir & ToolStripMenuItem5.Text & "2.txt"
        ' Label3's text is converted implicitly; if it is not a number this line throws, since
        ' nothing in this handler catches.
        Dim k As Integer = Form1.Label3.Text
        Dim fif As New FileInfo(listFile)
        ' An existing file is appended to; a missing one is made by CreateText, so the first add
        ' to a list creates it.
        If fif.Exists Then
            Using sw As StreamWriter = New StreamWriter(listFile, True)
                If CheckedListBox2.CheckedItems.Count = 0 Then sw.WriteLine(ListView1.Items(k).SubItems(1).Text)
                If CheckedListBox2.CheckedItems.Count > 0 Then
                    For b = 0 To CheckedListBox2.Items.Count - 1
                        ' Every item's tick state is tested in turn, so tracks are written in list
                        ' order.
                        If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then sw.WriteLine(CheckedListBox2.Items(b))
                    Next
                End If
                sw.Close()
            End Using
        Else
            If Not fif.Exists Then
                Dim myfile As StreamWriter
                myfile = fif.CreateText
                Using myfile
                    If CheckedListBox2.CheckedItems.Count = 0 Then myfile.WriteLine(ListView1.Items(k).SubItems(1).Text)
                    If CheckedListBox2.CheckedItems.Count > 0 Then
                        For b = 0 To CheckedListBox2.Items.Count - 1
                            If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then myfile.WriteLine(CheckedListBox2.Items(b))
                        Next
                    End If
                    myfile.Close()
                End Using
            End If
        End If
        ' Second file, same choice of tracks, but holding paths from CheckedListBox3 instead of
        ' names.
        listFile = listDir & ToolStripMenuItem5.Text & "3.txt"
        fif = New FileInfo(listFile)
        If fif.Exists Then
            Using sw As StreamWriter = New StreamWriter(listFile, True)
                ' Tick states of CheckedListBox2 pick indexes into CheckedListBox3, so both lists
                ' must hold the same tracks in the same order for these paths to match the names
                ' written above.
                If CheckedListBox2.CheckedItems.Count = 0 Then sw.WriteLine(CheckedListBox3.Items(k))
                If CheckedListBox2.CheckedItems.Count > 0 Then
                    For b = 0 To CheckedListBox2.Items.Count - 1
                        If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then sw.WriteLine(CheckedListBox3.Items(b))
                    Next
                End If
                sw.Close()
            End Using
        Else
            If Not fif.Exists Then
                Dim myfile As StreamWriter
                myfile = fif.CreateText
                Using myfile
                    If CheckedListBox2.CheckedItems.Count = 0 Then myfile.WriteLine(CheckedListBox3.Items(k))
                    If CheckedListBox2.CheckedItems.Count > 0 Then
                        For b = 0 To CheckedListBox2.Items.Count - 1
                            If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then myfile.WriteLine(CheckedListBox3.Items(b))
                        Next
                    End If
                    myfile.Close()
                End Using
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as ToolStripMenuItem5_Click, writing to the pair of files named by this item's
    ''' text.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim listDir As String = Form1.ListBox1.Items(0) & "\JBXXHLB\"
        listFile = listDir & ToolStripMenuItem6.Text & "2.txt"
        Dim k As Integer = Form1.Label3.Text
        Dim fif As New FileInfo(listFile)
        If fif.Exists Then
            Using sw As StreamWriter = New StreamWriter(listFile, True)
                If CheckedListBox2.CheckedItems.Count = 0 Then sw.WriteLine(ListView1.Items(k).SubItems(1).Text)
                If CheckedListBox2.CheckedItems.Count > 0 Then
                    For b = 0 To CheckedListBox2.Items.Count - 1
                        If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then sw.WriteLine(CheckedListBox2.Items(b))
                    Next
                End If
                sw.Close()
            End Using
        Else
            If Not fif.Exists Then
                Dim myfile As StreamWriter
                myfile = fif.CreateText
                Using myfile
                    If CheckedListBox2.CheckedItems.Count = 0 Then myfile.WriteLine(ListView1.Items(k).SubItems(1).Text)
                    If CheckedListBox2.CheckedItems.Count > 0 Then
                        For b = 0 To CheckedListBox2.Items.Count - 1
                            If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then myfile.WriteLine(CheckedListBox2.Items(b))
                        Next
                    End If
                    myfile.Close()
                End Using
            End If
        End If
        listFile = listDir & ToolStripMenuItem6.Text & "3.txt"
        fif = New FileInfo(listFile)
        If fif.Exists Then
            Using sw As StreamWriter = New StreamWriter(listFile, True)
                If CheckedListBox2.CheckedItems.Count = 0 Then sw.WriteLine(CheckedListBox3.Items(k))
                If CheckedListBox2.CheckedItems.Count > 0 Then
                    For b = 0 To CheckedListBox2.Items.Count - 1
                        If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then sw.WriteLine(CheckedListBox3.Items(b))
                    Next
                End If
                sw.Close()
            End Using
        Else
            If Not fif.Exists Then
                Dim myfile As StreamWriter
                myfile = fif.CreateText
                Using myfile
                    If CheckedListBox2.CheckedItems.Count = 0 Then myfile.WriteLine(CheckedListBox3.Items(k))
                    If CheckedListBox2.CheckedItems.Count > 0 Then
                        For b = 0 To CheckedListBox2.Items.Count - 1
                            If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then myfile.WriteLine(CheckedListBox3.Items(b))
                        Next
                    End If
                    myfile.Close()
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ToolStripMenuItem5_Click, writing to the pair of files named by this item's
    ''' text.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Dim listDir As String = Form1.ListBox1.Items(0) & "\JBXXHLB\"
        listFile = listDir & ToolStripMenuItem4.Text & "2.txt"
        Dim k As Integer = Form1.Label3.Text
        Dim fif As New FileInfo(listFile)
        If fif.Exists Then
            Using sw As StreamWriter = New StreamWriter(listFile, True)
                If CheckedListBox2.CheckedItems.Count = 0 Then sw.WriteLine(ListView1.Items(k).SubItems(1).Text)
                If CheckedListBox2.CheckedItems.Count > 0 Then
                    For b = 0 To CheckedListBox2.Items.Count - 1
                        If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then sw.WriteLine(CheckedListBox2.Items(b))
                    Next
                End If
                sw.Close()
            End Using
        Else
            If Not fif.Exists Then
                Dim myfile As StreamWriter
                myfile = fif.CreateText
                Using myfile
                    If CheckedListBox2.CheckedItems.Count = 0 Then myfile.WriteLine(ListView1.Items(k).SubItems(1).Text)
                    If CheckedListBox2.CheckedItems.Count > 0 Then
                        For b = 0 To CheckedListBox2.Items.Count - 1
                            If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then myfile.WriteLine(CheckedListBox2.Items(b))
                        Next
                    End If
                    myfile.Close()
                End Using
            End If
        End If
        listFile = listDir & ToolStripMenuItem4.Text & "3.txt"
        fif = New FileInfo(listFile)
        If fif.Exists Then
            Using sw As StreamWriter = New StreamWriter(listFile, True)
                If CheckedListBox2.CheckedItems.Count = 0 Then sw.WriteLine(CheckedListBox3.Items(k))
                If CheckedListBox2.CheckedItems.Count > 0 Then
                    For b = 0 To CheckedListBox2.Items.Count - 1
                        If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then sw.WriteLine(CheckedListBox3.Items(b))
                    Next
                End If
                sw.Close()
            End Using
        Else
            If Not fif.Exists Then
                Dim myfile As StreamWriter
                myfile = fif.CreateText
                Using myfile
                    If CheckedListBox2.CheckedItems.Count = 0 Then myfile.WriteLine(CheckedListBox3.Items(k))
                    If CheckedListBox2.CheckedItems.Count > 0 Then
                        For b = 0 To CheckedListBox2.Items.Count - 1
                            If CheckedListBox2.GetItemCheckState(b) = CheckState.Checked Then myfile.WriteLine(CheckedListBox3.Items(b))
                        Next
                    End If
                    myfile.Close()
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next page of five in CheckedListBox1: it ticks the items of the page ending at
    ''' t (1-based, parsed from this item's text), unticks those before and relabels both paging
    ''' items. For "11至15", t=15, so items 10..14 are ticked and 0..9 unticked. Timer3 is stopped
    ''' first so its first-page setup cannot undo the move.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Timer3.Enabled = False
        Dim t As Integer = CInt(ToolStripMenuItem12.Text.Substring(ToolStripMenuItem12.Text.LastIndexOf("至") + 1))
        ' A short last page, e.g. t=13 from "11至13", starts at t - t Mod 5 = 10, so indexes 10..12
        ' are ticked instead of t-5..t-1.
        If t Mod 5 <> 0 Then
            For y = t - t Mod 5 To t - 1
                CheckedListBox1.SetItemChecked(y, True)
            Next
            ' Everything before the new page is unticked; items after t are handled by the
            ' branches below.
            For y = 0 To t - 1 - t Mod 5
                CheckedListBox1.SetItemChecked(y, False)
            Next
        Else
            For y = t - 5 To t - 1
                CheckedListBox1.SetItemChecked(y, True)
            Next
            For y = 0 To t - 6
                CheckedListBox1.SetItemChecked(y, False)
            Next
        End If
        ' What remains after t decides the new labels. Nothing left hides this item, up to five
        ' left makes the next label end at the item count, and more gives a full page.
        If CheckedListBox1.Items.Count - t <= 0 Then
            ToolStripMenuItem12.Visible = False
            ' After a short last page, t=13 gives "6至10" for the previous page, as t=15 does
            ' after a full one.
            ToolStripMenuItem7.Text = CStr(t - (t - 1) Mod 5 - 5) & "至" & CStr(t - (t - 1) Mod 5 - 1)
        ElseIf CheckedListBox1.Items.Count - t > 0 And CheckedListBox1.Items.Count - t <= 5 Then
            ' Here t ends a full page, so with t=10 and 13 items the labels become "1至5" and
            ' "11至13", and items 10..12 are unticked.
            ToolStripMenuItem7.Text = CStr(t - t Mod 5 - 9) & "至" & CStr(t - t Mod 5 - 5)
            ToolStripMenuItem12.Text = CStr(t + 1) & "至" & CStr(CheckedListBox1.Items.Count)
            For y = t To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemChecked(y, False)
            Next
        ElseIf CheckedListBox1.Items.Count - t > 5 Then
            ToolStripMenuItem7.Text = CStr(t - t Mod 5 - 9) & "至" & CStr(t - t Mod 5 - 5)
            ToolStripMenuItem12.Text = CStr(t + 1) & "至" & CStr(t + 5)
            For y = t To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemChecked(y, False)
            Next
        End If
        ToolStripMenuItem7.Visible = True
    End Sub

    ''' <summary>
    ''' Moves back one page: t is the end of the page to show, so for "6至10" items 5..9 are ticked
    ''' and all after them unticked. The next label is rebuilt from t. The previous label moves back
    ''' five, or is hidden when the page shown is the first.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Dim t As Integer = CInt(ToolStripMenuItem7.Text.Substring(ToolStripMenuItem7.Text.LastIndexOf("至") + 1))
        For y = t - 5 To t - 1
            CheckedListBox1.SetItemChecked(y, True)
        Next
        For y = t To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(y, False)
        Next
        If CheckedListBox1.Items.Count - t <= 5 Then
            ToolStripMenuItem12.Text = CStr(t + 1) & "至" & CStr(CheckedListBox1.Items.Count)
        Else
            ToolStripMenuItem12.Text = CStr(t + 1) & "至" & CStr(t + 5)
        End If
        ToolStripMenuItem12.Visible = True
        ' For t=10 the new label is "1至5" and items 0..4 are unticked; for t=5, t-9 is -4, so
        ' there is no earlier page.
        If t - 9 >= 0 Then
            ToolStripMenuItem7.Text = CStr(t - 9) & "至" & CStr(t - 5)
            For y = 0 To t - 6
                CheckedListBox1.SetItemChecked(y, False)
            Next
        Else
            ToolStripMenuItem7.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets up the first page: with more than five items it ticks 0..4, unticks the rest, labels
    ''' the next page "6至N" or "6至10" and stops itself. With five or fewer it ticks them all and
    ''' keeps running, so each tick re-ticks every item until the list grows past five or the
    ''' next-page click disables it.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim y As Integer
        If CheckedListBox1.Items.Count > 5 Then
            For y = 0 To 4
                CheckedListBox1.SetItemChecked(y, True)
            Next
            For y = 5 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemChecked(y, False)
            Next
            If CheckedListBox1.Items.Count <= 10 Then
                ToolStripMenuItem12.Text = "6至" & CheckedListBox1.Items.Count
            Else
                ToolStripMenuItem12.Text = "6至10"
            End If
            ToolStripMenuItem12.Visible = True
            Timer3.Enabled = False
        Else
            For y = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemChecked(y, True)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Started by each change of track while the window is open: the playing row (Form1.Label3)
    ''' turns light blue and the others light green, ComboBox1 and CheckedListBox2 move to it and
    ''' Label2 shows "n/N"; then the timer stops. ComboBox1 moves with its handler off, so the
    ''' track is not started again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        RemoveHandler ComboBox1.SelectedIndexChanged, AddressOf ComboBox1_SelectedIndexChanged
        ' Any exception, such as Label3 not holding a number or an index outside CheckedListBox2
        ' or ComboBox1, is swallowed, and the handler is still re-attached below.
        Try
            Dim k As Integer = Form1.Label3.Text
            For y = 0 To ListView1.Items.Count - 1
                ListView1.Items(y).BackColor = If(y = k, Color.LightBlue, Color.LightGreen)
            Next
            ' The count comes from Form1's name list, which the delete handler keeps the same
            ' length as this one; with k=2 and 7 tracks it shows "3/7".
            Label2.Text = k + 1 & "/" & Form1.CheckedListBox2.Items.Count
            CheckedListBox2.SelectedIndex = k
            ComboBox1.SelectedIndex = k
        Catch ex As Exception
        End Try
        AddHandler ComboBox1.SelectedIndexChanged, AddressOf ComboBox1_SelectedIndexChanged
    End Sub

    Private Sub 复制ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制ToolStripMenuItem.Click
        ' With no row selected nothing is copied.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Column 1 is the track name; only the first selected row is copied.
        Clipboard.SetText(ListView1.SelectedItems(0).SubItems(1).Text)
    End Sub

    ''' <summary>
    ''' Picking a track in ComboBox1 plays it. The path at the same index in CheckedListBox3 goes to
    ''' Form1's player, and the index is stored in Form1.Label3, the current-track index the other
    ''' handlers here read. Rows are then recoloured, Form1's timers switched and Form5's labels
    ''' updated when it is shown. Any exception, e.g. index -1 on the first line, skips the rest of
    ''' the block.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            Form1.AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(ComboBox1.SelectedIndex)
            Form1.Timer2.Enabled = True
            Form1.RadioButton5.Checked = True
            Form1.Label3.Text = CStr(ComboBox1.SelectedIndex)
            If Not Form1.ToolStrip2.Visible Then
                Form1.Timer5.Enabled = True
            End If
            Dim k As Integer = ComboBox1.SelectedIndex
            For y = 0 To k - 1
                ListView1.Items(y).BackColor = Color.LightGreen
            Next
            For y = k + 1 To ListView1.Items.Count - 1
                ListView1.Items(y).BackColor = Color.LightGreen
            Next
            ListView1.Items(k).BackColor = Color.LightBlue
            If Not Form1.ToolStrip2.Visible Then
                Form1.Timer5.Enabled = True
                Form1.Timer7.Enabled = False
                Form1.Timer8.Enabled = False
            End If
            ' Form5 is updated only while visible; both its labels take the file name without
            ' folder or extension.
            If Form5.Visible Then
                Form5.Timer8.Enabled = True
                Form5.ToolStripLabel1.Text = Path.GetFileNameWithoutExtension(Form1.AxWindowsMediaPlayer1.URL)
                Form5.Label1.Text = Path.GetFileNameWithoutExtension(Form1.AxWindowsMediaPlayer1.URL)
            End If
        Catch ex As Exception
        End Try
        ' Started even after a failure, so Timer1_Tick restores colours and selection from Label3.
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Removes every ticked row of ListView1 together with the matching entries in this form's and
    ''' Form1's name and path lists. It then rebuilds ListView1, ComboBox1 and
    ''' Form1.ToolStripComboBox1 from the remaining names.
    ''' </summary>
    Private Sub 删除ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem1.Click
        Do
            For x = 0 To ListView1.Items.Count - 1
                If ListView1.Items(x).Checked = True Then
                    ' Form1's lists hold the same entries at the same indexes, so row x goes from
                    ' all four, even where two tracks share a name.
                    Form1.CheckedListBox2.Items.RemoveAt(x)
                    Form1.CheckedListBox3.Items.RemoveAt(x)

                    CheckedListBox2.Items.RemoveAt(x)
                    CheckedListBox3.Items.RemoveAt(x)
                    ListView1.Items.RemoveAt(x)
                    ' Exit For restarts the scan from 0 after each removal, since RemoveAt shifts
                    ' later rows down. With rows 1 and 3 ticked, row 1 goes first, old row 3
                    ' becomes row 2 and goes on the next pass; the Do repeats until no row is
                    ' ticked.
                    Exit For
                End If
            Next
        Loop Until ListView1.CheckedItems.Count = 0
        ' BeginUpdate and EndUpdate hold repainting of both combo boxes until all names are added.
        ComboBox1.BeginUpdate()
        Form1.ToolStripComboBox1.BeginUpdate()
        ' Everything is rebuilt rather than patched, so the numbers in column 0 run 1..N again
        ' without gaps.
        ComboBox1.Items.Clear()
        Form1.ToolStripComboBox1.Items.Clear()
        ListView1.Items.Clear()
        For x = 0 To CheckedListBox2.Items.Count - 1
            ' A path that no longer exists counts as 0 bytes.
            Dim open As New FileInfo(CheckedListBox3.Items(x))
            Dim size As Double
            ' Size in megabytes: 5,452,595 bytes / 1,048,576 gives 5.2, shown as "5.2M". Format
            ' rounds to at most two decimals, and assigning the string back to the Double drops
            ' trailing zeros.
            size = If(open.Exists, open.Length, 0) / 1048576
            size = Format(size, "0.##")
            ' The row's text is its 1-based number; name and size follow as subitems 1 and 2, the
            ' layout that the add handlers and the copy item read.
            ListView1.Items.Add(x + 1)
            ListView1.Items(x).SubItems.Add(CheckedListBox2.Items(x))
            ListView1.Items(x).SubItems.Add(size & "M")
            ComboBox1.Items.Add(CheckedListBox2.Items(x))
            Form1.ToolStripComboBox1.Items.Add(CheckedListBox2.Items(x))
        Next
        Form1.ToolStripComboBox1.EndUpdate()
        ComboBox1.EndUpdate()

    End Sub
End Class
