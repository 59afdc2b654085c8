' Drives the main window's commands for a player built on the Windows Media Player ActiveX
' control. These commands open Form5 in one of three layouts, open Form3 filled from this form's
' lists, step to the previous or next track, pick a track from a combo box, and set the play mode.
' Three lists run in parallel by index: CheckedListBox2 holds the shown names, CheckedListBox3 the
' played paths, and Label3's text the zero-based index of the current item. For that reason every
' track change updates all three together. RadioButton5 records whether the current track came
' from that list: the step handlers read it and set it, and the open-file handler clears it. After
' a change, handlers enable timers on this form, Form3 and Form5 only when those forms are visible
' or in the matching state.
Imports System.IO
Imports AxWMPLib
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach to these controls.
    ''' </summary>
    Friend WithEvents 显示列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭窗口歌词ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents 关闭歌词ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显示列表ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭列表ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Shows Form5 in a layout chosen by RadioButton4: checked gives a 193x189 window with
    ''' ListView3, unchecked a 577x100 strip with Label1 and the drop-down buttons. Both layouts
    ''' clear CheckBox1, stop Timer9 and Timer14, and start Timer6 and Timer13.
    ''' </summary>
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Form5.Show()
        Form5.Timer13.Enabled = True
        If RadioButton4.Checked = True Then
            Form5.Size = New System.Drawing.Size(193, 189)
            Form5.CheckBox1.Checked = False
            Form5.Timer9.Enabled = False
            Form5.Timer14.Enabled = False
            Form5.Timer6.Enabled = True
            Form5.ToolStripLabel1.Size = New System.Drawing.Size(85, 22)
            Form5.Opacity = 1
            ' ListView4 is tested before it is hidden below, so Timer8 starts only when Form5 was
            ' left in the layout that 制作歌词ToolStripMenuItem_Click sets up; swapping the two steps
            ' would never start it.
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
            ' Placed 307 pixels right of this form's top-left corner so it sits beside it; the
            ' strip layout uses the fixed screen point (88, 8) instead.
            Form5.Location = New Point(Me.Location.X + 307, Me.Location.Y)
        Else
            Form5.Size = New System.Drawing.Size(577, 100)
            Form5.CheckBox1.Checked = False
            Form5.Timer9.Enabled = False
            Form5.Timer14.Enabled = False
            Form5.Timer6.Enabled = True
            Form5.ToolStripLabel1.Size = New System.Drawing.Size(195, 22)
            ' Same order as the other branch: the test must come before ListView4 is hidden.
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
            Form5.BackColor = System.Drawing.Color.GreenYellow
            Form5.ToolStrip1.Visible = False
            Form5.ToolStripButton4.Visible = False
            Form5.ToolStripButton1.Visible = True
            Form5.ToolStripButton7.Visible = True
            Form5.ToolStripButton6.Visible = False
            Form5.ToolStripDropDownButton2.Visible = True
            Form5.ToolStripDropDownButton1.Visible = True
            Form5.Location = New Point(88, 8)
        End If

        ' RadioButton11 checked with RadioButton10 cleared is the state the step handlers test
        ' before starting Form5.Timer8.
        RadioButton11.Checked = True
        RadioButton10.Checked = False
        ' Swaps the show controls for the close controls so the main form reflects that Form5 is
        ' open.
        ToolStripButton12.Visible = False
        ToolStripButton23.Visible = True
        显示歌词ToolStripMenuItem.Visible = False
        关闭歌词ToolStripMenuItem.Visible = True
        显示窗口歌词ToolStripMenuItem.Visible = False
        关闭窗口歌词ToolStripMenuItem.Visible = True
    End Sub

    ''' <summary>
    ''' Shows Form3 at 306x313 directly below this form, then copies the three lists and their
    ''' selections into it.
    ''' </summary>
    Private Sub ToolStripButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton19.Click
        Form3.Show()
        Form3.Size = New System.Drawing.Size(306, 313)
        显示列表ToolStripMenuItem1.Visible = False
        关闭列表ToolStripMenuItem1.Visible = True
        显示列表ToolStripMenuItem.Visible = False
        关闭列表ToolStripMenuItem.Visible = True
        ToolStripButton19.Visible = False
        ToolStripButton24.Visible = True
        Form3.Location = New Point(Me.Location.X, Me.Location.Y + Me.Height)

        ' CheckedListBox2's names feed both Form3.ComboBox1 and Form3.CheckedListBox2; BeginUpdate
        ' and EndUpdate keep the combo box from redrawing for each added item.
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1 Step 1
            Form3.CheckedListBox1.Items.Add(CheckedListBox1.Items(i))
        Next
        Form3.CheckedListBox1.SelectedIndex = CheckedListBox1.SelectedIndex
        Form3.ComboBox1.BeginUpdate()
        For i As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
            Form3.ComboBox1.Items.Add(CheckedListBox2.Items(i))
            Form3.CheckedListBox2.Items.Add(CheckedListBox2.Items(i))
        Next
        Form3.ComboBox1.EndUpdate()
        Form3.CheckedListBox2.SelectedIndex = CheckedListBox2.SelectedIndex
        For i As Integer = 0 To CheckedListBox3.Items.Count - 1 Step 1
            Form3.CheckedListBox3.Items.Add(CheckedListBox3.Items(i))
        Next

        ' Each ListView1 row holds the one-based number, the name from CheckedListBox2 and the
        ' size of the file at the same index in CheckedListBox3, so the two lists must be equally
        ' long or this throws.
        For i As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
            Dim fileInfo As New FileInfo(CheckedListBox3.Items(i))
            ' Bytes to megabytes, rounded to two decimals by Format and read back as a Double.
            ' Example: 3,670,016 bytes gives 3.5 and shows "3.5M"; a file no longer on disk "0M".
            Dim sizeMB As Double = If(fileInfo.Exists, fileInfo.Length, 0) / (1024 * 1024)
            sizeMB = Format(sizeMB, "0.##")
            Form3.ListView1.Items.Add(CStr(i + 1))
            Form3.ListView1.Items(i).SubItems.Add(CheckedListBox2.Items(i))
            Form3.ListView1.Items(i).SubItems.Add(sizeMB & "M")
        Next
        ' Mirrors RadioButton6 into Form3.RadioButton3.
        If RadioButton6.Checked = True Then
            Form3.RadioButton3.Checked = True
        ElseIf RadioButton6.Checked = False Then
            Form3.RadioButton3.Checked = False
        End If

        ' The playing row is highlighted only when the track came from the playlist, because only
        ' then does Label3 index into it, while a removal has not left it past the end.
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying And RadioButton5.Checked = True And Label3.Text < CheckedListBox2.Items.Count Then
            ' Label3 holds a zero-based index as text; the comparison above and CInt here convert
            ' it to a number.
            Dim playingIndex As Integer = CInt(Label3.Text)
            Form3.ListView1.Items(playingIndex).BackColor = Color.LightBlue
        End If
        ' Check marks are copied row by row; an exception leaves the remaining rows unchecked and
        ' is swallowed.
        Try
            For i As Integer = 0 To CheckedListBox2.Items.Count - 1 Step 1
                If CheckedListBox2.GetItemCheckState(i) = CheckState.Checked Then
                    Form3.CheckedListBox2.SetItemChecked(i, True)
                    Form3.ListView1.Items(i).Checked = True
                End If
            Next
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Dragging ToolStrip1 with either button moves its form. MousePosition is in screen
    ''' coordinates, and subtracting mouse_offset keeps the grabbed point under the cursor.
    ''' sender.findform is resolved at run time.
    ''' </summary>
    Private Sub ToolStrip1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            Dim point_new As Point = sender.findform.MousePosition
            point_new.Offset(-Me.mouse_offset.X, -Me.mouse_offset.Y)
            sender.findform.Location = point_new

        End If
    End Sub

    ''' <summary>
    ''' Stops Timer3; each of the three handlers below checks one of RadioButton1 to RadioButton3
    ''' and starts Timer3 again.
    ''' </summary>
    Private Sub 不再循环ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 不再循环ToolStripMenuItem.Click
        Timer3.Enabled = False
    End Sub
    Private Sub 单曲循环ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 单曲循环ToolStripMenuItem1.Click
        RadioButton1.Checked = True
        Timer3.Enabled = True
    End Sub
    Private Sub 顺序播放ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 顺序播放ToolStripMenuItem.Click
        RadioButton2.Checked = True
        Timer3.Enabled = True
    End Sub
    Private Sub 列表循环ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列表循环ToolStripMenuItem1.Click
        RadioButton3.Checked = True
        Timer3.Enabled = True
    End Sub
    ''' <summary>
    ''' Plays one file chosen in the dialog; Cancel returns before anything changes.
    ''' </summary>
    Private Sub DakToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DakToolStripMenuItem.Click
        With OpenFileDialog1
            ''设置是否可以选择多个文件
            .Multiselect = False
            ''检查选择的文件是否存在
            .CheckFileExists = True
            ''检查选择的路径是否存在
            .CheckPathExists = True
            ''获取或设置文件对话框标题
            .Title = "打开音频文件！"
            ''获取或者设置当前文件的文件类型

            .Filter = "音频文件(*.mp3;*.wav;*.wma;*.au;*.aif)|*.mp3;*.wav;*.wma;*.au;*.aif|所有文件(*.*)|*.*"
        End With

        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If
        AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
        Timer2.Enabled = True
        If Form5.Visible = True Then
            Form5.Timer8.Enabled = True
        End If
        ' Clearing RadioButton5 marks the track as outside the list, so the next step handler
        ' restarts at item 0 instead of offsetting Label3.
        RadioButton5.Checked = False
    End Sub

    ''' <summary>
    ''' Keys.Exsel pressed while RadioButton9 has focus closes the form.
    ''' </summary>
    Private Sub RadioButton9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RadioButton9.KeyDown
        If e.KeyCode = Keys.Exsel Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Stops playback along with Timer3, Timer2 and Timer9; any exception is swallowed.
    ''' </summary>
    Private Sub 停止ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 停止ToolStripMenuItem1.Click
        Try
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
            Timer3.Enabled = False
            Timer2.Enabled = False
            Timer9.Enabled = False
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Steps back one track. Form3.Timer1 starts only while Form3 is visible, and Form5.Timer8
    ''' starts when RadioButton11 is checked or RadioButton10 is not.
    ''' </summary>
    Private Sub 歌名ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 歌名ToolStripMenuItem.Click
        If Form3.Visible = True Then
            Form3.Timer1.Enabled = True
        End If
        If RadioButton11.Checked = True Or RadioButton10.Checked = False Then

            Form5.Timer8.Enabled = True

        End If
        Timer2.Enabled = True
        If RadioButton5.Checked = True Then

            Try

                ' While Timer9 runs, only checked items are played: the scan walks down from the
                ' item before Label3 to the first checked one.
                If Timer9.Enabled = True Then
                    Dim index As Integer = Label3.Text - 1
                    Dim checkedCount As Integer
                    ' Example: Label3 "5", items 4 and 3 unchecked, item 2 checked. At 4 and 3 the
                    ' inner count finds item 2, so the scan continues; at 2 it exits and item 2
                    ' plays. If nothing at or below 4 were checked, Timer9 stops and item 4 plays.
                    ' Label3 "0" gives -1, the loop never runs, Items(-1) throws, and the Catch
                    ' leaves everything unchanged.
                    For index = index To 0 Step -1
                        If CheckedListBox2.GetItemCheckState(index) = CheckState.Checked Then
                            CheckedListBox2.SelectedIndex = index
                            Exit For
                        Else
                            ' Counts the checked items from the candidate down to 0; the count is
                            ' reset after each candidate so the next one recounts from scratch.
                            For ii As Integer = index To 0 Step -1
                                If CheckedListBox2.GetItemCheckState(ii) = CheckState.Checked Then
                                    checkedCount = checkedCount + 1
                                End If
                            Next
                            If checkedCount > 0 Then
                                checkedCount = 0
                            Else
                                Timer9.Enabled = False
                                Exit For
                            End If
                        End If
                    Next
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(index)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = index
                    Label3.Text = index
                Else
                    ' Without Timer9 this is a plain step back; at item 0 the index -1 throws
                    ' before the URL changes, so nothing moves.
                    Dim prevIndex As Integer = CInt(Label3.Text) - 1
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(prevIndex)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = prevIndex
                    Label3.Text = prevIndex
                End If
            Catch ex As Exception

            End Try
        Else
            ' RadioButton5 unchecked means the current track did not come from the playlist, so
            ' stepping restarts at item 0; an empty list has none, and nothing changes.
            Try
                AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(0)
                CheckedListBox2.SelectedIndex = 0
                Label3.Text = 0
            Catch ex As Exception
            End Try

        End If
        ' Keeps Form5's radio buttons in step with a playlist track.
        If Form5.Visible = True Then
            Form5.RadioButton2.Checked = True
            Form5.RadioButton1.Checked = False
        End If
        ' After any step the current track counts as coming from the list.
        RadioButton5.Checked = True
    End Sub

    ''' <summary>
    ''' Steps forward one track, mirroring the previous handler with upward scans.
    ''' </summary>
    Private Sub 歌名ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 歌名ToolStripMenuItem1.Click
        If Form3.Visible = True Then
            Form3.Timer1.Enabled = True
        End If
        If RadioButton11.Checked = True Or RadioButton10.Checked = False Then
            Form5.Timer8.Enabled = True
        End If
        Timer2.Enabled = True
        If RadioButton5.Checked = True Then

            Try

                If Timer9.Enabled = True Then
                    ' Example: with 3 items and Label3 "2", index is 3; the loop never runs and
                    ' Items(3) throws into the Catch, so playback stays on item 2.
                    Dim index As Integer = Label3.Text + 1
                    Dim checkedCount As Integer
                    For index = index To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(index) = CheckState.Checked Then
                            CheckedListBox2.SelectedIndex = index
                            Exit For
                        Else
                            For ii As Integer = index To CheckedListBox2.Items.Count - 1 Step 1
                                If CheckedListBox2.GetItemCheckState(ii) = CheckState.Checked Then
                                    checkedCount = checkedCount + 1
                                End If
                            Next
                            If checkedCount > 0 Then
                                checkedCount = 0
                            Else
                                Timer9.Enabled = False
                                Exit For
                            End If
                        End If
                    Next
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(index)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = index
                    Label3.Text = index
                Else
                    ' Plain step forward; stepping past the last item throws before the URL
                    ' changes.
                    Dim nextIndex As Integer = CInt(Label3.Text) + 1
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(nextIndex)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = nextIndex
                    Label3.Text = nextIndex
                End If
            Catch ex As Exception

            End Try
        Else
            Try
                AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(0)
                CheckedListBox2.SelectedIndex = 0
                ' Unlike the previous handler, this also moves Form3's selection to item 0.
                If Form3.Visible Then Form3.CheckedListBox2.SelectedIndex = 0
                Label3.Text = 0
            Catch ex As Exception
            End Try

        End If
        If Form5.Visible = True Then
            Form5.RadioButton2.Checked = True
            Form5.RadioButton1.Checked = False
        End If
        RadioButton5.Checked = True
    End Sub

    ''' <summary>
    ''' Stops Timer11 so its scrolling text does not overwrite ToolStripComboBox1 while an item is
    ''' being chosen.
    ''' </summary>
    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.Click
        Timer11.Enabled = False
    End Sub
    ''' <summary>
    ''' Uses the combo box index directly for both CheckedListBox3 and CheckedListBox2, so the combo
    ''' items must be in the same order as those lists.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Try
            AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(ToolStripComboBox1.SelectedIndex)
            CheckedListBox2.SelectedIndex = ToolStripComboBox1.SelectedIndex
            ' The row that was playing, read before Label3 takes the new index.
            Dim playingIndex As Integer = CInt(Label3.Text)
            Label3.Text = ToolStripComboBox1.SelectedIndex
            RadioButton5.Checked = True
            ' Restarting Timer11 resumes scrolling, now with the new file name.
            Timer11.Enabled = True
            Timer2.Enabled = True
            If Form3.Visible = True Then
                Form3.Timer1.Enabled = True
                ' Only the old index is range-checked before it is recoloured; the new row is then
                ' marked blue.
                If playingIndex < Form3.ListView1.Items.Count Then Form3.ListView1.Items(playingIndex).BackColor = Color.LightGreen
                Form3.CheckedListBox2.SelectedIndex = ToolStripComboBox1.SelectedIndex
                Form3.ListView1.Items(ToolStripComboBox1.SelectedIndex).BackColor = Color.LightBlue
            End If
            ' Runs Timer5 and stops Timer7 and Timer8 only while ToolStrip2 is hidden.
            If ToolStrip2.Visible = False Then

                Timer5.Enabled = True
                Timer7.Enabled = False
                Timer8.Enabled = False
            End If
            If Form5.Visible = True Then
                Form5.Timer8.Enabled = True

                ' Both Form5 labels show the file name without its extension.
                Form5.ToolStripLabel1.Text = IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL)
                Form5.Label1.Text = IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Scrolls names longer than six characters through ToolStripComboBox1 six at a time, using
    ''' TrackBar8's value as a tick counter that holds each start position for ten ticks. Example:
    ''' for an 8-character name the maximum is 80 and the value runs 1 to 70, so Int(value / 10) + 1
    ''' goes from 1 to 8, ending with only the last character shown.
    ''' </summary>
    Private Sub Timer11_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer11.Tick
        Try

            If Len(IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL)) > 6 Then

                TrackBar8.Maximum = Len(IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL)) * 10
                ' Wraps before incrementing, so 70 becomes 1 on the next tick and the scroll
                ' starts over.
                If TrackBar8.Value >= (TrackBar8.Maximum - 10) Then
                    TrackBar8.Value = 0
                End If
                TrackBar8.Value = TrackBar8.Value + 1
                ToolStripComboBox1.Text = Mid(IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL), (Int(TrackBar8.Value / 10) + 1), 6)
            Else
                ' Names of six characters or fewer are shown whole; an empty URL gives empty text.
                ToolStripComboBox1.Text = (IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Timer11 and Timer12 run only while ContextMenuStrip3 is open.
    ''' </summary>
    Private Sub ContextMenuStrip3_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ContextMenuStrip3.Closed
        Timer11.Enabled = False
        Timer12.Enabled = False
    End Sub

    Private Sub ContextMenuStrip3_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuStrip3.Opened
        Timer11.Enabled = True
        Timer12.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the lyrics window in its making mode: ListView4 and its buttons, no following.
    ''' </summary>
    Private Sub 制作歌词ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 制作歌词ToolStripMenuItem.Click
        Form5.Show()
        ' Timer13 stays off in this layout, whereas ToolStripButton12_Click turns it on.
        Form5.Timer13.Enabled = False
        Form5.Size = New System.Drawing.Size(320, 240)
        Form5.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Form5.ListView3.Visible = False
        Form5.Label1.Visible = False
        Form5.ToolStrip1.Visible = False
        Form5.ListView4.Visible = True
        Form5.Button1.Visible = True
        Form5.Button2.Visible = True
        Form5.Button3.Visible = True
        Form5.Button5.Visible = True
        Form5.Button6.Visible = True
        ' Same spot beside this form as the compact following layout.
        Form5.Location = New Point(Me.Location.X + 307, Me.Location.Y)
        ' Same main-form state switch as ToolStripButton12_Click, so the close controls appear
        ' here too.
        RadioButton11.Checked = True
        RadioButton10.Checked = False
        ToolStripButton12.Visible = False
        ToolStripButton23.Visible = True
        显示歌词ToolStripMenuItem.Visible = False
        关闭歌词ToolStripMenuItem.Visible = True
        显示窗口歌词ToolStripMenuItem.Visible = False
        关闭窗口歌词ToolStripMenuItem.Visible = True
    End Sub
End Class
