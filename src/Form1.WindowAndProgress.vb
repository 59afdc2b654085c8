' Keeps the player window's look and controls in step with a media player control. Paint draws a
' two-colour title band and a two-pixel border using the pens and brushes held in fields, and Move
' drags Form5 along with this form. Menu handlers set the topmost flag, opacity and tray state,
' and switch between a 356x25 mini bar and a 306x222 normal layout, each showing its own
' play/pause pair. Timer1 refreshes the clock and, while playback is stopped, the previous/next
' enablement; Timer2 does the same during playback, drives the seek bar and progress label, and
' can start Form5.Timer8 at a track's end. PlayStateChange uses ToolStrip2's visibility to pick
' which play or pause button to show.
Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  '定义画笔
  Dim mp As New Drawing.Pen(Color.Fuchsia)
  Dim mp0 As New Drawing.Pen(Color.Magenta)
  Dim mp1 As New Drawing.Pen(Color.FromArgb(255, 128, 255))
  Dim br0 As New SolidBrush(Color.FromArgb(192, 255, 255))
  Dim br1 As New SolidBrush(Color.FromArgb(192, 255, 192))
  '窗体移动
  Dim mouse_offset As Point

  ''' <summary>
  ''' Controls and timers are declared WithEvents so the Handles clauses in this class can attach to
  ''' their events.
  ''' </summary>
  Friend WithEvents 显示窗口歌词ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents 播放ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents 暂停ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents 上一曲ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents 下一曲ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents 停止ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
  Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
  Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
  Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
  Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents Timer2 As System.Windows.Forms.Timer
  Friend WithEvents Timer3 As System.Windows.Forms.Timer
  Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
  Friend WithEvents CheckedListBox3 As System.Windows.Forms.CheckedListBox
  Friend WithEvents Timer4 As System.Windows.Forms.Timer
  Friend WithEvents Timer5 As System.Windows.Forms.Timer
  Friend WithEvents Timer6 As System.Windows.Forms.Timer
  Friend WithEvents Timer7 As System.Windows.Forms.Timer
  Friend WithEvents Timer8 As System.Windows.Forms.Timer
  Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
  Friend WithEvents 显示歌词ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents 播放ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents 暂停ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents 停止ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Timer9 As System.Windows.Forms.Timer
  Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
  Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
  Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
  Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
  Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
  Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
  Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
  Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton

  ''' <summary>
  ''' Form5 follows this form only while it is visible; its position depends on RadioButton4 and on
  ''' which layout is active, with ToolStrip2 visible meaning the normal layout.
  ''' </summary>
  Private Sub Form1_Move(sender As Object, e As EventArgs) Handles Me.Move
    If Form5.Visible = True Then
      If RadioButton4.Checked = True Then
        If ToolStrip2.Visible = True Then
          ' The normal layout is 306 wide, so an X offset of 307 places Form5 just past its right
          ' edge, top-aligned.
          Form5.Location = New Point(Me.Location.X + 307, Me.Location.Y)
        Else
          ' The mini bar is 25 high, so +27 puts Form5 just below it, shifted 57 px right.
          Form5.Location = New Point(Me.Location.X + 57, Me.Location.Y + 27)
        End If
      Else
        If ToolStrip2.Visible = True Then
          ' This case uses a fixed screen point, so Form5 stays at (88, 8) however Form1 moves.
          Form5.Location = New Point(88, 8)
        Else
          Form5.Location = New Point(Me.Location.X, Me.Location.Y + 27)
        End If
      End If
    End If
  End Sub

  '定义窗体模式
  Private Sub Form1_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
    ' The band fills y 0 to 9 with br0 and 10 to 22 with br1, with its line at y 23; the left,
    ' right and bottom edges each get two lines, mp0 outermost and mp1 one pixel in, and no top
    ' border is drawn.
    Dim g As Graphics = Me.CreateGraphics
    g.FillRectangle(br0, 0, 0, Me.Size.Width, 10)   '上梯形底部
    g.FillRectangle(br1, 0, 10, Me.Size.Width, 13)  '上梯形底部
    g.DrawLine(mp, 0, 23, Me.Size.Width, 23)        '上梯形底部边框
    g.DrawLine(mp0, 0, 0, 0, Size.Height)                            '边框  
    g.DrawLine(mp1, 1, 0, 1, Size.Height)                            '边框 
    g.DrawLine(mp0, 0, Size.Height - 1, Size.Width, Size.Height - 1)        '下边框
    g.DrawLine(mp1, 0, Size.Height - 2, Size.Width, Size.Height - 2)        '下边框
    g.DrawLine(mp0, Size.Width - 1, 0, Size.Width - 1, Size.Height)          '边框 
    g.DrawLine(mp1, Size.Width - 2, 0, Size.Width - 2, Size.Height)          '边框 
    g.Dispose()
  End Sub

  '进度提示
  Private Sub TrackBar3_Scroll(sender As Object, e As EventArgs) Handles TrackBar3.Scroll
    ' Timer2 sets TrackBar3.Maximum to the media duration in seconds, so the slider value is
    ' passed straight through as the seek position.
    AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = TrackBar3.Value
    ' At value 90 of a 240-second track, pr is 0.375 and the tooltip reads 37%, because Int
    ' truncates.
    Dim pr = TrackBar3.Value / TrackBar3.Maximum
    ToolTip2.Show(Int(pr * 100) & "%", TrackBar3)
  End Sub

  '窗体移动
  Private Sub Label14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
      ' The form follows the cursor minus mouse_offset, which this file only reads, and a further
      ' 162 px to the left: cursor (500, 300) with offset (10, 5) puts the form at (328, 295).
      Dim mouse_location As Point = sender.findform.MousePosition
      mouse_location.Offset(-mouse_offset.X - 162, -mouse_offset.Y)
      sender.findform.Location = mouse_location
    End If
  End Sub
  Private Sub Label13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
      Dim mouse_location As Point = sender.findform.MousePosition
      ' Works like Label14's drag but with a 146 px shift; sender is late-bound, so FindForm is
      ' resolved at run time.
      mouse_location.Offset(-mouse_offset.X - 146, -mouse_offset.Y)
      sender.findform.Location = mouse_location
    End If
  End Sub

  Private Sub 置顶ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 置顶ToolStripMenuItem.Click
    Me.TopMost = True
    ' 正常模式 hides ToolStripButton4 and 迷你模式 shows it, so the topmost button pair is swapped only in
    ' the normal layout and left alone in the mini bar.
    If ToolStripButton4.Visible = False Then
      ToolStripButton1.Visible = False
      ToolStripButton2.Visible = True
    End If
  End Sub

  Private Sub 取消置顶ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 取消置顶ToolStripMenuItem.Click
    Me.TopMost = False
    ' This is the reverse of the topmost swap, under the same normal-layout test.
    If ToolStripButton4.Visible = False Then
      ToolStripButton2.Visible = False
      ToolStripButton1.Visible = True
    End If
  End Sub

  Private Sub 关闭ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 关闭ToolStripMenuItem.Click
    Me.Close()
  End Sub

  Private Sub 最小化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 最小化ToolStripMenuItem.Click
    ' The form and its taskbar entry are hidden, leaving the tray icon as the visible handle;
    ' opacity is reset to 1 so the window is opaque when it is shown again.
    Me.ShowInTaskbar = False
    Me.Visible = False
    NotifyIcon1.Visible = True
    Me.Opacity = 1
  End Sub

  Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
    Me.Opacity = 0.9
  End Sub

  Private Sub 不透明ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 不透明ToolStripMenuItem.Click
    Me.Opacity = 1
  End Sub
  Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
    Me.Opacity = 0.8
  End Sub

  Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
    Me.Opacity = 0.5
  End Sub

  Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
    Me.Opacity = 0.2
  End Sub

  Private Sub 完全透明ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 完全透明ToolStripMenuItem.Click
    ' At 0.02 the window stays barely visible rather than at zero opacity, and the tray icon is
    ' shown alongside it.
    Me.Opacity = 0.02
    NotifyIcon1.Visible = True
  End Sub

  Private Sub 迷你模式ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 迷你模式ToolStripMenuItem.Click
    NotifyIcon1.Visible = True
    ' currentMedia may be Nothing when no media is loaded, so the tray text is set inside a Try;
    ' on failure, or in any state other than playing or paused, the previous text stays.
    Try
      If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
        NotifyIcon1.Text = "正在播放：" & AxWindowsMediaPlayer1.currentMedia.name
      ElseIf AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
        NotifyIcon1.Text = "暂停：" & AxWindowsMediaPlayer1.currentMedia.name
      End If
    Catch ex As Exception
    End Try
    ' The mini layout is a 356x25 bar at the screen's top-left corner, with no taskbar entry and
    ' all four lower toolbars hidden.
    Me.Location = New Point(1, 1)
    Me.ShowInTaskbar = False
    ToolStrip2.Visible = False
    ToolStrip3.Visible = False
    ToolStrip4.Visible = False
    ToolStrip5.Visible = False
    ToolStripButton21.Visible = False
    Me.Size = New Size(356, 25)
    ToolStripLabel2.Size = New Size(111, 22)
    ' An empty URL means nothing is loaded, so a fixed caption is shown; otherwise Timer5 is
    ' started, and 正常模式 stops it again.
    If AxWindowsMediaPlayer1.URL = "" Then
      ToolStripLabel2.Text = "随我音乐播放器！"
    Else
      Timer5.Enabled = True
    End If
    ToolStripDropDownButton1.Visible = True
    ToolStripButton3.Visible = False
    ' While playing, the pause button shows and play hides. Any other state shows
    ' play.
    If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
      ToolStripButton7.Visible = False
      ToolStripButton8.Visible = True
    Else
      ToolStripButton8.Visible = False
      ToolStripButton7.Visible = True
    End If
    ' ToolStripButton4, 6, 9, 10 and 11 are shown only by the mini layout; 正常模式 hides them again,
    ' along with 7 and 8.
    ToolStripButton4.Visible = True
    ToolStripButton6.Visible = True
    ToolStripButton9.Visible = True
    ToolStripButton10.Visible = True
    ToolStripButton11.Visible = True
  End Sub

  Private Sub 正常模式ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 正常模式ToolStripMenuItem.Click
    ' This undoes the mini layout: Timer5 to Timer8 are stopped, the form returns to (150, 100) at
    ' 306x222, and the play/pause pair switches from 7/8 to 15/16, chosen by the current play
    ' state.
    NotifyIcon1.Visible = False
    Timer5.Enabled = False
    Timer6.Enabled = False
    Timer7.Enabled = False
    Timer8.Enabled = False
    ToolStripDropDownButton1.Visible = False
    Me.Location = New Point(150, 100)
    Me.ShowInTaskbar = True
    Me.Size = New Size(306, 222)
    ToolStrip2.Visible = True
    ToolStrip3.Visible = True
    ToolStrip4.Visible = True
    ToolStrip5.Visible = True
    ToolStripLabel2.Size = New Size(178, 22)
    ToolStripButton3.Visible = True
    If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
      ToolStripButton15.Visible = False
      ToolStripButton16.Visible = True
    Else
      ToolStripButton16.Visible = False
      ToolStripButton15.Visible = True
    End If
    ToolStripButton21.Visible = True
    ToolStripButton8.Visible = False
    ToolStripButton7.Visible = False
    ToolStripButton4.Visible = False
    ToolStripButton6.Visible = False
    ToolStripButton9.Visible = False
    ToolStripButton10.Visible = False
    ToolStripButton11.Visible = False
  End Sub

  '定时器1
  Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
    Label19.Text = TimeOfDay  '显示电脑的时间。
    Try
      ' Label3.Text holds the current playlist index as text and is compared numerically here and
      ' below; RadioButton5 is checked only when CheckedListBox3's entry at that index equals the
      ' player's URL, and any failure, such as a non-numeric or out-of-range index, leaves it
      ' unchanged.
      If CheckedListBox3.Items(Label3.Text) = AxWindowsMediaPlayer1.URL Then
        RadioButton5.Checked = True
      Else
        RadioButton5.Checked = False
      End If
    Catch ex As Exception
    End Try
    Try
      ' This tick changes buttons only while stopped. During playback Timer2 does
      ' the same work, and this block must stay in step with the one there.
      If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
        ' While stopped, this button is always disabled; Timer2's playback branch enables it
        ' again.
        ToolStripButton12.Enabled = False
        If RadioButton5.Checked = True Then
          ToolStripButton18.Enabled = True
          ToolStripButton10.Enabled = True
          显示窗口歌词ToolStripMenuItem.Enabled = False
          停止ToolStripMenuItem.Enabled = True
          ' With three items, index 0 disables previous and enables next, index 2 does the
          ' reverse, and index 1 enables both; a single item falls through to the fourth case and
          ' disables both, and an empty list always reaches the last case.
          If Label3.Text = 0 And CheckedListBox2.Items.Count > 1 Then
            上一曲ToolStripMenuItem.Enabled = False
            ToolStripButton14.Enabled = False
            ToolStripButton6.Enabled = False
            ToolStripButton17.Enabled = True
            ToolStripButton9.Enabled = True
            下一曲ToolStripMenuItem.Enabled = True
          ElseIf Label3.Text = CheckedListBox2.Items.Count - 1 And CheckedListBox2.Items.Count > 1 Then
            上一曲ToolStripMenuItem.Enabled = True
            ToolStripButton14.Enabled = True
            ToolStripButton6.Enabled = True
            ToolStripButton17.Enabled = False
            ToolStripButton9.Enabled = False
            下一曲ToolStripMenuItem.Enabled = False
          ElseIf Label3.Text > 0 And Label3.Text < CheckedListBox2.Items.Count - 1 Then
            上一曲ToolStripMenuItem.Enabled = True
            下一曲ToolStripMenuItem.Enabled = True
            ToolStripButton14.Enabled = True
            ToolStripButton6.Enabled = True
            ToolStripButton17.Enabled = True
            ToolStripButton9.Enabled = True
          ElseIf Label3.Text = 0 And Label3.Text = CheckedListBox2.Items.Count - 1 Then
            上一曲ToolStripMenuItem.Enabled = False
            下一曲ToolStripMenuItem.Enabled = False
            ToolStripButton14.Enabled = False
            ToolStripButton6.Enabled = False
            ToolStripButton17.Enabled = False
            ToolStripButton9.Enabled = False
          ElseIf CheckedListBox2.Items.Count = 0 Then
            上一曲ToolStripMenuItem.Enabled = False
            下一曲ToolStripMenuItem.Enabled = False
            ToolStripButton14.Enabled = False
            ToolStripButton6.Enabled = False
            ToolStripButton17.Enabled = False
            ToolStripButton9.Enabled = False
          End If
        Else
          上一曲ToolStripMenuItem.Enabled = False
          下一曲ToolStripMenuItem.Enabled = False
          ' With RadioButton5 unchecked, every previous and next control is disabled, whatever the
          ' index.
          ToolStripButton14.Enabled = False
          ToolStripButton6.Enabled = False
          ToolStripButton17.Enabled = False
          ToolStripButton9.Enabled = False
        End If
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
    ' The volume comes straight from the slider, and the tooltip shows the same number: a value of
    ' 45 gives pr 0.45 and the text 45%.
    AxWindowsMediaPlayer1.settings.volume = TrackBar1.Value
    Dim pr = TrackBar1.Value / 100
    ToolTip2.Show(Int(pr * 100) & "%", TrackBar1)
  End Sub

  '定时器2
  Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
    Try
      ' Maximum takes the duration converted to whole seconds, and the seek bar and Label2 below
      ' are scaled against it.
      TrackBar3.Maximum = AxWindowsMediaPlayer1.currentMedia.duration '显示刚才在播放器选择的文件的时长
      TrackBar3.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition '当前播放的进度
      Label18.Text = AxWindowsMediaPlayer1.currentMedia.durationString '显示刚才在播放器选择的文件的时长

      If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
        Label17.Text = "00:00"
        ' Timer2 switches itself off once playback stops, unless Timer3 or Timer9 is running.
        If Timer3.Enabled = False And Timer9.Enabled = False Then
          关闭歌词ToolStripMenuItem_Click(sender, e)
          ToolStripButton18.Enabled = False
          ToolStripButton10.Enabled = False
          停止ToolStripMenuItem.Enabled = False
          停止ToolStripMenuItem1.Enabled = False
          ' From here on Timer2 no longer ticks, and Timer1's stopped-state block alone keeps the
          ' previous/next controls current.
          Timer2.Enabled = False
        End If
      Else
        Dim i As Integer
        ' Label2 moves across a 154 px span starting at x 154: at 60 s of 240, 60*154/240 is 38.5,
        ' Int gives 38 and x becomes 192. If Maximum is 0 the quotient isn't finite, the Integer
        ' assignment throws, and the Catch skips the rest of this tick.
        i = 154 + Int(TrackBar3.Value * 154 / TrackBar3.Maximum)
        Label2.Location = New Point(i, Label2.Location.Y)
        ToolStripButton18.Enabled = True
        ToolStripButton10.Enabled = True
        停止ToolStripMenuItem.Enabled = True
        停止ToolStripMenuItem1.Enabled = True
        ToolStripButton12.Enabled = True
        显示歌词ToolStripMenuItem.Enabled = True
        显示窗口歌词ToolStripMenuItem.Enabled = True
        Label17.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString '显示当前播放进度
      End If

      ' Unlike Timer1's copy, this block runs whatever the play state, and in the RadioButton5
      ' branch it enables the window-lyrics item that Timer1's block disables.
      If RadioButton5.Checked = True Then
        ToolStripButton18.Enabled = True
        ToolStripButton10.Enabled = True
        显示窗口歌词ToolStripMenuItem.Enabled = True
        停止ToolStripMenuItem.Enabled = True
        If Label3.Text = 0 And CheckedListBox2.Items.Count > 1 Then
          上一曲ToolStripMenuItem.Enabled = False
          ToolStripButton14.Enabled = False
          ToolStripButton6.Enabled = False
          ToolStripButton17.Enabled = True
          ToolStripButton9.Enabled = True
          下一曲ToolStripMenuItem.Enabled = True
        ElseIf Label3.Text = CheckedListBox2.Items.Count - 1 And CheckedListBox2.Items.Count > 1 Then
          上一曲ToolStripMenuItem.Enabled = True
          ToolStripButton14.Enabled = True
          ToolStripButton6.Enabled = True
          ToolStripButton17.Enabled = False
          ToolStripButton9.Enabled = False
          下一曲ToolStripMenuItem.Enabled = False
        ElseIf Label3.Text > 0 And Label3.Text < CheckedListBox2.Items.Count - 1 Then
          上一曲ToolStripMenuItem.Enabled = True
          下一曲ToolStripMenuItem.Enabled = True
          ToolStripButton14.Enabled = True
          ToolStripButton6.Enabled = True
          ToolStripButton17.Enabled = True
          ToolStripButton9.Enabled = True
        ElseIf Label3.Text = 0 And Label3.Text = CheckedListBox2.Items.Count - 1 Then
          上一曲ToolStripMenuItem.Enabled = False
          下一曲ToolStripMenuItem.Enabled = False
          ToolStripButton14.Enabled = False
          ToolStripButton6.Enabled = False
          ToolStripButton17.Enabled = False
          ToolStripButton9.Enabled = False
        ElseIf CheckedListBox2.Items.Count = 0 Then
          上一曲ToolStripMenuItem.Enabled = False
          下一曲ToolStripMenuItem.Enabled = False
          ToolStripButton14.Enabled = False
          ToolStripButton6.Enabled = False
          ToolStripButton17.Enabled = False
          ToolStripButton9.Enabled = False
        End If
      Else
        上一曲ToolStripMenuItem.Enabled = False
        下一曲ToolStripMenuItem.Enabled = False
        ToolStripButton14.Enabled = False
        ToolStripButton6.Enabled = False
        ToolStripButton17.Enabled = False
        ToolStripButton9.Enabled = False
      End If

      ' At the end of a track, with Timer3 or Timer9 running, Form5.Timer8 is started if
      ' RadioButton11 is checked and RadioButton10 is not: for any index before the last, and at
      ' the last index only when RadioButton3 alone of the three is checked.
      If TrackBar3.Value = TrackBar3.Maximum Then
        If Timer3.Enabled = True Or Timer9.Enabled = True Then
          If RadioButton10.Checked = False And RadioButton11.Checked = True Then
            If Label3.Text < CheckedListBox2.Items.Count - 1 Then
              Form5.Timer8.Enabled = True
            ElseIf Label3.Text = CheckedListBox2.Items.Count - 1 Then
              If RadioButton3.Checked = True And RadioButton2.Checked = False And RadioButton1.Checked = False Then
                Form5.Timer8.Enabled = True
              End If
            End If
          End If
        Else
          ' With both Timer3 and Timer9 off when the bar reaches its maximum, Form5.Timer8 is
          ' stopped.
          If Timer3.Enabled = False And Timer9.Enabled = False Then
            Form5.Timer8.Enabled = False
          End If
        End If
      End If

      If ToolStrip2.Visible = True Then
        ' In the normal layout, a name under 16 characters goes straight into ToolStripLabel2 and
        ' Timer4 is stopped, while a longer name leaves the label to Timer4; the mini layout
        ' always stops Timer4.
        If Len(System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL)) < 16 Then
          ToolStripLabel2.Text = System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL) '显示当前播放的文件名 
          Timer4.Enabled = False
        Else
          Timer4.Enabled = True
        End If
      Else
        Timer4.Enabled = False
      End If
    Catch ex As Exception
    End Try
    ' This sits outside the Try, so the tray text updates even when the progress code above
    ' failed. NotifyIcon.Text takes at most 63 characters, so a long name is cut there.
    If NotifyIcon1.Visible = True Then
      ' Playing and paused states get different prefixes; in any other state the tray text keeps
      ' its last value.
      If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
        NotifyIcon1.Text = Mid("正在播放：" & System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL), 1, 63)
      ElseIf AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
        NotifyIcon1.Text = Mid("暂停播放：" & System.IO.Path.GetFileNameWithoutExtension(AxWindowsMediaPlayer1.URL), 1, 63)
      End If
    End If
  End Sub

  Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
    ' The handler reads the player's current state rather than the event argument; ToolStrip2
    ' visible means the normal layout, which uses the 15/16 pair, while the mini bar uses 7/8.
    If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
      If ToolStrip2.Visible = True Then
        ToolStripButton16.Visible = True
        ToolStripButton15.Visible = False
      Else
        ToolStripButton8.Visible = True
        ToolStripButton7.Visible = False
      End If
      播放ToolStripMenuItem1.Visible = False
      暂停ToolStripMenuItem1.Visible = True
      播放ToolStripMenuItem.Visible = False
      暂停ToolStripMenuItem.Visible = True
    Else
      ' Every state other than playing, including paused, stopped and transitional ones, shows the
      ' play controls and hides the pause ones.
      If ToolStrip2.Visible = True Then
        ToolStripButton15.Visible = True
        ToolStripButton16.Visible = False
      Else
        ToolStripButton7.Visible = True
        ToolStripButton8.Visible = False
      End If
      播放ToolStripMenuItem1.Visible = True
      暂停ToolStripMenuItem1.Visible = False
      播放ToolStripMenuItem.Visible = True
      暂停ToolStripMenuItem.Visible = False
    End If
  End Sub

End Class
