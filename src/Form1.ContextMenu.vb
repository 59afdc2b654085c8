' Menu, context-menu and timer handlers for the main window of a media player built on
' AxWindowsMediaPlayer1. The playlist is held in parallel list boxes: CheckedListBox2 holds
' display names and CheckedListBox3 holds paths at the same indices. Label3.Text stores the
' current zero-based index as text, and RadioButton5 records that a playlist track has been
' chosen. RadioButton1, 2 and 3 hold the loop mode that Timer3_Tick reads, and Timer9 marks a mode
' that plays only checked entries. Form3 (list window), Form5 (lyrics window) and Form6 (browser)
' are driven through their controls, and each show/close pair of menu items and toolbar buttons is
' flipped together.
Imports WMPLib
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "窗体菜单"
    ''' <summary>
    ''' Opens the list window and fills Form3 from this form's lists, without clearing anything
    ''' first. Closing Form3 through its default instance disposes it, so the next show starts with
    ''' a fresh, empty Form3 and the copies do not pile up. The matching menu items and toolbar
    ''' button are swapped so that only the close action is offered.
    ''' </summary>
    Private Sub 显示列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示列表ToolStripMenuItem.Click
        Form3.Show()
        Form3.Size = New Size(306, 313)
        显示列表ToolStripMenuItem1.Visible = False
        关闭列表ToolStripMenuItem1.Visible = True
        显示列表ToolStripMenuItem.Visible = False
        关闭列表ToolStripMenuItem.Visible = True
        ToolStripButton19.Visible = False
        ToolStripButton24.Visible = True
        ' Docks the list window directly under the main form by adding the main form's height to
        ' its top edge.
        Form3.Location = New Point(Me.Location.X, Me.Location.Y + Me.Height)
        Dim i As Integer
        For i = 0 To CheckedListBox1.Items.Count - 1
            Form3.CheckedListBox1.Items.Add(CheckedListBox1.Items(i))
        Next
        Form3.CheckedListBox1.SelectedIndex = CheckedListBox1.SelectedIndex
        ' BeginUpdate and EndUpdate hold off redrawing ComboBox1 while every name is added.
        Form3.ComboBox1.BeginUpdate()
        For i = 0 To CheckedListBox2.Items.Count - 1
            Form3.ComboBox1.Items.Add(CheckedListBox2.Items(i))
            Form3.CheckedListBox2.Items.Add(CheckedListBox2.Items(i))
        Next
        Form3.ComboBox1.EndUpdate()
        Form3.CheckedListBox2.SelectedIndex = CheckedListBox2.SelectedIndex
        For i = 0 To CheckedListBox3.Items.Count - 1
            Form3.CheckedListBox3.Items.Add(CheckedListBox3.Items(i))
        Next
        ' The loop counts CheckedListBox2 but reads paths from CheckedListBox3, so the two lists
        ' must have the same length and order.
        For i = 0 To CheckedListBox2.Items.Count - 1
            Dim fi As New FileInfo(CheckedListBox3.Items(i))
            ' Bytes are converted to megabytes and then rounded to two decimals through Format.
            ' For 3,670,016 bytes: 3670016 / 1024 / 1024 = 3.5, shown as "3.5M". A file no longer
            ' on disk, or under 5 KB, shows "0M".
            Dim size As Double = If(fi.Exists, fi.Length, 0) / 1024 / 1024
            size = Format(size, "0.##")
            ' Row numbers are one-based: index 0 shows "1". Rows are then reached by i, which only
            ' holds while ListView1 starts empty.
            Form3.ListView1.Items.Add(i + 1)
            Form3.ListView1.Items(i).SubItems.Add(CheckedListBox2.Items(i))
            Form3.ListView1.Items(i).SubItems.Add(size & "M")
        Next
        ' The current row is highlighted only while a playlist track is playing. Label3 supplies
        ' its index, which a removal from the list can leave past its end.
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying And Me.RadioButton5.Checked = True And Me.Label3.Text < CheckedListBox2.Items.Count Then
            Dim j As Integer
            ' Label3.Text is converted to an integer here. It is the same zero-based index that
            ' ListView1 uses.
            j = Me.Label3.Text
            Form3.ListView1.Items(j).BackColor = Color.LightBlue
        End If

        ' Copies the RadioButton6 setting onto Form3.RadioButton3 in both directions, so Form3
        ' never keeps an older value.
        If Me.RadioButton6.Checked = True Then
            Form3.RadioButton3.Checked = True
        ElseIf Me.RadioButton6.Checked = False Then
            Form3.RadioButton3.Checked = False
        End If
        ' Only checked entries are written, and entries left unchecked keep Form3's default. If
        ' Form3 has fewer rows than CheckedListBox2, the exception ends the copy part-way and is
        ' swallowed.
        Try
            For i = 0 To CheckedListBox2.Items.Count - 1
                If CheckedListBox2.GetItemCheckState(i) = CheckState.Checked Then
                    Form3.CheckedListBox2.SetItemChecked(i, True)
                    Form3.ListView1.Items(i).Checked = True
                Else
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Undoes what showing the list did. ToolStripButton24 is handled here as well, and the show
    ''' handler makes it visible. After Close, Form3 is disposed and the next show rebuilds it.
    ''' </summary>
    Private Sub 关闭列表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭列表ToolStripMenuItem.Click, ToolStripButton24.Click
        Form3.Close()
        显示列表ToolStripMenuItem1.Visible = True
        关闭列表ToolStripMenuItem1.Visible = False
        显示列表ToolStripMenuItem.Visible = True
        关闭列表ToolStripMenuItem.Visible = False
        ToolStripButton19.Visible = True
        ToolStripButton24.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the lyrics window in one of two layouts chosen by RadioButton4. When it is checked,
    ''' Form5 is a compact 193x189 panel showing ListView3 and a toolbar. Otherwise it is a wide
    ''' 577x100 strip showing Label1, with different toolbar buttons.
    ''' </summary>
    Private Sub 显示窗口歌词ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示窗口歌词ToolStripMenuItem.Click
        Form5.Show()
        Form5.Timer13.Enabled = True
        If Me.RadioButton4.Checked = True Then
            Form5.Size = New Size(193, 189)
            Form5.CheckBox1.Checked = False
            Form5.Timer9.Enabled = False
            Form5.Timer14.Enabled = False
            Form5.Timer6.Enabled = True
            Form5.ToolStripLabel1.Size = New Size(85, 22)
            Form5.Opacity = 1.0
            ' Reads ListView4.Visible before the next lines hide it. Timer8 is therefore started
            ' only when ListView4 was showing as the window opened.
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
            ' When ToolStrip2 is visible, the panel sits 307 pixels to the right of the main form.
            ' Otherwise it is offset by 57 and 27 pixels.
            If ToolStrip2.Visible = True Then
                Form5.Location = New Point(Me.Location.X + 307, Me.Location.Y)
            Else
                Form5.Location = New Point(Me.Location.X + 57, Me.Location.Y + 27)
            End If
        Else
            Form5.Size = New Size(577, 100)
            Form5.CheckBox1.Checked = False
            Form5.Timer9.Enabled = False
            Form5.Timer14.Enabled = False
            Form5.Timer6.Enabled = True
            Form5.ToolStripLabel1.Size = New Size(195, 22)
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
            If ToolStrip2.Visible = True Then
                ' Here the strip goes to the fixed screen point (88, 8) rather than a point
                ' relative to this form.
                Form5.Location = New Point(88, 8)
            Else
                Form5.Location = New Point(Me.Location.X, Me.Location.Y + 27)
            End If
        End If
        ' RadioButton11 and RadioButton10 act as an open/closed pair for the lyrics window. The
        ' previous and next handlers read them to decide whether to start Form5.Timer8.
        Me.RadioButton11.Checked = True
        Me.RadioButton10.Checked = False
        ToolStripButton12.Visible = False
        ToolStripButton23.Visible = True
        显示歌词ToolStripMenuItem.Visible = False
        关闭歌词ToolStripMenuItem.Visible = True
        显示窗口歌词ToolStripMenuItem.Visible = False
        关闭窗口歌词ToolStripMenuItem.Visible = True
    End Sub

    ''' <summary>
    ''' Reverses the lyrics-window show handler: Form5 closes, the radio pair returns to closed, and
    ''' the show actions are offered again.
    ''' </summary>
    Private Sub 关闭窗口歌词ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭窗口歌词ToolStripMenuItem.Click
        Form5.Close()
        Me.RadioButton10.Checked = True
        Me.RadioButton11.Checked = False
        ToolStripButton23.Visible = False
        ToolStripButton12.Visible = True
        显示歌词ToolStripMenuItem.Visible = True
        关闭歌词ToolStripMenuItem.Visible = False
        显示窗口歌词ToolStripMenuItem.Visible = True
        关闭窗口歌词ToolStripMenuItem.Visible = False
    End Sub

    ''' <summary>
    ''' Turning looping off only stops Timer3. RadioButton1 to 3 keep their values, so choosing any
    ''' loop mode later resumes with that mode.
    ''' </summary>
    Private Sub 不循环ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 不循环ToolStripMenuItem.Click
        Timer3.Enabled = False
    End Sub
    ''' <summary>
    ''' Each loop mode checks its radio button and starts Timer3, whose tick reads the button to
    ''' choose what follows a finished track.
    ''' </summary>
    Private Sub 单曲循环ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 单曲循环ToolStripMenuItem.Click
        Me.RadioButton1.Checked = True
        Timer3.Enabled = True
    End Sub
    Private Sub 列表播放ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列表播放ToolStripMenuItem.Click
        Me.RadioButton2.Checked = True
        Timer3.Enabled = True
    End Sub
    Private Sub 列表循环ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列表循环ToolStripMenuItem.Click
        Me.RadioButton3.Checked = True
        Timer3.Enabled = True
    End Sub
    ''' <summary>
    ''' Timer2 is started alongside play, matching what the other handlers do whenever a track
    ''' starts.
    ''' </summary>
    Private Sub 播放ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 播放ToolStripMenuItem.Click
        Try
            Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
            Timer2.Enabled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub 暂停ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 暂停ToolStripMenuItem.Click
        Try
            Me.AxWindowsMediaPlayer1.Ctlcontrols.pause()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Stopping also ends auto-advance (Timer3), Timer2 and the checked-only mode (Timer9), so
    ''' nothing restarts playback by itself.
    ''' </summary>
    Private Sub 停止ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 停止ToolStripMenuItem.Click
        Try
            Me.AxWindowsMediaPlayer1.Ctlcontrols.stop()
            Timer3.Enabled = False
            Timer2.Enabled = False
            Timer9.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Steps back one track. Form3.Timer1 is started only while the list window is visible.
    ''' Form5.Timer8 is started when RadioButton11 is checked or RadioButton10 is clear.
    ''' </summary>
    Private Sub 上一曲ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上一曲ToolStripMenuItem.Click
        If Form3.Visible = True Then
            Form3.Timer1.Enabled = True
        End If
        If Me.RadioButton11.Checked = True Or Me.RadioButton10.Checked = False Then
            Form5.Timer8.Enabled = True
        End If
        Timer2.Enabled = True
        If Me.RadioButton5.Checked = True Then
            Try
                Dim i As Integer
                Dim t As Integer
                If Timer9.Enabled = True Then
                    ' With Timer9 running, previous walks backward to the nearest checked entry.
                    ' If no checked entry remains at or before i, Timer9
                    ' is turned off and the loop stops on the index it reached.
                    i = Me.Label3.Text - 1
                    ' Worked case: Label3 is 4 and only entry 1 is checked. At i = 3 the entry is
                    ' unchecked, and the scan of 3..0 finds entry 1, so t becomes 1. The same
                    ' happens at i = 2. At i = 1 the entry is checked, so the loop exits and index
                    ' 1 plays. t is never reset, so once it is above zero it stays above zero.
                    For i = i To 0 Step -1
                        If CheckedListBox2.GetItemCheckState(i) = CheckState.Checked Then
                            Me.CheckedListBox2.SelectedIndex = i
                            Exit For
                        End If

                        For j As Integer = i To 0 Step -1
                            If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                                t = t + 1
                            End If
                        Next

                        If t > 0 Then
                        Else
                            Timer9.Enabled = False
                            Exit For
                        End If
                    Next

                    ' On the first track, i is -1. Items(-1) throws, the catch below swallows it,
                    ' and nothing plays.
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(i)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = i
                    Label3.Text = i
                Else
                    ' Without Timer9, previous moves exactly one index back, whether or not that
                    ' entry is checked. From index 0 this becomes -1 and fails silently, as above.
                    i = Me.Label3.Text
                    i = i - 1
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(i)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = i
                    Label3.Text = i
                End If
            Catch ex As Exception
            End Try
        Else
            ' No playlist track has been picked yet (RadioButton5 clear), so this loads the first
            ' entry without calling play. With an empty list there is none, and nothing changes.
            Try
                AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(0)
                CheckedListBox2.SelectedIndex = 0
                Label3.Text = 0
            Catch ex As Exception
            End Try
        End If
        ' Whenever the lyrics window is open it is switched to RadioButton2, even when the step
        ' above failed.
        If Form5.Visible = True Then
            Form5.RadioButton2.Checked = True
            Form5.RadioButton1.Checked = False
        End If
        ' Set last, so the next press follows the playlist path instead of loading entry 0.
        RadioButton5.Checked = True
    End Sub
    ''' <summary>
    ''' Mirror of the previous-track handler, stepping forward. The same refresh timers, radio
    ''' updates and RadioButton5 flag are applied.
    ''' </summary>
    Private Sub 下一曲ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 下一曲ToolStripMenuItem.Click
        If Form3.Visible = True Then
            Form3.Timer1.Enabled = True
        End If
        If Me.RadioButton11.Checked = True Or Me.RadioButton10.Checked = False Then
            Form5.Timer8.Enabled = True
        End If
        Timer2.Enabled = True
        If Me.RadioButton5.Checked = True Then
            Try
                Dim i As Integer
                Dim t As Integer

                If Timer9.Enabled = True Then
                    ' Searches forward from the next index for a checked entry. t counts checked
                    ' entries from i to the end, and Timer9 is switched off as soon as none remain
                    ' ahead.
                    i = Me.Label3.Text + 1
                    For i = i To CheckedListBox2.Items.Count - 1
                        If CheckedListBox2.GetItemCheckState(i) = CheckState.Checked Then
                            Me.CheckedListBox2.SelectedIndex = i
                            Exit For
                        End If

                        For j As Integer = i To CheckedListBox2.Items.Count - 1
                            If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then
                                t = t + 1
                            End If
                        Next

                        If t > 0 Then
                        Else
                            Timer9.Enabled = False
                            Exit For
                        End If
                    Next

                    ' On the last track, i equals Items.Count, so Items(i) throws and the catch
                    ' leaves the current track unchanged.
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(i)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = i
                    Label3.Text = i
                Else
                    ' Plain step forward. For example, Label3 "2" gives index 3, loaded and
                    ' played, and Label3 becomes "3".
                    i = Me.Label3.Text
                    i = i + 1
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(i)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = i
                    Label3.Text = i
                End If
            Catch ex As Exception
            End Try
        Else
            Try
                AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(0)
                CheckedListBox2.SelectedIndex = 0
                ' Unlike the previous-track path, this also moves Form3's selection to the first
                ' entry when the list window is open.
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

    Private Sub 关于随我ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于随我ToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub
    ''' <summary>
    ''' Raises the volume in steps of 5. Any exception, such as the slider refusing a value, is
    ''' swallowed.
    ''' </summary>
    Private Sub 增加音量ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 增加音量ToolStripMenuItem.Click
        Try
            ' Volume and TrackBar1 move together so the slider matches the player; at either end
            ' the slider's range stops the step and both stay where they are.
            AxWindowsMediaPlayer1.settings.volume = AxWindowsMediaPlayer1.settings.volume + 5
            TrackBar1.Value += 5
        Catch ex As Exception
        End Try
    End Sub
    Private Sub 降低音量ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 降低音量ToolStripMenuItem.Click
        Try
            AxWindowsMediaPlayer1.settings.volume = AxWindowsMediaPlayer1.settings.volume - 5
            TrackBar1.Value -= 5
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Muting swaps ToolStripButton20 for ToolStripButton22 and the matching menu items, so only
    ''' unmute is offered. The unmute handler below reverses exactly these four.
    ''' </summary>
    Private Sub 静音ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 静音ToolStripMenuItem.Click
        AxWindowsMediaPlayer1.settings.mute = True
        ToolStripButton20.Visible = False
        ToolStripButton22.Visible = True
        静音ToolStripMenuItem1.Visible = False
        取消静音ToolStripMenuItem1.Visible = True
    End Sub
    Private Sub 取消静音ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消静音ToolStripMenuItem.Click
        AxWindowsMediaPlayer1.settings.mute = False
        ToolStripButton22.Visible = False
        ToolStripButton20.Visible = True
        静音ToolStripMenuItem1.Visible = True
        取消静音ToolStripMenuItem1.Visible = False
    End Sub
#End Region
#Region "计时器"
    ''' <summary>
    ''' Auto-advance tick, active while a loop mode is chosen. The first step switches Timer9 off on
    ''' every tick, so the checked-only mode never outlasts the tick.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer9.Enabled = False
        Try
            ' The tick acts only once the current track has ended
            ' or been stopped. Timer2 may have switched itself off, so it is started again here.
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
                Timer2.Enabled = True
                If Me.RadioButton5.Checked = True Then
                    ' Single-track loop: the same URL is played again.
                    If Me.RadioButton1.Checked = True Then
                        AxWindowsMediaPlayer1.Ctlcontrols.play()
                    ElseIf Me.RadioButton2.Checked = True Then
                        ' List play ends after the last entry. The end test reads SelectedIndex
                        ' while the step reads Label3, and the handlers keep the two equal. Timer3
                        ' is switched off, so playback then stays stopped.
                        If Me.CheckedListBox2.SelectedIndex = Me.CheckedListBox2.Items.Count - 1 Then
                            AxWindowsMediaPlayer1.Ctlcontrols.stop()
                            Timer3.Enabled = False
                        Else
                            Try
                                Dim i As Integer
                                i = Me.Label3.Text
                                i = i + 1
                                AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(i)
                                AxWindowsMediaPlayer1.Ctlcontrols.play()
                                CheckedListBox2.SelectedIndex = i
                                Label3.Text = i
                                If Form5.Visible = True Then
                                    Form5.RadioButton2.Checked = True
                                    Form5.RadioButton1.Checked = False
                                    Form5.Timer8.Enabled = True
                                End If
                                If Form3.Visible = True Then
                                    Form3.Timer1.Enabled = True
                                End If
                                RadioButton5.Checked = True
                            Catch ex As Exception
                            End Try
                        End If
                    ElseIf Me.RadioButton3.Checked = True Then
                        ' List loop wraps around. Label3.Text is compared as a number, so with 5
                        ' entries "4" goes back to index 0 and "2" moves on to 3.
                        If Me.Label3.Text = Me.CheckedListBox2.Items.Count - 1 Then
                            Try
                                AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(0)
                                AxWindowsMediaPlayer1.Ctlcontrols.play()
                                CheckedListBox2.SelectedIndex = 0
                                Label3.Text = 0
                                If Form5.Visible = True Then
                                    Form5.RadioButton2.Checked = True
                                    Form5.RadioButton1.Checked = False
                                    Form5.Timer8.Enabled = True
                                End If
                                If Form3.Visible = True Then
                                    Form3.Timer1.Enabled = True
                                End If
                                RadioButton5.Checked = True
                            Catch ex As Exception
                            End Try
                        Else
                            Try
                                Dim i As Integer
                                i = Me.Label3.Text
                                i = i + 1
                                AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(i)
                                AxWindowsMediaPlayer1.Ctlcontrols.play()
                                CheckedListBox2.SelectedIndex = i
                                Label3.Text = i
                                If Form5.Visible = True Then
                                    Form5.RadioButton2.Checked = True
                                    Form5.RadioButton1.Checked = False
                                    Form5.Timer8.Enabled = True
                                End If
                                If Form3.Visible = True Then
                                    Form3.Timer1.Enabled = True
                                End If
                                RadioButton5.Checked = True
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                Else
                    ' No playlist track chosen yet: entry 0 is loaded without play. Unlike the
                    ' other paths, both Form5 radio buttons are cleared. With an empty list,
                    ' Items(0) throws and the outer catch ends the tick.
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(0)
                    CheckedListBox2.SelectedIndex = 0
                    Me.Label3.Text = 0
                    If Form5.Visible = True Then
                        Form5.RadioButton2.Checked = False
                        Form5.RadioButton1.Checked = False
                        Form5.Timer8.Enabled = True
                    End If
                    If Form3.Visible = True Then
                        Form3.Timer1.Enabled = True
                    End If
                    RadioButton5.Checked = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "右击菜单控件"
    ' The address typed into 打开URL.
    Dim address As String
    ''' <summary>
    ''' An empty reply, including Cancel, returns at once. Text after the last dot is compared,
    ''' case-sensitive, with "mp3": "a.mp3" plays in the player, while "a.MP3" or a page opens in
    ''' Form6's browser. With no dot at all, the whole address is compared.
    ''' </summary>
    Private Sub 打开URLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开URLToolStripMenuItem.Click
        address = InputBox("请输入网址！", "打开URL！")
        If Len(address) = 0 Then
            Exit Sub
        ElseIf address.Substring(address.LastIndexOf(".") + 1) = "mp3" Then
            AxWindowsMediaPlayer1.URL = address
            Timer2.Enabled = True
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        Else
            Form6.Show()
            Form6.WebBrowser1.Navigate(address)
        End If
    End Sub
    ''' <summary>
    ''' Sends the typed song name through JZ and opens a search page for the result in Form6's
    ''' browser. A cancelled prompt gives an empty name and still opens the page.
    ''' </summary>
    Private Sub 网上搜歌ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 网上搜歌ToolStripMenuItem.Click
        Dim s As String
        Dim encoder As New _8JZ.Class1
        Dim songName As Object
        songName = InputBox("请输入要搜索的歌曲名字。", "搜索歌曲！")
        s = encoder.JZ(songName)
        ' The result of JZ is placed between the fixed query prefix and the trailing parameter. It
        ' is not encoded any further here.
        Dim URL = "http://music.yahoo.cn/s?q=" + s + "&m=0"
        Form6.Show()
        Form6.WebBrowser1.Navigate(URL)
    End Sub
#End Region
    ''' <summary>
    ''' Closes the main form.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Close()
    End Sub

End Class
