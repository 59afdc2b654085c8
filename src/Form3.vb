' Mirrors a list from Form1 and passes its state back when the window closes. On load, Label2
' shows a position-over-count string built from Form1's player URL, Form1.Label3 and
' Form1.CheckedListBox2. On closing, check marks and the selected row are copied into
' Form1.CheckedListBox2, and Form1's 显示列表 and 关闭列表 items and two toolbar buttons are shown or
' hidden.
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 清空列表ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSplitButton3 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSplitButton4 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文件ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 从列表移除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除文件ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

    Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '播放列表与播放框列表同步
        Try
            ' The loop runs over this form's CheckedListBox2 count but reads ListView1 at the same
            ' index. Only True is copied, so items already checked in Form1 never get unchecked
            ' here.
            For i As Integer = 0 To CheckedListBox2.Items.Count - 1
                If ListView1.Items(i).Checked = True Then
                    Form1.CheckedListBox2.SetItemChecked(i, True)
                End If
            Next
            ' With no row selected, SelectedItems(0) throws and the empty Catch swallows it,
            ' leaving Form1's selection as it was. An exception in the loop also skips this line.
            Form1.CheckedListBox2.SelectedIndex = ListView1.Items.IndexOf(ListView1.SelectedItems(0))
        Catch ex As Exception
        End Try
        ' This sits outside the Try, so these toggles run even when syncing failed.
        Form1.显示列表ToolStripMenuItem.Visible = True
        Form1.关闭列表ToolStripMenuItem.Visible = False
        Form1.ToolStripButton19.Visible = True
        Form1.ToolStripButton24.Visible = False
        Form1.显示列表ToolStripMenuItem1.Visible = True
        Form1.关闭列表ToolStripMenuItem1.Visible = False
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label2.TextAlign = ContentAlignment.MiddleLeft
        ' An empty URL shows position 0, e.g. "0/5" for five items.
        If Form1.AxWindowsMediaPlayer1.URL = "" Then
            Label2.Text = 0 & "/" & Form1.CheckedListBox2.Items.Count
        Else
            ' Label3.Text is converted to a number before adding 1, so "2" with 10 items gives
            ' "3/10".
            Label2.Text = Form1.Label3.Text + 1 & "/" & Form1.CheckedListBox2.Items.Count
        End If
    End Sub

End Class
