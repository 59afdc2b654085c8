' Runs a music player window around a Windows Media Player control, keeping its data in files
' under a base folder. Load takes that base folder from the first line of C:\WINDOWS\随我.txt,
' creates the working folders, and reads the playlist names (l10.txt) into CheckedListBox1. It
' fills CheckedListBox2 from the first playlist's "2.txt" and CheckedListBox3 with file paths from
' its "3.txt"; the two lists are kept index-aligned. FormClosing writes these lists back to the
' same files, then FormClosed empties the LS folder. The shared dir field and ListBox1.Items(0)
' tie these steps together, while drag-drop, double-click and mouse-drag handle playback and
' moving the window.
Imports System.IO
Imports System.Text
Imports Microsoft.win32
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows 窗体设计器生成的代码 "

    Friend WithEvents 歌名ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents 歌名ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Timer11 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Timer12 As System.Windows.Forms.Timer
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar8 As System.Windows.Forms.TrackBar
    Friend WithEvents ToolStripButton23 As ToolStripButton
    Friend WithEvents ToolStripButton24 As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents 制作歌词ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip6 As ToolStrip
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ToolTip2 As ToolTip
    Friend WithEvents Label2 As Label
#End Region
    ' The playlist folder (Base\JBXXHLB\) and the Base\LS folder.
    Dim dir, dirn As String


    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Runs after FormClosing has saved the lists; deletes every file in LS and its subfolders
        ' without the recycle bin, leaving the folders themselves, and shows a dialog only if a
        ' delete fails.
        dirn = ListBox1.Items(0) & "\LS"
        For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
  dirn, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
            My.Computer.FileSystem.DeleteFile(foundFile, _
                FileIO.UIOption.OnlyErrorDialogs, _
                FileIO.RecycleOption.DeletePermanently)
        Next
    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim rgstrFiles() As String
        ' FileDrop data is an array of dropped paths; a drop of several files is ignored, and a
        ' file the player rejects is swallowed by the empty Catch.
        rgstrFiles = e.Data.GetData(DataFormats.FileDrop, False)

        If rgstrFiles.Length > 1 Then
            Exit Sub
        Else
            Try
                AxWindowsMediaPlayer1.URL = rgstrFiles(0)
                AxWindowsMediaPlayer1.Ctlcontrols.play()


                ' Started the same way after a command-line file is played in Load; Timer5 is
                ' added only while ToolStrip2 is hidden.
                Timer2.Enabled = True
                If ToolStrip2.Visible = False Then Timer5.Enabled = True
            Catch ex As Exception
            End Try
        End If
    End Sub

  
    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            ' Any file drop is accepted, so DragDrop fires; other data shows the no-drop cursor.
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        ' Recomputed from the base folder, as the same files that Load reads.
        dir = ListBox1.Items(0) & "\JBXXHLB\"
        Form3.Close()
        Form5.Close()
        NotifyIcon1.Visible = False
        Dim n As String
        ' Writes every playlist name, one per line; Load skips empty lines when reading it back.
        Using sw = New IO.StreamWriter(dir & "l10.txt")
            For i As Integer = 0 To CheckedListBox1.Items.Count - 1
                sw.WriteLine(CheckedListBox1.Items(i))
            Next
        End Using

        ' Both track files are named after the currently selected playlist, so "X2.txt" gets
        ' CheckedListBox2 and "X3.txt" the paths in CheckedListBox3, matching what Load reads; if
        ' nothing is selected the names become just "2.txt" and "3.txt".
        n = CheckedListBox1.SelectedItem & "2.txt"
        Using sw = New IO.StreamWriter(dir & n)
            For i As Integer = 0 To CheckedListBox2.Items.Count - 1
                sw.WriteLine(CheckedListBox2.Items(i))
            Next
        End Using

        n = CheckedListBox1.SelectedItem & "3.txt"
        Using sw = New IO.StreamWriter(dir & n)
            For i As Integer = 0 To CheckedListBox3.Items.Count - 1
                sw.WriteLine(CheckedListBox3.Items(i))
            Next
        End Using


    End Sub

    ' Windows raises Load once; Mono raises it again each time it makes the window anew, as
    ' setting ShowInTaskbar does, and Form1_Load is written to run once.
    Dim loaded As Boolean
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If loaded Then Exit Sub
        loaded = True
        MyBase.OnLoad(e)
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Location = New Point(150, 150)
        ' Media Player volume runs from 0 to 100, so playback starts at 30.
        AxWindowsMediaPlayer1.settings.volume = 30
        Label19.BackColor = Color.Transparent
        Label2.BackColor = Color.Transparent
        Label19.TextAlign = ContentAlignment.MiddleRight
        Label17.BackColor = Color.Transparent
        Label18.BackColor = Color.Transparent
        ' If this file is missing, the current directory becomes its only line and the base
        ' folder; otherwise every non-empty line goes into ListBox1, but only Items(0) is used as
        ' the base folder from here on.
        Dim fi_d As New FileInfo("C:\WINDOWS\随我.txt")
        If Not fi_d.Exists Then
            Dim sw As StreamWriter
            sw = fi_d.CreateText
            sw.WriteLine(CurDir())
            sw.Close()
            ListBox1.Items.Add(CurDir())
        Else
            Dim line As String
            Using sr As New StreamReader("C:\WINDOWS\随我.txt", Encoding.UTF8)
                Do
                    line = sr.ReadLine
                    If Len(line) > 0 Then ListBox1.Items.Add(line)
                Loop Until line Is Nothing
                sr.Close()
            End Using
        End If

        If Not My.Computer.FileSystem.DirectoryExists(ListBox1.Items(0) & "\LS") Then _
         My.Computer.FileSystem.CreateDirectory(ListBox1.Items(0) & "\LS")

        If Not My.Computer.FileSystem.DirectoryExists(ListBox1.Items(0) & "\DOWMLOADS") Then _
             My.Computer.FileSystem.CreateDirectory(ListBox1.Items(0) & "\DOWMLOADS")

        If Not My.Computer.FileSystem.DirectoryExists(ListBox1.Items(0) & "\JBXXHLB") Then _
          My.Computer.FileSystem.CreateDirectory(ListBox1.Items(0) & "\JBXXHLB")

        If Not My.Computer.FileSystem.DirectoryExists(ListBox1.Items(0) & "\LRC") Then _
         My.Computer.FileSystem.CreateDirectory(ListBox1.Items(0) & "\LRC")

        Dim di_d As New DirectoryInfo(ListBox1.Items(0) & "\JBXXHLB")
        ' Assigning Hidden replaces any other attribute flags; the folder was already made above,
        ' so Create() adds nothing new.
        di_d.Attributes = IO.FileAttributes.Hidden
        di_d.Create()


        dir = ListBox1.Items(0) & "\JBXXHLB\"


        Dim fi As New FileInfo(dir + "l10.txt")

        ' On first run, a playlist "默认" is created with empty files for its lists and selected, so
        ' closing has a name to save under.
        If Not fi.Exists Then
            fi.Create().Close()
            CheckedListBox1.Items.Add("默认")

            fi = New FileInfo(dir + "默认2.txt")
            fi.Create().Close()
            fi = New FileInfo(dir + "默认3.txt")
            fi.Create().Close()
            fi = New FileInfo(dir + "默认4.txt")
            fi.Create().Close()
            CheckedListBox1.SelectedIndex = 0
        Else
            If (fi.Exists) Then
                Dim line As String
                Using sr As New StreamReader(dir + "l10.txt")
                    Do
                        line = sr.ReadLine
                        If Len(line) > 0 Then CheckedListBox1.Items.Add(line)
                    Loop Until line Is Nothing
                    sr.Close()
                End Using

                ' An empty l10.txt adds "默认" and selects it, so closing saves to its files; no track
                ' lists are read.
                If CheckedListBox1.Items.Count = 0 Then
                    CheckedListBox1.Items.Add("默认")
                    CheckedListBox1.SelectedIndex = 0
                Else
                    Try
                        Dim listFile As String


                        ' Only the first playlist is loaded. A missing "X2.txt" throws before
                        ' either list is read; a missing "X3.txt" leaves CheckedListBox2 filled
                        ' and CheckedListBox3 empty.
                        CheckedListBox1.SelectedIndex = 0
                        listFile = CheckedListBox1.Items(0) & "2.txt"
                        Using sr As New StreamReader(dir + listFile)
                            Do
                                line = sr.ReadLine
                                If Len(line) > 0 Then CheckedListBox2.Items.Add(line)
                            Loop Until line Is Nothing
                            sr.Close()
                        End Using
                        ' Both statements after Then belong to the single-line If, so Label3
                        ' becomes "0" only when there are entries.
                        If CheckedListBox2.Items.Count > 0 Then CheckedListBox2.SelectedIndex = 0 : Label3.Text = 0


                        listFile = CheckedListBox1.Items(0) & "3.txt"
                        Using sr As New StreamReader(dir + listFile)
                            Do
                                line = sr.ReadLine
                                If Len(line) > 0 Then CheckedListBox3.Items.Add(line)
                            Loop Until line Is Nothing
                            sr.Close()
                        End Using

                    Catch ex As Exception
                    End Try
                End If


            End If

        End If
        ' The outer loop runs once and Exit For stops at the first path whose file does not exist,
        ' so at most one pair is dropped per start. Removing index p from both lists keeps line p
        ' of "2.txt" paired with line p of "3.txt"; a relative path is checked against the current
        ' directory.
        For o = 0 To 0
            For p = 0 To CheckedListBox3.Items.Count - 1
                Dim trackFile As New FileInfo(CheckedListBox3.Items(p))
                If Not trackFile.Exists Then
                    CheckedListBox2.Items.RemoveAt(p)
                    CheckedListBox3.Items.RemoveAt(p)
                    Exit For
                End If
            Next
        Next
        ' Repainting is held off while the entries are copied, then done once.
        ToolStripComboBox1.BeginUpdate()
        For i = 0 To CheckedListBox2.Items.Count - 1
            ToolStripComboBox1.Items.Add(CheckedListBox2.Items(i))
        Next
        ToolStripComboBox1.EndUpdate()

        fi = New FileInfo(dir + "jy.txt")
        If Not fi.Exists Then
            fi.Create().Close()
            RadioButton7.Checked = True
        Else
            Using sr As New StreamReader(dir + "jy.txt")
                Dim j As String
                j = sr.ReadLine
                If j = "" Or j = 0 Then
                    RadioButton7.Checked = True
                ElseIf j = 10 Then
                    RadioButton8.Checked = True
                ElseIf j = 11 Then
                    RadioButton9.Checked = True
                End If
                sr.Close()

            End Using
        End If
        ' j.txt, wy.txt, l1.txt and l2.txt are only made sure to exist here; Load does not read
        ' them.
        fi = New FileInfo(dir + "j.txt")
        If Not fi.Exists Then
            fi.Create().Close()

        End If

        fi = New FileInfo(dir + "wy.txt")
        If Not fi.Exists Then
            fi.Create().Close()

        End If


        fi = New FileInfo(dir + "l1.txt")
        If Not fi.Exists Then
            fi.Create().Close()

        End If
        fi = New FileInfo(dir + "l2.txt")
        If Not fi.Exists Then

            fi.Create().Close()
        End If


        ' Surrounding quotes are trimmed from the argument. The extension test ignores case, so
        ' ".MP3" is played too. A relative path resolves against the current directory.
        Dim cmdLine$ = Command().Trim(""""c)

        Dim extension As String

        extension = LCase(Path.GetExtension(cmdLine))
        If Len(cmdLine) > 0 Then
            If extension = ".mp3" Or extension = ".wma" Or extension = ".wav" Then


                AxWindowsMediaPlayer1.URL = Path.GetFullPath(cmdLine)
                AxWindowsMediaPlayer1.Ctlcontrols.play()

                Timer2.Enabled = True
            End If
        End If
    End Sub



    Private Sub Form1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        ' Toggles only between playing and paused; in any other state, such as stopped, a
        ' double-click does nothing.
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
        ElseIf AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        End If

    End Sub


    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right) Then
            ' sender is late-bound, so FindForm works for any control wired here. The form goes to
            ' the screen cursor position shifted back by mouse_offset: a cursor at (500,300) with
            ' mouse_offset (40,10) puts the form at (460,290).
            Dim p As Point = sender.findform.MousePosition
            p.Offset(-mouse_offset.X, -mouse_offset.Y)
            sender.findform.Location = p
        End If


    End Sub



End Class
