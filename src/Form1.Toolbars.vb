' Handles the player window's toolbar: opening a file, play, pause, stop, previous and next
' through a playlist, mute, always-on-top, hiding to the tray, and switching between a full window
' and a one-line compact strip. Label3.Text holds the current list index as text, and
' CheckedListBox2 (names) and CheckedListBox3 (paths) are read at that same index. RadioButton5
' checked means playback follows the list. Opening a lone file clears it, so the next previous or
' next press starts again at entry 0. While Timer9 is on, previous and next step only over ticked
' entries; both stop buttons turn it off. ToolStripButton3 and ToolStripButton11 swap between the
' compact and full button sets, and each picks its play or pause button from the player's
' playState.
Imports System.Threading
Imports WMPLib
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Shared by ToolStripButton7_Click, ToolStripButton13_Click and ToolStripButton15_Click, each
    ''' of which sets its options again before ShowDialog, so none depends on settings left by
    ''' another.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Which of RadioButton7, 8 and 9 is checked decides what ToolStripButton5_Click does; 7 is
    ''' tested first, then 8, then 9.
    ''' </summary>
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The two mute handlers show exactly one of these two menu items, matching whichever of
    ''' ToolStripButton20 and ToolStripButton22 is visible.
    ''' </summary>
    Friend WithEvents 静音ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 取消静音ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Previous track for the compact strip; ToolStripButton14_Click repeats the same steps for the
    ''' full window.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Dim t As Integer
        Dim w, j As Integer
        If Form3.Visible Then
            Form3.Timer1.Enabled = True
        End If
        ' The comparison binds tighter than Or, so this reads RadioButton11.Checked Or
        ' (RadioButton10.Checked = False): Form5.Timer8 starts when 11 is checked or 10 is not.
        If RadioButton11.Checked Or RadioButton10.Checked = False Then
            Form5.Timer8.Enabled = True
        End If
        Timer2.Enabled = True


        ' With RadioButton5 checked, Label3 holds the index of the playing entry; otherwise a lone
        ' opened file is playing and the list restarts at entry 0.
        If RadioButton5.Checked Then
            Try
                If Timer9.Enabled Then
                    ' Scans downward from the entry before the current one, and the first ticked
                    ' entry ends the scan with w at its index. With Label3 at "0" the body
                    ' never runs and w ends at -1, so Items(-1) throws, the Catch swallows it and
                    ' nothing new plays.
                    For w = Label3.Text - 1 To 0 Step -1
                        If CheckedListBox2.GetItemCheckState(w) = CheckState.Checked Then
                            CheckedListBox2.SelectedIndex = w
                            Exit For
                        End If
                        ' t is never reset, so it adds up the ticked entries at or below each
                        ' unticked w seen so far, and it stays 0 only when nothing from the first
                        ' w down to 0 is ticked.
                        For j = w To 0 Step -1
                            If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then t = t + 1
                        Next
                        ' Example: Label3 "5" and nothing ticked in 0–4: at w = 4, t stays 0,
                        ' Timer9 goes off and the unticked entry 4 plays. With only entry 2
                        ' ticked, t becomes 1 at w = 4, the scan goes on and stops at w = 2.
                        If t <= 0 Then
                            Timer9.Enabled = False
                            Exit For
                        End If
                    Next
                    ' The one index w picks the path here and the name selected in
                    ' CheckedListBox2, so both lists must hold their entries in the same order.
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(w)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = w
                    Label3.Text = w
                Else
                    ' Label3.Text is converted to a number implicitly; from "0", w becomes -1,
                    ' Items.Item throws and the Catch leaves the player, the selection and Label3
                    ' unchanged.
                    w = Label3.Text
                    w = w - 1
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items.Item(w)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = w
                    Label3.Text = w
                End If
            Catch ex As Exception
            End Try
        Else
            ' Outside list mode the first entry becomes current, and RadioButton5 is set below, so
            ' the following presses step through the list from here.
            AxWindowsMediaPlayer1.URL = CheckedListBox3.Items.Item(0)
            CheckedListBox2.SelectedIndex = 0
            Label3.Text = 0
        End If
        ' When Form5 is open, its two radio buttons are set to show list mode.
        If Form5.Visible Then
            Form5.RadioButton2.Checked = True
            Form5.RadioButton1.Checked = False
        End If
        ' Set after both branches, so list mode is on after every press, including one whose step
        ' failed inside the Try.
        RadioButton5.Checked = True
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' An empty URL means nothing is loaded, so play first asks for a file; otherwise it
        ' resumes the loaded track and swaps to the pause button.
        If AxWindowsMediaPlayer1.URL = "" Then
            With OpenFileDialog1
                .Multiselect = False '是否允许选择多个文件
                .CheckFileExists = True '如果找不到要打开的文件，是否显示警告
                .CheckPathExists = True
                .Title = "打开音频文件！"
                .Filter = "音频文件(mp3)|*.wav;*.mp3;*.wma;*.au;*.aif|所有文件(*.*)|*.*"
            End With
            '上面既然是窗体的一部分，就要进行设置，通常的设置有

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            Timer2.Enabled = True
            ' ToolStrip2 is hidden only in the compact strip, so Timer5 starts here just as in
            ' ToolStripButton3_Click, and ToolStripButton11_Click stops it.
            If ToolStrip2.Visible = False Then Timer5.Enabled = True
            If Form5.Visible Then Form5.Timer8.Enabled = True
            ' Clearing RadioButton5 marks a lone file, so the next previous or next press starts
            ' again at list entry 0.
            RadioButton5.Checked = False
        Else
            Try
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                ToolStripButton8.Visible = True
                ToolStripButton7.Visible = False
                Timer2.Enabled = True
            Catch ex As Exception
                Exit Sub
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Pause for the compact strip; any exception from the player is dropped and the buttons stay
    ''' as they were.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Try
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            ToolStripButton7.Visible = True
            ToolStripButton8.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Next track for the compact strip, mirroring ToolStripButton6_Click upward;
    ''' ToolStripButton17_Click does the same for the full window.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Dim t As Integer
        Dim w, j As Integer
        If Form3.Visible Then
            Form3.Timer1.Enabled = True
        End If
        If RadioButton11.Checked Or RadioButton10.Checked = False Then
            Form5.Timer8.Enabled = True
        End If
        Timer2.Enabled = True
        If RadioButton5.Checked Then
            Try
                If Timer9.Enabled Then
                    ' The scan runs upward to the last entry; with Label3 already on the last
                    ' index the body never runs, w ends one past the end, Items(w) throws and the
                    ' Catch drops the step.
                    For w = Label3.Text + 1 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(w) = CheckState.Checked Then
                            CheckedListBox2.SelectedIndex = w
                            Exit For
                        End If
                        For j = w To CheckedListBox2.Items.Count - 1 Step 1
                            If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then t = t + 1
                        Next
                        If t <= 0 Then
                            Timer9.Enabled = False
                            Exit For
                        End If
                    Next
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(w)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = w
                    Label3.Text = w
                Else
                    w = Label3.Text
                    ' Example: Label3 "3" plays entry 4 and stores "4"; past the last entry
                    ' Items.Item throws and nothing changes.
                    w = w + 1
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items.Item(w)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = w
                    Label3.Text = w
                End If
            Catch ex As Exception
            End Try
        Else
            AxWindowsMediaPlayer1.URL = CheckedListBox3.Items.Item(0)
            CheckedListBox2.SelectedIndex = 0
            ' The restart at entry 0 also moves the selection in the open playlist window.
            If Form3.Visible Then Form3.CheckedListBox2.SelectedIndex = 0
            Label3.Text = 0

        End If
        If Form5.Visible Then
            Form5.RadioButton2.Checked = True
            Form5.RadioButton1.Checked = False
        End If
        RadioButton5.Checked = True
    End Sub

    ''' <summary>
    ''' Stop for the compact strip; turning Timer9 off ends ticked-only stepping, so after a stop
    ''' previous and next move by one entry.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Try
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
            ToolStripButton7.Visible = True
            ToolStripButton8.Visible = False
            Timer3.Enabled = False
            Timer2.Enabled = False
            Timer9.Enabled = False
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Toggles Form4, placing it 236 pixels right and 24 down from this window's top-left corner;
    ''' its size is set after Show.
    ''' </summary>
    Private Sub ToolStripDropDownButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton1.Click
        If Form4.Visible = False Then
            Form4.Show()
            Form4.Size = New Size(18, 130)
            Form4.Location = New Point(Me.Location.X + 236, Me.Location.Y + 24)
        Else
            Form4.Close()
        End If


    End Sub


    ''' <summary>
    ''' One button with three outcomes chosen by the radio buttons; with none of the three checked
    ''' it does nothing.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If RadioButton7.Checked Then
            Dialog1.Show()
        Else
            If RadioButton8.Checked Then
                Close()
            Else
                If RadioButton9.Checked Then
                    ' Opacity 0 keeps the window open but invisible; ToolStripButton21_Click later
                    ' puts Opacity back to 1.
                    Opacity = 0
                    NotifyIcon1.Visible = True
                    ShowInTaskbar = False

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shrinks the window to the compact strip and shows the tray icon, with its tooltip naming the
    ''' playing or paused track.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        NotifyIcon1.Visible = True
        ' Any exception while reading the track name is dropped, and the tooltip keeps its earlier
        ' text.
        Try
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                NotifyIcon1.Text = "正在播放：" & AxWindowsMediaPlayer1.currentMedia.name
            Else
                If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
                    NotifyIcon1.Text = "暂停：" & AxWindowsMediaPlayer1.currentMedia.name
                End If
            End If
        Catch ex As Exception

        End Try
        ' The compact strip is 356×25 at (1,1) with the other toolbars and ToolStripButton21
        ' hidden; ToolStripButton11_Click restores 306×222 at (150,100).
        Me.Location = New Point(1, 1)
        Me.ShowInTaskbar = False
        ToolStrip2.Visible = False
        ToolStrip3.Visible = False
        ToolStrip4.Visible = False
        ToolStrip5.Visible = False
        ToolStripButton21.Visible = False
        Me.Size = New Size(356, 25)
        ToolStripLabel2.Size = New Size(111, 22)
        ' With nothing loaded, the label shows fixed text; otherwise Timer5 is started.
        If AxWindowsMediaPlayer1.URL = "" Then
            ToolStripLabel2.Text = "随我音乐播放器！"
        Else
            Timer5.Enabled = True
        End If
        ToolStripDropDownButton1.Visible = True
        ToolStripButton3.Visible = False
        ' Only one of play and pause shows, picked from the current state so the strip opens with
        ' the right button.
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            ToolStripButton7.Visible = False
            ToolStripButton8.Visible = True
        Else
            ToolStripButton8.Visible = False
            ToolStripButton7.Visible = True
        End If
        ToolStripButton4.Visible = True
        ToolStripButton6.Visible = True
        ToolStripButton9.Visible = True
        ToolStripButton10.Visible = True
        ToolStripButton11.Visible = True
    End Sub

    ''' <summary>
    ''' Always-on-top on; ToolStripButton2 is shown so the next press can turn it off.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.TopMost = True
        ToolStripButton1.Visible = False
        ToolStripButton2.Visible = True
    End Sub

    ''' <summary>
    ''' Always-on-top off; ToolStripButton1 is shown again.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Me.TopMost = False
        ToolStripButton2.Visible = False
        ToolStripButton1.Visible = True
    End Sub

    ''' <summary>
    ''' Leaves the compact strip and restores the full window, undoing ToolStripButton3_Click.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        NotifyIcon1.Visible = False
        Timer5.Enabled = False
        ' Timers 5 to 8 are stopped on leaving the compact strip, so their ticks do not go on in
        ' the full window.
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
        ' The label is reset only with nothing loaded, so it keeps whatever a loaded track put
        ' there.
        If AxWindowsMediaPlayer1.URL = "" Then
            ToolStripLabel2.Text = "随我祝君天天开心！"
        End If

        ' The full window has its own play/pause pair, 15 and 16, chosen from playState in the
        ' same way as 7 and 8 in the compact strip.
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

    ''' <summary>
    ''' Hides to the tray with Visible = False rather than Opacity.
    ''' </summary>
    Private Sub ToolStripButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton21.Click
        ShowInTaskbar = False
        Me.Visible = False
        NotifyIcon1.Visible = True
        ' Opacity is put back to 1 so that a window hidden earlier by the Opacity = 0 route in
        ' ToolStripButton5_Click is not still transparent when shown again.
        Me.Opacity = 1
    End Sub


    ''' <summary>
    ''' Full-window open: unlike ToolStripButton15_Click it shows the dialog even when a track is
    ''' loaded, and setting the URL is its only step that loads the file.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        With OpenFileDialog1
            .Multiselect = False '是否允许选择多个文件
            .CheckFileExists = True '如果找不到要打开的文件，是否显示警告
            .CheckPathExists = True
            .Title = "打开音频文件！"
            .Filter = "音频文件(*.mp3;*.wav;*.wma;*.au;*.aif)|*.mp3;*.wav;*.wma;*.au;*.aif|所有文件(*.*)|*.*"
        End With
        '上面既然是窗体的一部分，就要进行设置，通常的设置有

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
        Timer2.Enabled = True
        RadioButton5.Checked = False
        If Form5.Visible Then Form5.Timer8.Enabled = True
    End Sub

    ''' <summary>
    ''' Full-window previous; the same steps as ToolStripButton6_Click, except that Form3.Timer1
    ''' starts last, after Label3 and the selection are updated, and Form3's list is not touched.
    ''' </summary>
    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        Dim t As Integer
        Dim w, j As Integer

        If RadioButton11.Checked Or RadioButton10.Checked = False Then
            Form5.Timer8.Enabled = True
        End If
        Timer2.Enabled = True

        If RadioButton5.Checked Then

            Try

                If Timer9.Enabled Then


                    For w = Label3.Text - 1 To 0 Step -1
                        If CheckedListBox2.GetItemCheckState(w) = CheckState.Checked Then
                            CheckedListBox2.SelectedIndex = w
                            Exit For
                        End If
                        For j = w To 0 Step -1
                            If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then t = t + 1
                        Next
                        If t <= 0 Then
                            Timer9.Enabled = False
                            Exit For
                        End If
                    Next
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(w)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = w
                    Label3.Text = w


                Else

                    w = Label3.Text
                    w = w - 1
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items.Item(w)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = w
                    Label3.Text = w
                End If

            Catch ex As Exception

            End Try


        Else
            AxWindowsMediaPlayer1.URL = CheckedListBox3.Items.Item(0)
            CheckedListBox2.SelectedIndex = 0
            Label3.Text = 0


        End If
        RadioButton5.Checked = True
        If Form5.Visible Then
            Form5.RadioButton2.Checked = True
            Form5.RadioButton1.Checked = False
        End If
        If Form3.Visible Then
            Form3.Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Full-window play: opens a file when nothing is loaded, otherwise resumes and swaps to
    ''' ToolStripButton16; unlike ToolStripButton7_Click it never starts Timer5.
    ''' </summary>
    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        If AxWindowsMediaPlayer1.URL = "" Then
            With OpenFileDialog1
                .Multiselect = False '是否允许选择多个文件
                .CheckFileExists = True '如果找不到要打开的文件，是否显示警告
                .CheckPathExists = True
                .Title = "打开音频文件！"
                .Filter = "音频文件(mp3)|*.wav;*.mp3;*.wma;*.au;*.aif|所有文件(*.*)|*.*"
            End With
            '上面既然是窗体的一部分，就要进行设置，通常的设置有

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            Timer2.Enabled = True
            If Form5.Visible Then Form5.Timer8.Enabled = True
            RadioButton5.Checked = False
        Else
            Try
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                ToolStripButton16.Visible = True
                ToolStripButton15.Visible = False
                Timer2.Enabled = True
            Catch ex As Exception
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Full-window pause, swapping back to ToolStripButton15.
    ''' </summary>
    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        Try
            AxWindowsMediaPlayer1.Ctlcontrols.pause()
            ToolStripButton15.Visible = True
            ToolStripButton16.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Full-window next; the same upward scan as ToolStripButton9_Click, and on restart at entry 0
    ''' it also selects entry 0 in Form3's list when that window is open.
    ''' </summary>
    Private Sub ToolStripButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click
        Dim t As Integer
        Dim w, j As Integer

        If RadioButton11.Checked Or RadioButton10.Checked = False Then
            Form5.Timer8.Enabled = True
        End If
        Timer2.Enabled = True
        If RadioButton5.Checked Then
            Try
                If Timer9.Enabled Then


                    For w = Label3.Text + 1 To CheckedListBox2.Items.Count - 1 Step 1
                        If CheckedListBox2.GetItemCheckState(w) = CheckState.Checked Then
                            CheckedListBox2.SelectedIndex = w
                            Exit For
                        End If
                        For j = w To CheckedListBox2.Items.Count - 1 Step 1
                            If CheckedListBox2.GetItemCheckState(j) = CheckState.Checked Then t = t + 1
                        Next
                        If t <= 0 Then
                            Timer9.Enabled = False
                            Exit For
                        End If
                    Next
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items(w)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = w
                    Label3.Text = w

                Else

                    w = Label3.Text
                    w = w + 1
                    AxWindowsMediaPlayer1.URL = CheckedListBox3.Items.Item(w)
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    CheckedListBox2.SelectedIndex = w
                    Label3.Text = w
                End If

            Catch ex As Exception

            End Try


        Else
            AxWindowsMediaPlayer1.URL = CheckedListBox3.Items.Item(0)
            CheckedListBox2.SelectedIndex = 0
            If Form3.Visible Then Form3.CheckedListBox2.SelectedIndex = 0
            Label3.Text = 0


        End If
        If Form3.Visible Then
            Form3.Timer1.Enabled = True
        End If
        If Form5.Visible Then
            Form5.RadioButton2.Checked = True
            Form5.RadioButton1.Checked = False
        End If
        RadioButton5.Checked = True

        If Form3.Visible Then
            Form3.Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Full-window stop; it ends ticked-only stepping by turning Timer9 off, as
    ''' ToolStripButton10_Click does.
    ''' </summary>
    Private Sub ToolStripButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton18.Click
        Try
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
            ToolStripButton15.Visible = True
            ToolStripButton16.Visible = False
            Timer3.Enabled = False
            Timer2.Enabled = False
            Timer9.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton20.Click
        ' Muting swaps this button for ToolStripButton22 and the tray menu item for its unmute
        ' twin, so toolbar and menu show the same state.
        AxWindowsMediaPlayer1.settings.mute = True
        ToolStripButton20.Visible = False
        ToolStripButton22.Visible = True
        静音ToolStripMenuItem1.Visible = False
        取消静音ToolStripMenuItem1.Visible = True
    End Sub

    Private Sub ToolStripButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton22.Click
        ' Unmuting reverses ToolStripButton20_Click on both the toolbar and the menu.
        AxWindowsMediaPlayer1.settings.mute = False
        ToolStripButton22.Visible = False
        ToolStripButton20.Visible = True
        取消静音ToolStripMenuItem1.Visible = False
        静音ToolStripMenuItem1.Visible = True
    End Sub

    ''' <summary>
    ''' Runs with Timer11 while the tray menu is open: the two 歌名 items show the track that each
    ''' plays when clicked, and a long name scrolls as Timer11 scrolls ToolStripComboBox1.
    ''' </summary>
    Private Sub Timer12_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer12.Tick
        歌名ToolStripMenuItem.Text = 滚动歌名(-1, TrackBar6)
        歌名ToolStripMenuItem1.Text = 滚动歌名(1, TrackBar7)
    End Sub

    ' The name of the track one step from Label3 (with Timer9 on, the nearest ticked one that way,
    ' as the 歌名 items walk), 6 characters of it when longer, moved on one character every 10
    ' ticks of the counter. With no such track the item keeps its word 歌名.
    Private Function 滚动歌名(ByVal 步 As Integer, ByVal counter As TrackBar) As String
        ' Label3.Text is converted to a number for the addition; "3" with 步 = -1 gives 2.
        Dim i As Integer = Label3.Text + 步
        If Timer9.Enabled Then
            ' The search runs from i toward the list's start or end in steps of 步; if nothing is
            ' ticked, i stays at the plain neighbour.
            For j As Integer = i To If(步 < 0, 0, CheckedListBox2.Items.Count - 1) Step 步
                If CheckedListBox2.GetItemChecked(j) Then i = j : Exit For
            Next
        End If
        ' Off either end of the list, for example from Label3 "0" with 步 = -1, there is no
        ' neighbour to show.
        If i < 0 Or i >= CheckedListBox2.Items.Count Then Return "歌名"
        Dim name As String = CheckedListBox2.Items(i)
        If Len(name) <= 6 Then Return name
        ' Example: a 9-character name gives Maximum 90; Value climbs 1 to 80 and then returns to
        ' 0, so the start goes 1, 2, … 9 and then back to 1.
        counter.Maximum = Len(name) * 10
        ' Resetting at Maximum − 10 keeps Value + 1 within Maximum, and a Value left high by a
        ' longer earlier name is also sent back to 0.
        If counter.Value >= counter.Maximum - 10 Then counter.Value = 0
        counter.Value = counter.Value + 1
        ' Each start holds for ten ticks; Mid returns fewer than 6 characters once the start
        ' passes Len − 5.
        Return Mid(name, Int(counter.Value / 10) + 1, 6)
    End Function

    ' Where the drag of the borderless window starts, so that Form1_MouseMove and
    ' ToolStrip1_MouseMove keep the grab point under the pointer.
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, ToolStrip1.MouseDown
        ' The press is mapped through screen coordinates into this form's client space, so a press
        ' on ToolStrip1 yields the same offset as one on the form. For example, if ToolStrip1 sat
        ' at client (0,25), a press at its (10,5) would give (10,30).
        mouse_offset = PointToClient(sender.PointToScreen(e.Location))
    End Sub
End Class
