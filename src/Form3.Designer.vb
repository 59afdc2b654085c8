<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSplitButton3 = New System.Windows.Forms.ToolStripSplitButton
        Me.文件ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSplitButton4 = New System.Windows.Forms.ToolStripSplitButton
        Me.从列表移除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除文件ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.清空列表ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.播放所选ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.添加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.从列表删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.删除文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除文件ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.转存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.复制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.重命名ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.全选ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.全取消ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.添加到ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.新建列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.重命名ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox
        Me.CheckedListBox3 = New System.Windows.Forms.CheckedListBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.ToolStrip1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton3, Me.ToolStripSplitButton4, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator5, Me.ToolStripButton3, Me.ToolStripButton4})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSplitButton3
        '
        Me.ToolStripSplitButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件ToolStripMenuItem1, Me.文件ToolStripMenuItem})
        Me.ToolStripSplitButton3.Image = My.Resources.Resources.添加
        Me.ToolStripSplitButton3.Name = "ToolStripSplitButton3"
        Me.ToolStripSplitButton3.Text = "添加"
        '
        '文件ToolStripMenuItem1
        '
        Me.文件ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.文件ToolStripMenuItem1.ForeColor = System.Drawing.Color.Fuchsia
        Me.文件ToolStripMenuItem1.Name = "文件ToolStripMenuItem1"
        Me.文件ToolStripMenuItem1.Text = "文件"
        '
        '文件ToolStripMenuItem
        '
        Me.文件ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.文件ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.文件ToolStripMenuItem.Name = "文件ToolStripMenuItem"
        Me.文件ToolStripMenuItem.Text = "文件夹"
        '
        'ToolStripSplitButton4
        '
        Me.ToolStripSplitButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.从列表移除ToolStripMenuItem, Me.删除文件ToolStripMenuItem2, Me.清空列表ToolStripMenuItem1})
        Me.ToolStripSplitButton4.Image = My.Resources.Resources.删除
        Me.ToolStripSplitButton4.Name = "ToolStripSplitButton4"
        Me.ToolStripSplitButton4.Text = "移除"
        '
        '从列表移除ToolStripMenuItem
        '
        Me.从列表移除ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.从列表移除ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.从列表移除ToolStripMenuItem.Name = "从列表移除ToolStripMenuItem"
        Me.从列表移除ToolStripMenuItem.Text = "从列表移除"
        '
        '删除文件ToolStripMenuItem2
        '
        Me.删除文件ToolStripMenuItem2.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.删除文件ToolStripMenuItem2.ForeColor = System.Drawing.Color.Fuchsia
        Me.删除文件ToolStripMenuItem2.Name = "删除文件ToolStripMenuItem2"
        Me.删除文件ToolStripMenuItem2.Text = "删除文件"
        '
        '清空列表ToolStripMenuItem1
        '
        Me.清空列表ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.清空列表ToolStripMenuItem1.ForeColor = System.Drawing.Color.Fuchsia
        Me.清空列表ToolStripMenuItem1.Name = "清空列表ToolStripMenuItem1"
        Me.清空列表ToolStripMenuItem1.Text = "清空列表"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.新建列表
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "新建列表"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.清空
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "清空列表"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.列表
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "ToolStripButton3"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.设置
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "ToolStripButton4"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ForeColor = System.Drawing.Color.Fuchsia
        Me.ComboBox1.Location = New System.Drawing.Point(2, 28)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(220, 20)
        Me.ComboBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Label2.ForeColor = System.Drawing.Color.Magenta
        Me.Label2.Location = New System.Drawing.Point(226, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "0/0"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.ForeColor = System.Drawing.Color.Fuchsia
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 52)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(300, 213)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "序号"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "歌名"
        Me.ColumnHeader2.Width = 180
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "大小"
        Me.ColumnHeader3.Width = 60
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
        Me.ContextMenuStrip1.ForeColor = System.Drawing.Color.Fuchsia
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.播放所选ToolStripMenuItem, Me.添加ToolStripMenuItem, Me.从列表删除ToolStripMenuItem, Me.删除ToolStripMenuItem1, Me.删除文件ToolStripMenuItem, Me.删除文件ToolStripMenuItem1, Me.转存ToolStripMenuItem, Me.复制ToolStripMenuItem, Me.重命名ToolStripMenuItem1, Me.全选ToolStripMenuItem, Me.全取消ToolStripMenuItem, Me.添加到ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'menu items of ContextMenuStrip1
        '
        Me.播放所选ToolStripMenuItem.Name = "播放所选ToolStripMenuItem"
        Me.播放所选ToolStripMenuItem.Text = "播放所选"
        Me.添加ToolStripMenuItem.Name = "添加ToolStripMenuItem"
        Me.添加ToolStripMenuItem.Text = "添加"
        Me.从列表删除ToolStripMenuItem.Name = "从列表删除ToolStripMenuItem"
        Me.从列表删除ToolStripMenuItem.Text = "从列表删除"
        Me.删除ToolStripMenuItem1.Name = "删除ToolStripMenuItem1"
        Me.删除ToolStripMenuItem1.Text = "删除"
        Me.删除文件ToolStripMenuItem.Name = "删除文件ToolStripMenuItem"
        Me.删除文件ToolStripMenuItem.Text = "删除文件"
        Me.删除文件ToolStripMenuItem1.Name = "删除文件ToolStripMenuItem1"
        Me.删除文件ToolStripMenuItem1.Text = "删除文件"
        Me.转存ToolStripMenuItem.Name = "转存ToolStripMenuItem"
        Me.转存ToolStripMenuItem.Text = "转存"
        Me.复制ToolStripMenuItem.Name = "复制ToolStripMenuItem"
        Me.复制ToolStripMenuItem.Text = "复制"
        Me.重命名ToolStripMenuItem1.Name = "重命名ToolStripMenuItem1"
        Me.重命名ToolStripMenuItem1.Text = "重命名"
        Me.全选ToolStripMenuItem.Name = "全选ToolStripMenuItem"
        Me.全选ToolStripMenuItem.Text = "全选"
        Me.全取消ToolStripMenuItem.Name = "全取消ToolStripMenuItem"
        Me.全取消ToolStripMenuItem.Text = "全取消"
        Me.添加到ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem12})
        Me.添加到ToolStripMenuItem.Name = "添加到ToolStripMenuItem"
        Me.添加到ToolStripMenuItem.Text = "添加到"
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Visible = False
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Visible = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
        Me.ContextMenuStrip2.ForeColor = System.Drawing.Color.Fuchsia
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新建列表ToolStripMenuItem, Me.删除列表ToolStripMenuItem, Me.重命名ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.新建列表ToolStripMenuItem.Name = "新建列表ToolStripMenuItem"
        Me.新建列表ToolStripMenuItem.Text = "新建列表"
        Me.删除列表ToolStripMenuItem.Name = "删除列表ToolStripMenuItem"
        Me.删除列表ToolStripMenuItem.Text = "删除列表"
        Me.重命名ToolStripMenuItem.Name = "重命名ToolStripMenuItem"
        Me.重命名ToolStripMenuItem.Text = "重命名"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.StatusStrip1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton2, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.ForeColor = System.Drawing.Color.Fuchsia
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Text = "删除选中"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Fuchsia
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = "删除列表"
        '
        'out of sight: the data the code works on
        '
        Me.CheckedListBox1.Location = New System.Drawing.Point(320, 0)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox2.Location = New System.Drawing.Point(320, 100)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox3.Location = New System.Drawing.Point(320, 200)
        Me.CheckedListBox3.Name = "CheckedListBox3"
        Me.ListBox1.Location = New System.Drawing.Point(450, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Location = New System.Drawing.Point(450, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(120, 100)
        Me.RadioButton1.Location = New System.Drawing.Point(6, 14)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton2.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton3.Location = New System.Drawing.Point(6, 66)
        Me.RadioButton3.Name = "RadioButton3"
        Me.Label1.Location = New System.Drawing.Point(450, 210)
        Me.Label1.Name = "Label1"
        Me.Label3.Location = New System.Drawing.Point(450, 240)
        Me.Label3.Name = "Label3"
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 200
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 200
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.ClientSize = New System.Drawing.Size(300, 287)
        Me.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.CheckedListBox2)
        Me.Controls.Add(Me.CheckedListBox3)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "播放列表"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 播放所选ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 从列表删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除文件ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 转存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 复制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 重命名ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全选ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全取消ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加到ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 新建列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 重命名ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripSplitButton2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
End Class
