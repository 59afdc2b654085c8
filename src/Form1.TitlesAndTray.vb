' Drives the main player window's title area, tray restore, the playlist and lyrics windows, and
' the file, search and mute commands. In compact mode the title area runs a cycle. Timer5 scrolls
' the track name in a 9-character window. Either a 20-tick count or Timer6 then hands over to
' Timer7, which shows elapsed and total time, and Timer8 hands back to Timer5. Timer4 scrolls a
' separate 15-character window, and TrackBar4 and TrackBar5 act as its tick counters here. Label3
' holds the playing list index, shared by the playlist view and by Timer9's auto-advance, while
' menu items and toolbar buttons come in show/hide pairs that each handler flips together.
Imports System.runtime.InteropServices
Imports System.IO
Imports WMPLib


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Scrolls titles of 16 or more characters through ToolStripLabel2 one character per tick. A
    ''' shorter title is shown whole and the timer switches itself off, so it runs again only once
    ''' something re-enables it.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer4.Tick
        If Len(System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL)) >= 16 Then
            Me.TrackBar4.Maximum = Len(System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL))
            ' The increment comes before Mid, so the start position is never 0 while Mid reads it.
            ' For a 20-character title, the 15-character window starts at 1, 2 … 20, then the
            ' counter resets. A shorter title than the last leaves the counter at or past its new
            ' Maximum, and the step wraps it to 1.
            Me.TrackBar4.Value = Me.TrackBar4.Value Mod Me.TrackBar4.Maximum + 1
            Me.ToolStripLabel2.Text = Mid(System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL), Me.TrackBar4.Value, 15)
            If Me.TrackBar4.Value = Me.TrackBar4.Maximum Then
                Me.TrackBar4.Value = 0

            End If
        Else
            Me.ToolStripLabel2.Text = System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL)
            Me.Timer4.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' Title phase of the compact title/time cycle; any exception in the tick is swallowed and the
    ''' next tick tries again.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer5.Tick
        Try


            ' Stops Timer4 so that two scrollers do not both write ToolStripLabel2.
            Me.Timer4.Enabled = False
            ' A title under 9 characters fits the window, so it stays fixed while TrackBar5 counts
            ' 20 ticks before switching to the time display.
            If Len(System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL)) < 9 Then
                Me.ToolStripLabel2.Text = System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL)
                Me.TrackBar5.Maximum = 20
                Me.TrackBar5.Value = Me.TrackBar5.Value Mod Me.TrackBar5.Maximum + 1
                ' On the 20th tick Timer7 starts showing time and Timer8 schedules the return.
                ' This timer then stops with its counter cleared for the next round.
                If Me.TrackBar5.Value = 20 Then
                    Me.Timer8.Enabled = True
                    Me.Timer7.Enabled = True
                    Me.TrackBar5.Value = 0
                    Me.Timer5.Enabled = False

                End If

            Else
                ' For longer titles the switch to the time display is left to Timer6, which fires
                ' after its own interval however far the scroll has got.
                Me.Timer6.Enabled = True
                Me.TrackBar5.Maximum = Len(System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL))
                ' Uses the same 1-based step as Timer4 but with a 9-character window: an
                ' 11-character title shows starts 1 through 11, then the counter resets to 0 and
                ' the next tick starts at 1 again.
                Me.TrackBar5.Value = Me.TrackBar5.Value Mod Me.TrackBar5.Maximum + 1
                Me.ToolStripLabel2.Text = Mid(System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL), Me.TrackBar5.Value, 9)
                If Me.TrackBar5.Value = Me.TrackBar5.Maximum Then
                    Me.TrackBar5.Value = 0

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ends the title phase for long titles. It turns on the time display (Timer7) and its return
    ''' timer (Timer8), then stops Timer5 and itself, so it fires once per cycle.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer6.Tick
        Me.Timer7.Enabled = True
        Me.Timer8.Enabled = True
        Me.Timer5.Enabled = False
        Me.Timer6.Enabled = False


    End Sub
    ''' <summary>
    ''' Ends the time phase by restarting Timer5 and stopping Timer7 and itself. On the long-title
    ''' path TrackBar5 is not cleared, so the scroll resumes where Timer6 interrupted it.
    ''' </summary>
    Private Sub Timer8_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer8.Tick
        Me.Timer5.Enabled = True
        Me.Timer7.Enabled = False
        Me.Timer8.Enabled = False

    End Sub
    Private Sub Timer7_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer7.Tick

        ' Displays elapsed time, a dash, then total length, e.g. "01:05—03:40". With no media
        ' loaded the label keeps its text.
        Try
            ToolStripLabel2.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString & "—" & AxWindowsMediaPlayer1.currentMedia.durationString
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Restores the full window from the tray menu. It stops compact-mode timers 5 to 8, resets
    ''' size and position, shows the full toolbars, widens ToolStripLabel2 to 178 pixels and hides
    ''' the compact-only buttons.
    ''' </summary>
    Private Sub 打开ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 打开ToolStripMenuItem.Click
        Me.Visible = True
        Me.NotifyIcon1.Visible = False
        Me.Opacity = 1.0
        Me.Timer7.Enabled = False
        Me.Timer8.Enabled = False
        Me.Timer6.Enabled = False
        Me.Timer5.Enabled = False
        Me.WindowState = FormWindowState.Normal
        Me.ToolStripDropDownButton1.Visible = False
        Me.Location = New Point(150, 100)
        Me.ShowInTaskbar = True
        Me.Size = New System.Drawing.Size(306, 222)
        Me.ToolStrip2.Visible = True
        Me.ToolStrip3.Visible = True
        Me.ToolStrip4.Visible = True
        Me.ToolStrip5.Visible = True
        Me.ToolStripLabel2.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripButton3.Visible = True
        ' Picks the play/pause button from the live play state: ToolStripButton16 while playing,
        ' ToolStripButton15 otherwise, so exactly one of the pair is visible.
        If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Me.ToolStripButton15.Visible = False
            Me.ToolStripButton16.Visible = True
        Else
            Me.ToolStripButton16.Visible = False
            Me.ToolStripButton15.Visible = True

        End If

        Me.ToolStripButton8.Visible = False
        Me.ToolStripButton7.Visible = False
        Me.ToolStripButton4.Visible = False
        Me.ToolStripButton6.Visible = False
        Me.ToolStripButton9.Visible = False
        Me.ToolStripButton10.Visible = False
        Me.ToolStripButton11.Visible = False

    End Sub
    ''' <summary>
    ''' Performs the same restore as 打开ToolStripMenuItem_Click, except that the tray icon is hidden
    ''' last; a change to the restored layout belongs in both handlers.
    ''' </summary>
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles NotifyIcon1.DoubleClick
        Me.Visible = True

        Me.Opacity = 1.0
        Me.WindowState = FormWindowState.Normal
        Me.Timer7.Enabled = False
        Me.Timer8.Enabled = False
        Me.Timer6.Enabled = False
        Me.Timer5.Enabled = False
        Me.ToolStripDropDownButton1.Visible = False
        Me.Location = New Point(150, 100)
        Me.ShowInTaskbar = True
        Me.Size = New System.Drawing.Size(306, 222)
        Me.ToolStrip2.Visible = True
        Me.ToolStrip3.Visible = True
        Me.ToolStrip4.Visible = True
        Me.ToolStrip5.Visible = True
        Me.ToolStripLabel2.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripButton3.Visible = True
        If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Me.ToolStripButton15.Visible = False
            Me.ToolStripButton16.Visible = True
        Else
            Me.ToolStripButton16.Visible = False
            Me.ToolStripButton15.Visible = True

        End If

        Me.ToolStripButton8.Visible = False
        Me.ToolStripButton7.Visible = False
        Me.ToolStripButton4.Visible = False
        Me.ToolStripButton6.Visible = False
        Me.ToolStripButton9.Visible = False
        Me.ToolStripButton10.Visible = False
        Me.ToolStripButton11.Visible = False
        Me.NotifyIcon1.Visible = False
    End Sub
    ''' <summary>
    ''' If play() throws, the Try skips the remaining lines, so the menu pair flips and Timer2
    ''' starts only after a successful call.
    ''' </summary>
    Private Sub 播放ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 播放ToolStripMenuItem1.Click
        Try
            Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
            Me.播放ToolStripMenuItem1.Visible = False
            Me.暂停ToolStripMenuItem1.Visible = True
            Me.Timer2.Enabled = True

        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Swaps the menu pair back to offer play; Timer2 is left as it was.
    ''' </summary>
    Private Sub 暂停ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 暂停ToolStripMenuItem1.Click
        Try
            Me.AxWindowsMediaPlayer1.Ctlcontrols.pause()
            Me.播放ToolStripMenuItem1.Visible = True
            Me.暂停ToolStripMenuItem1.Visible = False

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the playlist window and fills it with copies of this form's lists. Track names also go
    ''' into ComboBox1, and each track gets a ListView1 row with its number, name and file size.
    ''' </summary>
    Private Sub 显示列表ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 显示列表ToolStripMenuItem1.Click
        Form3.Show()
        Form3.Size = New System.Drawing.Size(306, 313)
        Me.显示列表ToolStripMenuItem1.Visible = False
        Me.关闭列表ToolStripMenuItem1.Visible = True
        Me.显示列表ToolStripMenuItem.Visible = False
        Me.关闭列表ToolStripMenuItem.Visible = True
        Me.ToolStripButton19.Visible = False
        Me.ToolStripButton24.Visible = True
        ' Places Form3 flush under this window at the same X. For example, a 222-pixel-high window
        ' at Y 100 puts Form3 at Y 322.
        Form3.Location = New Point(Me.Location.X, Me.Location.Y + Me.Height)
        Dim i As Integer
        For i = 0 To Me.CheckedListBox1.Items.Count - 1
            Form3.CheckedListBox1.Items.Add(CheckedListBox1.Items.Item(i))
        Next
        Form3.CheckedListBox1.SelectedIndex = CheckedListBox1.SelectedIndex
        ' BeginUpdate and EndUpdate keep the ComboBox from redrawing after every added name.
        Form3.ComboBox1.BeginUpdate()
        For i = 0 To Me.CheckedListBox2.Items.Count - 1
            Form3.ComboBox1.Items.Add(CheckedListBox2.Items.Item(i))
            Form3.CheckedListBox2.Items.Add(CheckedListBox2.Items.Item(i))
        Next
        Form3.ComboBox1.EndUpdate()
        Form3.CheckedListBox2.SelectedIndex = CheckedListBox2.SelectedIndex
        For i = 0 To Me.CheckedListBox3.Items.Count - 1
            Form3.CheckedListBox3.Items.Add(CheckedListBox3.Items.Item(i))

        Next
        ' Counts over the names in CheckedListBox2 but reads paths from CheckedListBox3 at the
        ' same index, so the two lists must stay parallel and equally long.
        For i = 0 To Me.CheckedListBox2.Items.Count - 1
            Dim info As New FileInfo(CheckedListBox3.Items.Item(i))
            ' Converts bytes to MB. For example, 4,000,000 / 1,048,576 = 3.8147, which formats to
            ' 3.81 and is shown as "3.81M". A file no longer on disk shows "0M".
            Dim sizeMB As Double = If(info.Exists, info.Length, 0) / 1024 ^ 2
            ' Format returns text, and assigning it back to the Double keeps the two-decimal value
            ' used in the size column.
            sizeMB = Format(sizeMB, "0.##")
            ' The first column holds the 1-based track number. Rows are added in list order, so
            ' row i matches list index i for the sub-items, the highlight and the check states
            ' below.
            Form3.ListView1.Items.Add(i + 1)

            Form3.ListView1.Items.Item(i).SubItems.Add(CheckedListBox2.Items.Item(i))
            Form3.ListView1.Items.Item(i).SubItems.Add(sizeMB & "M")


        Next


        ' The highlight only applies when playing from the list,
        ' where Label3 holds the current 0-based index as text, while it is still in the list.
        If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying And Me.RadioButton5.Checked = True And Me.Label3.Text < Me.CheckedListBox2.Items.Count Then
            Dim row As Integer
            ' VB converts Label3's text to an Integer, e.g. "4" highlights the fifth row.
            row = Me.Label3.Text
            Form3.ListView1.Items.Item(row).BackColor = Color.LightBlue
        End If
        If Me.RadioButton6.Checked = True Then
            Form3.RadioButton3.Checked = True
        ElseIf Me.RadioButton6.Checked = False Then
            Form3.RadioButton3.Checked = False
        End If
        ' Copies only Checked states; unchecked and indeterminate items stay unchecked in both
        ' Form3 views.
        Try
            For i = 0 To Me.CheckedListBox2.Items.Count - 1
                If CheckedListBox2.GetItemCheckState(i) = CheckState.Checked Then
                    Form3.CheckedListBox2.SetItemChecked(i, True)
                    Form3.ListView1.Items(i).Checked = True
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reverses 显示列表ToolStripMenuItem1_Click: it closes Form3 and flips every show/hide pair back
    ''' to its "show" entry.
    ''' </summary>
    Private Sub 关闭列表ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 关闭列表ToolStripMenuItem1.Click
        Form3.Close()
        Me.显示列表ToolStripMenuItem1.Visible = True
        Me.关闭列表ToolStripMenuItem1.Visible = False
        Me.显示列表ToolStripMenuItem.Visible = True
        Me.关闭列表ToolStripMenuItem.Visible = False
        Me.ToolStripButton19.Visible = True
        Me.ToolStripButton24.Visible = False

    End Sub

    ''' <summary>
    ''' Lets the user pick a single existing audio file, filtered to mp3, wav, wma, au and aif or
    ''' all files, and plays it outside the list.
    ''' </summary>
    Private Sub 打开文件ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 打开文件ToolStripMenuItem.Click
        With OpenFileDialog1
            .Multiselect = False
            .CheckFileExists = True
            .CheckPathExists = True
            .Title = "打开音频文件！"
            .Filter = "音频文件(*.mp3;*.wav;*.wma;*.au;*.aif)|*.mp3;*.wav;*.wma;*.au;*.aif|所有文件(*.*)|*.*"
        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        Else
            Me.AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            Me.Timer2.Enabled = True
            ' ToolStrip2 is hidden only in the compact layout, where the title area is driven by
            ' the Timer5 cycle.
            If ToolStrip2.Visible = False Then Timer5.Enabled = True
            ' Clearing RadioButton5 marks playback as not from the list, which sends Timer9 to its
            ' restart-at-item-0 branch when this file stops.
            Me.RadioButton5.Checked = False
            ' An open lyrics window is signalled through its Timer8 so it follows the new track.
            If Form5.Visible = True Then
                Form5.Timer8.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the lyrics window in one of two layouts chosen by RadioButton4: a 193x189 panel
    ''' showing ListView3, or a 577x100 strip showing Label1 on a GreenYellow background. Both
    ''' layouts clear CheckBox1, stop Timer9 and Timer14, and start Timer6.
    ''' </summary>
    Private Sub 显示歌词ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 显示歌词ToolStripMenuItem.Click
        Form5.Show()
        Form5.Timer13.Enabled = True
        If Me.RadioButton4.Checked = True Then
            Form5.Size = New System.Drawing.Size(193, 189)
            Form5.CheckBox1.Checked = False
            Form5.Timer9.Enabled = False
            Form5.Timer14.Enabled = False
            Form5.Timer6.Enabled = True
            Form5.ToolStripLabel1.Size = New System.Drawing.Size(85, 22)
            Form5.Opacity = 1.0
            ' Checked before ListView4 is hidden just below, so Timer8 starts only if that view
            ' was already showing.
            If Form5.ListView4.Visible = True Then
                Form5.Timer8.Enabled = True
            End If
            Form5.ListView3.Visible = True
            Form5.Label1.Visible = False
            Form5.ListView4.Visible = False
            Form5.Button1.Visible = False
            Form5.Button2.Visible = False
            Form5.Button3.Visible = False
            Form5.Button1.Visible = False
            Form5.Button5.Visible = False
            Form5.Button6.Visible = False
            Form5.ToolStrip1.Visible = True
            Form5.ToolStripButton1.Visible = False
            Form5.ToolStripButton4.Visible = True
            Form5.ToolStripButton6.Visible = False
            Form5.ToolStripButton7.Visible = False
            Form5.ToolStripDropDownButton2.Visible = False
            Form5.ToolStripDropDownButton1.Visible = False
            Form5.TopMost = False
            ' In the full layout the panel sits 307 pixels right of this form's left edge, beside
            ' the 306-pixel-wide window. In the compact layout it is offset by (57, 27).
            If Me.ToolStrip2.Visible = True Then
                Form5.Location = New Point(Me.Location.X + 307, Me.Location.Y)
            Else
                Form5.Location = New Point(Me.Location.X + 57, Me.Location.Y + 27)

            End If


        Else
            Form5.Size = New System.Drawing.Size(577, 100)
            Form5.CheckBox1.Checked = False
            Form5.Timer9.Enabled = False
            Form5.Timer14.Enabled = False
            Form5.Timer6.Enabled = True
            Form5.ToolStripLabel1.Size = New System.Drawing.Size(195, 22)
            If Form5.ListView4.Visible = True Then
                Form5.Timer8.Enabled = True
            End If
            Form5.ListView3.Visible = False
            Form5.ListView4.Visible = False
            Form5.Button1.Visible = False
            Form5.Button2.Visible = False
            Form5.Button3.Visible = False
            Form5.Button1.Visible = False
            Form5.Button5.Visible = False
            Form5.Button6.Visible = False
            Form5.Label1.Visible = True
            Form5.BackColor = Color.GreenYellow
            Form5.ToolStrip1.Visible = False
            Form5.ToolStripButton4.Visible = False
            Form5.ToolStripButton1.Visible = True
            Form5.ToolStripButton7.Visible = True
            Form5.ToolStripButton6.Visible = False
            Form5.ToolStripDropDownButton2.Visible = True
            Form5.ToolStripDropDownButton1.Visible = True
            ' In the full layout the strip goes to the fixed screen point (88, 8). In the compact
            ' layout it sits 27 pixels below this form's top-left corner.
            If Me.ToolStrip2.Visible = True Then
                Form5.Location = New Point(88, 8)
            Else
                Form5.Location = New Point(Me.Location.X, Me.Location.Y + 27)
            End If
        End If
        ' RadioButton11 and RadioButton10 record that lyrics are shown, and the toolbar button and
        ' both menu pairs flip to their "close" entries.
        Me.RadioButton11.Checked = True
        Me.RadioButton10.Checked = False
        Me.ToolStripButton12.Visible = False
        Me.ToolStripButton23.Visible = True
        Me.显示歌词ToolStripMenuItem.Visible = False
        Me.关闭歌词ToolStripMenuItem.Visible = True
        Me.显示窗口歌词ToolStripMenuItem.Visible = False
        Me.关闭窗口歌词ToolStripMenuItem.Visible = True
    End Sub

    ''' <summary>
    ''' Handles both the menu item and ToolStripButton23, undoing each flag and pair that showing
    ''' the lyrics set.
    ''' </summary>
    Private Sub 关闭歌词ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 关闭歌词ToolStripMenuItem.Click, ToolStripButton23.Click
        Form5.Close()
        Me.RadioButton10.Checked = True
        Me.RadioButton11.Checked = False
        Me.ToolStripButton23.Visible = False
        Me.ToolStripButton12.Visible = True
        Me.显示歌词ToolStripMenuItem.Visible = True
        Me.关闭歌词ToolStripMenuItem.Visible = False
        Me.显示窗口歌词ToolStripMenuItem.Visible = True
        Me.关闭窗口歌词ToolStripMenuItem.Visible = False

    End Sub
    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 退出ToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub 网络浏览ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 网络浏览ToolStripMenuItem.Click
        Form6.Show()
    End Sub
    ''' <summary>
    ''' Auto-advance, which acts only once playback has stopped. Timer3 is switched off at the start
    ''' of every tick and switched back on only on the restart branch.
    ''' </summary>
    Private Sub Timer9_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer9.Tick
        Me.Timer3.Enabled = False
        Try
            Dim i As Integer
            If Me.AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
                If Me.RadioButton5.Checked = True Then
                    ' Starts searching just after Label3's index and plays the first checked
                    ' track. For example, with Label3 "2" and only items 4 and 5 checked, item 4
                    ' plays. If nothing after it is checked, nothing plays.
                    For i = Me.Label3.Text + 1 To Me.CheckedListBox2.Items.Count - 1
                        If CheckedListBox2.GetItemCheckState(i) = CheckState.Checked Then
                            Me.AxWindowsMediaPlayer1.URL = Me.CheckedListBox3.Items.Item(i)
                            Me.CheckedListBox2.SelectedIndex = i
                            ' Updating Label3 moves the starting point for the next stop and the
                            ' row that Form3 highlights.
                            Me.Label3.Text = i
                            ' Open lyrics and playlist windows are signalled through their own
                            ' timers so they follow the new track.
                            If Form5.Visible = True Then
                                Form5.RadioButton2.Checked = True
                                Form5.RadioButton1.Checked = False
                                Form5.Timer8.Enabled = True
                            End If
                            If Form3.Visible = True Then
                                Form3.Timer1.Enabled = True
                            End If
                            Exit For

                        End If
                    Next
                Else
                    ' After a file from the open dialog ends, playback restarts at list item 0.
                    ' RadioButton5 switches back to list mode so that later stops use the search
                    ' above, and Timer9 stops itself while Timer3 is re-enabled.
                    Me.AxWindowsMediaPlayer1.URL = Me.CheckedListBox3.Items.Item(0)
                    Me.Label3.Text = 0
                    Me.CheckedListBox2.SelectedIndex = 0
                    Me.Timer3.Enabled = True
                    Me.Timer9.Enabled = False
                    If Form5.Visible = True Then
                        Form5.RadioButton2.Checked = True
                        Form5.RadioButton1.Checked = False
                        Form5.Timer8.Enabled = True
                    End If
                    If Form3.Visible = True Then
                        Form3.Timer1.Enabled = True
                    End If
                    Me.RadioButton5.Checked = True



                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 关闭设置ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 关闭设置ToolStripMenuItem.Click
        Dialog2.Show()
    End Sub
    ''' <summary>
    ''' Mute and unmute each flip the ToolStripButton20/22 pair and the menu pair, so only the
    ''' action not in effect is offered.
    ''' </summary>
    Private Sub 静音ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 静音ToolStripMenuItem1.Click
        Me.AxWindowsMediaPlayer1.settings.mute = True
        Me.ToolStripButton20.Visible = False
        Me.ToolStripButton22.Visible = True
        Me.静音ToolStripMenuItem1.Visible = False
        Me.取消静音ToolStripMenuItem1.Visible = True
    End Sub
    ''' <summary>
    ''' Reverses the mute handler step for step.
    ''' </summary>
    Private Sub 取消静音ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 取消静音ToolStripMenuItem1.Click
        Me.AxWindowsMediaPlayer1.settings.mute = False
        Me.ToolStripButton22.Visible = False
        Me.ToolStripButton20.Visible = True
        Me.静音ToolStripMenuItem1.Visible = True
        Me.取消静音ToolStripMenuItem1.Visible = False
    End Sub

    ''' <summary>
    ''' Asks for a song name and starts a local search in Form7. songName is set before Show and
    ''' Timer3 is enabled after it, so the search has its input. Cancel or empty input returns an
    ''' empty string, and nothing happens.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim songName As String
        songName = InputBox("请输入歌名！", "本地歌曲查找。")
        If Len(songName) > 0 Then
            Form7.songName = songName
            Form7.Show()
            Form7.Timer3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the same search as ToolStripMenuItem1_Click, written with an early exit on empty input.
    ''' </summary>
    Private Sub 查找ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 查找ToolStripMenuItem.Click
        Dim songName As String
        songName = InputBox("请输入歌名！", "本地歌曲查找。")
        If Len(songName) = 0 Then
            Exit Sub
        End If
        Form7.songName = songName
        Form7.Show()
        Form7.Timer3.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens Form7 with its search timer off both before and after Show, so no search starts. The
    ''' form is placed 3 pixels right of this window with the tops aligned.
    ''' </summary>
    Private Sub 高级查找ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 高级查找ToolStripMenuItem.Click
        Form7.Timer3.Enabled = False
        Form7.Show()
        Form7.Timer3.Enabled = False
        Form7.Location = New Point(Me.Location.X + Me.Width + 3, Me.Location.Y)
    End Sub

    ''' <summary>
    ''' While the pointer is over the clock label, Timer1 is paused so it cannot overwrite the text,
    ''' and the label shows today's date followed by the weekday in Chinese.
    ''' </summary>
    Private Sub Label19_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label19.MouseEnter
        Me.Timer1.Enabled = False
        Select Case Now.DayOfWeek()
            Case DayOfWeek.Monday
                Me.Label19.Text = Now.Date & " 星期－"
            Case DayOfWeek.Tuesday
                Me.Label19.Text = Now.Date & " 星期二"
            Case DayOfWeek.Wednesday

                Me.Label19.Text = Now.Date & " 星期三"
            Case DayOfWeek.Thursday
                Me.Label19.Text = Now.Date & " 星期四"
            Case DayOfWeek.Friday
                Me.Label19.Text = Now.Date & " 星期五"
            Case DayOfWeek.Saturday
                Me.Label19.Text = Now.Date & " 星期六"
            Case DayOfWeek.Sunday
                Me.Label19.Text = Now.Date & " 星期日"
        End Select

    End Sub
    ''' <summary>
    ''' Puts the time of day back and restarts Timer1 once the pointer leaves.
    ''' </summary>
    Private Sub Label19_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label19.MouseLeave
        Me.Timer1.Enabled = True
        Me.Label19.Text = TimeOfDay
    End Sub

    ''' <summary>
    ''' Toolbar twin of 打开文件ToolStripMenuItem_Click with the same steps in the same order; a change
    ''' to one belongs in the other.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton4.Click
        With OpenFileDialog1
            .Multiselect = False
            .CheckFileExists = True
            .CheckPathExists = True
            .Title = "打开音频文件！"
            .Filter = "音频文件(*.mp3;*.wav;*.wma;*.au;*.aif)|*.mp3;*.wav;*.wma;*.au;*.aif|所有文件(*.*)|*.*"

        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        Else
            Me.AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            Me.Timer2.Enabled = True
            If ToolStrip2.Visible = False Then Timer5.Enabled = True
            Me.RadioButton5.Checked = False
            If Form5.Visible = True Then
                Form5.Timer8.Enabled = True
            End If
        End If
    End Sub


End Class
