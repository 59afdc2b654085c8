<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.DakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打开URLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.列表控制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关闭列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.歌词控制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示窗口歌词ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关闭窗口歌词ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.制作歌词ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.循环模式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.不循环ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.单曲循环ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.列表播放ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.列表循环ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.播放控制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.播放ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.暂停ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.上一曲ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.下一曲ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.停止ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.声音控制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.增加音量ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.降低音量ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.静音ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.取消静音ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.查找歌曲ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.高级查找ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.网上搜歌ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.网络浏览ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.窗口模式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.正常模式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.迷你模式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.窗体透明度ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.不透明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.完全透明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.窗体控制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.最小化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关闭ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.置顶ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.取消置顶ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.关闭设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关于随我ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox
        Me.CheckedListBox3 = New System.Windows.Forms.CheckedListBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Button9 = New System.Windows.Forms.Button
        Me.TrackBar4 = New System.Windows.Forms.TrackBar
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.打开ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打开文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示歌词ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关闭歌词ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.显示列表ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.关闭列表ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.上一曲ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.歌名ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.播放ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.暂停ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
        Me.停止ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.下一曲ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.歌名ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.静音ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.取消静音ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.查找ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrackBar5 = New System.Windows.Forms.TrackBar
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.单曲循环ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.顺序播放ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.列表循环ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.不再循环ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.TrackBar6 = New System.Windows.Forms.TrackBar
        Me.TrackBar7 = New System.Windows.Forms.TrackBar
        Me.TrackBar8 = New System.Windows.Forms.TrackBar
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ContextMenuStrip1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.DakToolStripMenuItem, Me.打开URLToolStripMenuItem, Me.ToolStripSeparator5, Me.列表控制ToolStripMenuItem, Me.歌词控制ToolStripMenuItem, Me.循环模式ToolStripMenuItem, Me.播放控制ToolStripMenuItem, Me.声音控制ToolStripMenuItem, Me.ToolStripSeparator6, Me.查找歌曲ToolStripMenuItem, Me.ToolStripSeparator7, Me.窗口模式ToolStripMenuItem, Me.窗体透明度ToolStripMenuItem, Me.窗体控制ToolStripMenuItem, Me.ToolStripSeparator8, Me.关闭设置ToolStripMenuItem, Me.关于随我ToolStripMenuItem, Me.ToolStripSeparator9})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(135, 326)
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(131, 6)
        '
        'DakToolStripMenuItem
        '
        Me.DakToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DakToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.DakToolStripMenuItem.Image = CType(resources.GetObject("DakToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DakToolStripMenuItem.Name = "DakToolStripMenuItem"
        Me.DakToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.DakToolStripMenuItem.Text = "打开文件"
        '
        '打开URLToolStripMenuItem
        '
        Me.打开URLToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.打开URLToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.打开URLToolStripMenuItem.Image = CType(resources.GetObject("打开URLToolStripMenuItem.Image"), System.Drawing.Image)
        Me.打开URLToolStripMenuItem.Name = "打开URLToolStripMenuItem"
        Me.打开URLToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.打开URLToolStripMenuItem.Text = "打开URL"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(131, 6)
        '
        '列表控制ToolStripMenuItem
        '
        Me.列表控制ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.列表控制ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示列表ToolStripMenuItem, Me.关闭列表ToolStripMenuItem})
        Me.列表控制ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.列表控制ToolStripMenuItem.Image = CType(resources.GetObject("列表控制ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.列表控制ToolStripMenuItem.Name = "列表控制ToolStripMenuItem"
        Me.列表控制ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.列表控制ToolStripMenuItem.Text = "列表控制"
        '
        '显示列表ToolStripMenuItem
        '
        Me.显示列表ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.显示列表ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.显示列表ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.显示列表ToolStripMenuItem.Name = "显示列表ToolStripMenuItem"
        Me.显示列表ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.显示列表ToolStripMenuItem.Text = "显示列表"
        '
        '关闭列表ToolStripMenuItem
        '
        Me.关闭列表ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.关闭列表ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.关闭列表ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.关闭列表ToolStripMenuItem.Name = "关闭列表ToolStripMenuItem"
        Me.关闭列表ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.关闭列表ToolStripMenuItem.Text = "关闭列表"
        Me.关闭列表ToolStripMenuItem.Visible = False
        '
        '歌词控制ToolStripMenuItem
        '
        Me.歌词控制ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.歌词控制ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示窗口歌词ToolStripMenuItem, Me.关闭窗口歌词ToolStripMenuItem, Me.制作歌词ToolStripMenuItem})
        Me.歌词控制ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.歌词控制ToolStripMenuItem.Image = My.Resources.Resources.lrc小
        Me.歌词控制ToolStripMenuItem.Name = "歌词控制ToolStripMenuItem"
        Me.歌词控制ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.歌词控制ToolStripMenuItem.Text = "歌词控制"
        '
        '显示窗口歌词ToolStripMenuItem
        '
        Me.显示窗口歌词ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.显示窗口歌词ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.显示窗口歌词ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.显示窗口歌词ToolStripMenuItem.Name = "显示窗口歌词ToolStripMenuItem"
        Me.显示窗口歌词ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.显示窗口歌词ToolStripMenuItem.Text = "显示歌词"
        '
        '关闭窗口歌词ToolStripMenuItem
        '
        Me.关闭窗口歌词ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.关闭窗口歌词ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.关闭窗口歌词ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.关闭窗口歌词ToolStripMenuItem.Name = "关闭窗口歌词ToolStripMenuItem"
        Me.关闭窗口歌词ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.关闭窗口歌词ToolStripMenuItem.Text = "关闭歌词"
        Me.关闭窗口歌词ToolStripMenuItem.Visible = False
        '
        '制作歌词ToolStripMenuItem
        '
        Me.制作歌词ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.制作歌词ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.制作歌词ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.制作歌词ToolStripMenuItem.Name = "制作歌词ToolStripMenuItem"
        Me.制作歌词ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.制作歌词ToolStripMenuItem.Text = "制作歌词"
        '
        '循环模式ToolStripMenuItem
        '
        Me.循环模式ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.循环模式ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.不循环ToolStripMenuItem, Me.单曲循环ToolStripMenuItem, Me.列表播放ToolStripMenuItem, Me.列表循环ToolStripMenuItem})
        Me.循环模式ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.循环模式ToolStripMenuItem.Image = My.Resources.Resources.循环小
        Me.循环模式ToolStripMenuItem.Name = "循环模式ToolStripMenuItem"
        Me.循环模式ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.循环模式ToolStripMenuItem.Text = "循环模式"
        '
        '不循环ToolStripMenuItem
        '
        Me.不循环ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.不循环ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.不循环ToolStripMenuItem.Name = "不循环ToolStripMenuItem"
        Me.不循环ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.不循环ToolStripMenuItem.Text = "不再循环"
        '
        '单曲循环ToolStripMenuItem
        '
        Me.单曲循环ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.单曲循环ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.单曲循环ToolStripMenuItem.Name = "单曲循环ToolStripMenuItem"
        Me.单曲循环ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.单曲循环ToolStripMenuItem.Text = "单曲循环"
        '
        '列表播放ToolStripMenuItem
        '
        Me.列表播放ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.列表播放ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.列表播放ToolStripMenuItem.Name = "列表播放ToolStripMenuItem"
        Me.列表播放ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.列表播放ToolStripMenuItem.Text = "顺序播放"
        '
        '列表循环ToolStripMenuItem
        '
        Me.列表循环ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.列表循环ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.列表循环ToolStripMenuItem.Name = "列表循环ToolStripMenuItem"
        Me.列表循环ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.列表循环ToolStripMenuItem.Text = "列表循环"
        '
        '播放控制ToolStripMenuItem
        '
        Me.播放控制ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.播放控制ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.播放ToolStripMenuItem, Me.暂停ToolStripMenuItem, Me.上一曲ToolStripMenuItem, Me.下一曲ToolStripMenuItem, Me.停止ToolStripMenuItem})
        Me.播放控制ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.播放控制ToolStripMenuItem.Image = My.Resources.Resources.播放小
        Me.播放控制ToolStripMenuItem.Name = "播放控制ToolStripMenuItem"
        Me.播放控制ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.播放控制ToolStripMenuItem.Text = "播放控制"
        '
        '播放ToolStripMenuItem
        '
        Me.播放ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.播放ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.播放ToolStripMenuItem.Image = My.Resources.Resources.播放小
        Me.播放ToolStripMenuItem.Name = "播放ToolStripMenuItem"
        Me.播放ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.播放ToolStripMenuItem.Text = "播放"
        '
        '暂停ToolStripMenuItem
        '
        Me.暂停ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.暂停ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.暂停ToolStripMenuItem.Image = My.Resources.Resources.暂停小
        Me.暂停ToolStripMenuItem.Name = "暂停ToolStripMenuItem"
        Me.暂停ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.暂停ToolStripMenuItem.Text = "暂停"
        '
        '上一曲ToolStripMenuItem
        '
        Me.上一曲ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.上一曲ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.上一曲ToolStripMenuItem.Enabled = False
        Me.上一曲ToolStripMenuItem.Image = My.Resources.Resources.上一小
        Me.上一曲ToolStripMenuItem.Name = "上一曲ToolStripMenuItem"
        Me.上一曲ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.上一曲ToolStripMenuItem.Text = "上一曲"
        '
        '下一曲ToolStripMenuItem
        '
        Me.下一曲ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.下一曲ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.下一曲ToolStripMenuItem.Enabled = False
        Me.下一曲ToolStripMenuItem.Image = My.Resources.Resources.下一小
        Me.下一曲ToolStripMenuItem.Name = "下一曲ToolStripMenuItem"
        Me.下一曲ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.下一曲ToolStripMenuItem.Text = "下一曲"
        '
        '停止ToolStripMenuItem
        '
        Me.停止ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.停止ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.停止ToolStripMenuItem.Enabled = False
        Me.停止ToolStripMenuItem.Image = My.Resources.Resources.停止小
        Me.停止ToolStripMenuItem.Name = "停止ToolStripMenuItem"
        Me.停止ToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.停止ToolStripMenuItem.Text = "停止"
        '
        '声音控制ToolStripMenuItem
        '
        Me.声音控制ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.声音控制ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.增加音量ToolStripMenuItem, Me.降低音量ToolStripMenuItem, Me.静音ToolStripMenuItem, Me.取消静音ToolStripMenuItem})
        Me.声音控制ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.声音控制ToolStripMenuItem.Image = My.Resources.Resources.声音小
        Me.声音控制ToolStripMenuItem.Name = "声音控制ToolStripMenuItem"
        Me.声音控制ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.声音控制ToolStripMenuItem.Text = "声音控制"
        '
        '增加音量ToolStripMenuItem
        '
        Me.增加音量ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.增加音量ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.增加音量ToolStripMenuItem.Name = "增加音量ToolStripMenuItem"
        Me.增加音量ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.增加音量ToolStripMenuItem.Text = "增加音量"
        '
        '降低音量ToolStripMenuItem
        '
        Me.降低音量ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.降低音量ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.降低音量ToolStripMenuItem.Name = "降低音量ToolStripMenuItem"
        Me.降低音量ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.降低音量ToolStripMenuItem.Text = "降低音量"
        '
        '静音ToolStripMenuItem
        '
        Me.静音ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.静音ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.静音ToolStripMenuItem.Name = "静音ToolStripMenuItem"
        Me.静音ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.静音ToolStripMenuItem.Text = "静音"
        '
        '取消静音ToolStripMenuItem
        '
        Me.取消静音ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.取消静音ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.取消静音ToolStripMenuItem.Name = "取消静音ToolStripMenuItem"
        Me.取消静音ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.取消静音ToolStripMenuItem.Text = "取消静音"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(131, 6)
        '
        '查找歌曲ToolStripMenuItem
        '
        Me.查找歌曲ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.查找歌曲ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.高级查找ToolStripMenuItem, Me.网上搜歌ToolStripMenuItem, Me.网络浏览ToolStripMenuItem})
        Me.查找歌曲ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.查找歌曲ToolStripMenuItem.Image = My.Resources.Resources.查找小
        Me.查找歌曲ToolStripMenuItem.Name = "查找歌曲ToolStripMenuItem"
        Me.查找歌曲ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.查找歌曲ToolStripMenuItem.Text = "查找歌曲"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem1.Text = "本地查找"
        '
        '高级查找ToolStripMenuItem
        '
        Me.高级查找ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.高级查找ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.高级查找ToolStripMenuItem.Name = "高级查找ToolStripMenuItem"
        Me.高级查找ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.高级查找ToolStripMenuItem.Text = "高级查找"
        '
        '网上搜歌ToolStripMenuItem
        '
        Me.网上搜歌ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.网上搜歌ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.网上搜歌ToolStripMenuItem.Name = "网上搜歌ToolStripMenuItem"
        Me.网上搜歌ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.网上搜歌ToolStripMenuItem.Text = "网上搜歌"
        '
        '网络浏览ToolStripMenuItem
        '
        Me.网络浏览ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.网络浏览ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.网络浏览ToolStripMenuItem.Name = "网络浏览ToolStripMenuItem"
        Me.网络浏览ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.网络浏览ToolStripMenuItem.Text = "网络浏览"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(131, 6)
        '
        '窗口模式ToolStripMenuItem
        '
        Me.窗口模式ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.窗口模式ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.正常模式ToolStripMenuItem, Me.迷你模式ToolStripMenuItem})
        Me.窗口模式ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.窗口模式ToolStripMenuItem.Image = My.Resources.Resources.模式小1
        Me.窗口模式ToolStripMenuItem.Name = "窗口模式ToolStripMenuItem"
        Me.窗口模式ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.窗口模式ToolStripMenuItem.Text = "窗体模式"
        '
        '正常模式ToolStripMenuItem
        '
        Me.正常模式ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.正常模式ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.正常模式ToolStripMenuItem.Name = "正常模式ToolStripMenuItem"
        Me.正常模式ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.正常模式ToolStripMenuItem.Text = "正常模式"
        '
        '迷你模式ToolStripMenuItem
        '
        Me.迷你模式ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.迷你模式ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.迷你模式ToolStripMenuItem.Name = "迷你模式ToolStripMenuItem"
        Me.迷你模式ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.迷你模式ToolStripMenuItem.Text = "迷你模式"
        '
        '窗体透明度ToolStripMenuItem
        '
        Me.窗体透明度ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.窗体透明度ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.不透明ToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.完全透明ToolStripMenuItem})
        Me.窗体透明度ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.窗体透明度ToolStripMenuItem.Image = My.Resources.Resources.透明小
        Me.窗体透明度ToolStripMenuItem.Name = "窗体透明度ToolStripMenuItem"
        Me.窗体透明度ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.窗体透明度ToolStripMenuItem.Text = "窗体透明度"
        '
        '不透明ToolStripMenuItem
        '
        Me.不透明ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.不透明ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.不透明ToolStripMenuItem.Name = "不透明ToolStripMenuItem"
        Me.不透明ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.不透明ToolStripMenuItem.Text = "不透明"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem2.BackgroundImage = My.Resources.Resources.新建图片7
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem2.Text = "10%"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem3.BackgroundImage = My.Resources.Resources.新建图片7
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem3.Text = "20%"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem4.BackgroundImage = My.Resources.Resources.新建图片7
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem4.Text = "50%"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem5.BackgroundImage = My.Resources.Resources.新建图片7
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem5.Text = "80%"
        '
        '完全透明ToolStripMenuItem
        '
        Me.完全透明ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.完全透明ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.完全透明ToolStripMenuItem.Name = "完全透明ToolStripMenuItem"
        Me.完全透明ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.完全透明ToolStripMenuItem.Text = "完全透明"
        '
        '窗体控制ToolStripMenuItem
        '
        Me.窗体控制ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.窗体控制ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.最小化ToolStripMenuItem, Me.关闭ToolStripMenuItem, Me.置顶ToolStripMenuItem, Me.取消置顶ToolStripMenuItem})
        Me.窗体控制ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.窗体控制ToolStripMenuItem.Image = My.Resources.Resources.模式小
        Me.窗体控制ToolStripMenuItem.Name = "窗体控制ToolStripMenuItem"
        Me.窗体控制ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.窗体控制ToolStripMenuItem.Text = "窗体控制"
        '
        '最小化ToolStripMenuItem
        '
        Me.最小化ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.最小化ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.最小化ToolStripMenuItem.Name = "最小化ToolStripMenuItem"
        Me.最小化ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.最小化ToolStripMenuItem.Text = "最小化"
        '
        '关闭ToolStripMenuItem
        '
        Me.关闭ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.关闭ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.关闭ToolStripMenuItem.Name = "关闭ToolStripMenuItem"
        Me.关闭ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.关闭ToolStripMenuItem.Text = "关闭"
        '
        '置顶ToolStripMenuItem
        '
        Me.置顶ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.置顶ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.置顶ToolStripMenuItem.Name = "置顶ToolStripMenuItem"
        Me.置顶ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.置顶ToolStripMenuItem.Text = "置顶"
        '
        '取消置顶ToolStripMenuItem
        '
        Me.取消置顶ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.取消置顶ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.取消置顶ToolStripMenuItem.Name = "取消置顶ToolStripMenuItem"
        Me.取消置顶ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.取消置顶ToolStripMenuItem.Text = "取消置顶"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(131, 6)
        '
        '关闭设置ToolStripMenuItem
        '
        Me.关闭设置ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.关闭设置ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.关闭设置ToolStripMenuItem.Image = My.Resources.Resources.设置
        Me.关闭设置ToolStripMenuItem.Name = "关闭设置ToolStripMenuItem"
        Me.关闭设置ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.关闭设置ToolStripMenuItem.Text = "关闭设置"
        '
        '关于随我ToolStripMenuItem
        '
        Me.关于随我ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.关于随我ToolStripMenuItem.ForeColor = System.Drawing.Color.Fuchsia
        Me.关于随我ToolStripMenuItem.Image = My.Resources.Resources.关于
        Me.关于随我ToolStripMenuItem.Name = "关于随我ToolStripMenuItem"
        Me.关于随我ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.关于随我ToolStripMenuItem.Text = "关于随我"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(131, 6)
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TrackBar1.LargeChange = 2
        Me.TrackBar1.Location = New System.Drawing.Point(215, 181)
        Me.TrackBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(91, 17)
        Me.TrackBar1.TabIndex = 12
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip1.SetToolTip(Me.TrackBar1, "音量调节")
        Me.TrackBar1.Value = 30
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(161, 394)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(143, 39)
        Me.AxWindowsMediaPlayer1.TabIndex = 27
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TrackBar3.Location = New System.Drawing.Point(2, 181)
        Me.TrackBar3.Margin = New System.Windows.Forms.Padding(2)
        Me.TrackBar3.Maximum = 1000
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(215, 17)
        Me.TrackBar3.TabIndex = 28
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip1.SetToolTip(Me.TrackBar3, "播放进度")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label17.Location = New System.Drawing.Point(4, 162)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.MinimumSize = New System.Drawing.Size(48, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 17)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "00:00"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(4, 25)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.MinimumSize = New System.Drawing.Size(35, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 12)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "00:00"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(204, 263)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(76, 121)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(5, 59)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "列表"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(5, 42)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "顺"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(4, 20)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "单"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(190, 25)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 12)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "00:00"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(12, 228)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton6.TabIndex = 44
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(34, 283)
        Me.CheckedListBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(120, 84)
        Me.CheckedListBox1.TabIndex = 46
        '
        'CheckedListBox2
        '
        Me.CheckedListBox2.FormattingEnabled = True
        Me.CheckedListBox2.Location = New System.Drawing.Point(448, 115)
        Me.CheckedListBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox2.Size = New System.Drawing.Size(120, 84)
        Me.CheckedListBox2.TabIndex = 47
        '
        'CheckedListBox3
        '
        Me.CheckedListBox3.FormattingEnabled = True
        Me.CheckedListBox3.Location = New System.Drawing.Point(448, 115)
        Me.CheckedListBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckedListBox3.Name = "CheckedListBox3"
        Me.CheckedListBox3.Size = New System.Drawing.Size(120, 84)
        Me.CheckedListBox3.TabIndex = 48
        '
        'SaveFileDialog1
        '
        '
        'Button9
        '
        Me.Button9.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button9.Location = New System.Drawing.Point(192, 239)
        Me.Button9.Margin = New System.Windows.Forms.Padding(2)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(92, 20)
        Me.Button9.TabIndex = 49
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(29, 228)
        Me.TrackBar4.Margin = New System.Windows.Forms.Padding(2)
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar4.TabIndex = 51
        '
        'Timer4
        '
        Me.Timer4.Interval = 800
        '
        'Timer5
        '
        Me.Timer5.Interval = 600
        '
        'Timer6
        '
        Me.Timer6.Interval = 12000
        '
        'Timer8
        '
        Me.Timer8.Interval = 8000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip3
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "随我"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.AutoSize = False
        Me.ContextMenuStrip3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ContextMenuStrip3.BackgroundImage = My.Resources.Resources.新建图片7
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打开ToolStripMenuItem, Me.打开文件ToolStripMenuItem, Me.显示歌词ToolStripMenuItem, Me.关闭歌词ToolStripMenuItem, Me.显示列表ToolStripMenuItem1, Me.关闭列表ToolStripMenuItem1, Me.ToolStripSeparator1, Me.上一曲ToolStripMenuItem1, Me.歌名ToolStripMenuItem, Me.ToolStripSeparator2, Me.播放ToolStripMenuItem1, Me.暂停ToolStripMenuItem1, Me.ToolStripComboBox1, Me.停止ToolStripMenuItem1, Me.ToolStripSeparator3, Me.下一曲ToolStripMenuItem1, Me.歌名ToolStripMenuItem1, Me.ToolStripSeparator4, Me.静音ToolStripMenuItem1, Me.取消静音ToolStripMenuItem1, Me.查找ToolStripMenuItem, Me.退出ToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(150, 305)
        '
        '打开ToolStripMenuItem
        '
        Me.打开ToolStripMenuItem.AutoSize = False
        Me.打开ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.打开ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.打开ToolStripMenuItem.Image = My.Resources.Resources.随我小
        Me.打开ToolStripMenuItem.Name = "打开ToolStripMenuItem"
        Me.打开ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.打开ToolStripMenuItem.Text = "打开播放器"
        '
        '打开文件ToolStripMenuItem
        '
        Me.打开文件ToolStripMenuItem.AutoSize = False
        Me.打开文件ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.打开文件ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.打开文件ToolStripMenuItem.Image = My.Resources.Resources.打开小
        Me.打开文件ToolStripMenuItem.Name = "打开文件ToolStripMenuItem"
        Me.打开文件ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.打开文件ToolStripMenuItem.Text = "打开文件"
        '
        '显示歌词ToolStripMenuItem
        '
        Me.显示歌词ToolStripMenuItem.AutoSize = False
        Me.显示歌词ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.显示歌词ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.显示歌词ToolStripMenuItem.Image = My.Resources.Resources.lrc小
        Me.显示歌词ToolStripMenuItem.Name = "显示歌词ToolStripMenuItem"
        Me.显示歌词ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.显示歌词ToolStripMenuItem.Text = "显示歌词"
        '
        '关闭歌词ToolStripMenuItem
        '
        Me.关闭歌词ToolStripMenuItem.AutoSize = False
        Me.关闭歌词ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.关闭歌词ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.关闭歌词ToolStripMenuItem.Image = My.Resources.Resources.lrc小
        Me.关闭歌词ToolStripMenuItem.Name = "关闭歌词ToolStripMenuItem"
        Me.关闭歌词ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.关闭歌词ToolStripMenuItem.Text = "关闭歌词"
        Me.关闭歌词ToolStripMenuItem.Visible = False
        '
        '显示列表ToolStripMenuItem1
        '
        Me.显示列表ToolStripMenuItem1.AutoSize = False
        Me.显示列表ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.显示列表ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.显示列表ToolStripMenuItem1.Image = My.Resources.Resources.列表小
        Me.显示列表ToolStripMenuItem1.Name = "显示列表ToolStripMenuItem1"
        Me.显示列表ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.显示列表ToolStripMenuItem1.Text = "显示列表"
        '
        '关闭列表ToolStripMenuItem1
        '
        Me.关闭列表ToolStripMenuItem1.AutoSize = False
        Me.关闭列表ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.关闭列表ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.关闭列表ToolStripMenuItem1.Image = My.Resources.Resources.列表小
        Me.关闭列表ToolStripMenuItem1.Name = "关闭列表ToolStripMenuItem1"
        Me.关闭列表ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.关闭列表ToolStripMenuItem1.Text = "关闭列表"
        Me.关闭列表ToolStripMenuItem1.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(146, 6)
        '
        '上一曲ToolStripMenuItem1
        '
        Me.上一曲ToolStripMenuItem1.AutoSize = False
        Me.上一曲ToolStripMenuItem1.AutoToolTip = True
        Me.上一曲ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.上一曲ToolStripMenuItem1.Enabled = False
        Me.上一曲ToolStripMenuItem1.ForeColor = System.Drawing.Color.Cyan
        Me.上一曲ToolStripMenuItem1.Image = My.Resources.Resources.上一小
        Me.上一曲ToolStripMenuItem1.Name = "上一曲ToolStripMenuItem1"
        Me.上一曲ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.上一曲ToolStripMenuItem1.Text = "   上一曲┩"
        '
        '歌名ToolStripMenuItem
        '
        Me.歌名ToolStripMenuItem.AutoSize = False
        Me.歌名ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.歌名ToolStripMenuItem.ForeColor = System.Drawing.Color.Cyan
        Me.歌名ToolStripMenuItem.Image = My.Resources.Resources.下面
        Me.歌名ToolStripMenuItem.Name = "歌名ToolStripMenuItem"
        Me.歌名ToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.歌名ToolStripMenuItem.Text = "歌名"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(146, 6)
        '
        '播放ToolStripMenuItem1
        '
        Me.播放ToolStripMenuItem1.AutoSize = False
        Me.播放ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.播放ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.播放ToolStripMenuItem1.Image = My.Resources.Resources.播放小
        Me.播放ToolStripMenuItem1.Name = "播放ToolStripMenuItem1"
        Me.播放ToolStripMenuItem1.ShowShortcutKeys = False
        Me.播放ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.播放ToolStripMenuItem1.Text = "播放"
        '
        '暂停ToolStripMenuItem1
        '
        Me.暂停ToolStripMenuItem1.AutoSize = False
        Me.暂停ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.暂停ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.暂停ToolStripMenuItem1.Image = My.Resources.Resources.暂停小
        Me.暂停ToolStripMenuItem1.Name = "暂停ToolStripMenuItem1"
        Me.暂停ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.暂停ToolStripMenuItem1.Text = "暂停"
        Me.暂停ToolStripMenuItem1.Visible = False
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.AutoSize = False
        Me.ToolStripComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripComboBox1.ForeColor = System.Drawing.Color.Fuchsia
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(105, 22)
        '
        '停止ToolStripMenuItem1
        '
        Me.停止ToolStripMenuItem1.AutoSize = False
        Me.停止ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.停止ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.停止ToolStripMenuItem1.Enabled = False
        Me.停止ToolStripMenuItem1.Image = My.Resources.Resources.停止小
        Me.停止ToolStripMenuItem1.Name = "停止ToolStripMenuItem1"
        Me.停止ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.停止ToolStripMenuItem1.Text = "停止"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(146, 6)
        '
        '下一曲ToolStripMenuItem1
        '
        Me.下一曲ToolStripMenuItem1.AutoSize = False
        Me.下一曲ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.下一曲ToolStripMenuItem1.Enabled = False
        Me.下一曲ToolStripMenuItem1.ForeColor = System.Drawing.Color.Cyan
        Me.下一曲ToolStripMenuItem1.Image = My.Resources.Resources.下一小
        Me.下一曲ToolStripMenuItem1.Name = "下一曲ToolStripMenuItem1"
        Me.下一曲ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.下一曲ToolStripMenuItem1.Text = "   下一曲┩"
        '
        '歌名ToolStripMenuItem1
        '
        Me.歌名ToolStripMenuItem1.AutoSize = False
        Me.歌名ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.歌名ToolStripMenuItem1.ForeColor = System.Drawing.Color.Cyan
        Me.歌名ToolStripMenuItem1.Image = My.Resources.Resources.下面
        Me.歌名ToolStripMenuItem1.Name = "歌名ToolStripMenuItem1"
        Me.歌名ToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.歌名ToolStripMenuItem1.Text = "歌名"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(146, 6)
        '
        '静音ToolStripMenuItem1
        '
        Me.静音ToolStripMenuItem1.AutoSize = False
        Me.静音ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.静音ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.静音ToolStripMenuItem1.Image = My.Resources.Resources.静音小
        Me.静音ToolStripMenuItem1.Name = "静音ToolStripMenuItem1"
        Me.静音ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.静音ToolStripMenuItem1.Text = "静音"
        '
        '取消静音ToolStripMenuItem1
        '
        Me.取消静音ToolStripMenuItem1.AutoSize = False
        Me.取消静音ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.取消静音ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.取消静音ToolStripMenuItem1.Image = My.Resources.Resources.静音2
        Me.取消静音ToolStripMenuItem1.Name = "取消静音ToolStripMenuItem1"
        Me.取消静音ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.取消静音ToolStripMenuItem1.Text = "取消静音"
        Me.取消静音ToolStripMenuItem1.Visible = False
        '
        '查找ToolStripMenuItem
        '
        Me.查找ToolStripMenuItem.AutoSize = False
        Me.查找ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.查找ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.查找ToolStripMenuItem.Image = My.Resources.Resources.查找小
        Me.查找ToolStripMenuItem.Name = "查找ToolStripMenuItem"
        Me.查找ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.查找ToolStripMenuItem.Text = "查找"
        '
        '退出ToolStripMenuItem
        '
        Me.退出ToolStripMenuItem.AutoSize = False
        Me.退出ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.退出ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.退出ToolStripMenuItem.Image = My.Resources.Resources.关闭
        Me.退出ToolStripMenuItem.Name = "退出ToolStripMenuItem"
        Me.退出ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.退出ToolStripMenuItem.Text = "退出"
        '
        'TrackBar5
        '
        Me.TrackBar5.Location = New System.Drawing.Point(34, 246)
        Me.TrackBar5.Margin = New System.Windows.Forms.Padding(2)
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar5.TabIndex = 52
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton7.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton7.TabIndex = 54
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "RadioButton7"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(22, 47)
        Me.RadioButton8.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton8.TabIndex = 55
        Me.RadioButton8.Text = "RadioButton8"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(17, 68)
        Me.RadioButton9.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton9.TabIndex = 56
        Me.RadioButton9.Text = "RadioButton9"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'Timer9
        '
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Controls.Add(Me.RadioButton9)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 373)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(150, 100)
        Me.GroupBox2.TabIndex = 57
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources.截图
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripButton4, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripLabel2, Me.ToolStripDropDownButton1, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton21, Me.ToolStripButton3, Me.ToolStripButton11, Me.ToolStripButton5})
        Me.ToolStrip1.Location = New System.Drawing.Point(2, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(304, 25)
        Me.ToolStrip1.TabIndex = 58
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.Image = My.Resources.Resources.随我
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(22, 22)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.打开新
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "打开"
        Me.ToolStripButton4.Visible = False
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Enabled = False
        Me.ToolStripButton6.Image = My.Resources.Resources.上一个新
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "上一首"
        Me.ToolStripButton6.Visible = False
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.播放新0
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "播放"
        Me.ToolStripButton7.Visible = False
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = My.Resources.Resources.暂停新
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "暂停"
        Me.ToolStripButton8.Visible = False
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Enabled = False
        Me.ToolStripButton9.Image = My.Resources.Resources.下一新
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "下一首"
        Me.ToolStripButton9.Visible = False
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Enabled = False
        Me.ToolStripButton10.Image = My.Resources.Resources.停止小新
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "停止"
        Me.ToolStripButton10.Visible = False
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Fuchsia
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripLabel2.Text = "随我祝君天天开心！"
        Me.ToolStripLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.声音小新
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton1.Text = "声音控制"
        Me.ToolStripDropDownButton1.Visible = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.置顶新
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "置顶"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.取消置顶新
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "取消置顶"
        Me.ToolStripButton2.Visible = False
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.Image = My.Resources.Resources.最小化新
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton21.Text = "最小化到托盘"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.迷你新
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "迷你模式"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = My.Resources.Resources.正常新
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton11.Text = "正常模式"
        Me.ToolStripButton11.Visible = False
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.关闭新
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "关闭"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton13, Me.ToolStripButton14, Me.ToolStripButton15, Me.ToolStripButton16, Me.ToolStripButton17, Me.ToolStripButton18, Me.ToolStripLabel3, Me.ToolStripButton23, Me.ToolStripButton12, Me.ToolStripButton24, Me.ToolStripButton19, Me.ToolStripSplitButton1, Me.ToolStripButton20, Me.ToolStripButton22})
        Me.ToolStrip2.Location = New System.Drawing.Point(2, 196)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(304, 25)
        Me.ToolStrip2.TabIndex = 59
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.ForeColor = System.Drawing.Color.Cyan
        Me.ToolStripButton13.Image = My.Resources.Resources.打开大
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton13.Text = "打开"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Enabled = False
        Me.ToolStripButton14.ForeColor = System.Drawing.Color.Cyan
        Me.ToolStripButton14.Image = My.Resources.Resources.上一大
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton14.Text = "上一首"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.ForeColor = System.Drawing.Color.Cyan
        Me.ToolStripButton15.Image = My.Resources.Resources.播放大
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton15.Text = "播放"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = My.Resources.Resources.暂停大
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton16.Text = "暂停"
        Me.ToolStripButton16.Visible = False
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Enabled = False
        Me.ToolStripButton17.Image = My.Resources.Resources.下一大
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton17.Text = "下一首"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Enabled = False
        Me.ToolStripButton18.Image = My.Resources.Resources.停止大新
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton18.Text = "停止"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.AutoSize = False
        Me.ToolStripLabel3.Font = New System.Drawing.Font("华文行楷", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.Fuchsia
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel3.Text = "爱"
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.AutoSize = False
        Me.ToolStripButton23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton23.Font = New System.Drawing.Font("华文行楷", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripButton23.ForeColor = System.Drawing.Color.Lime
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton23.Text = "LRC"
        Me.ToolStripButton23.ToolTipText = "关闭歌词"
        Me.ToolStripButton23.Visible = False
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.AutoSize = False
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton12.Enabled = False
        Me.ToolStripButton12.Font = New System.Drawing.Font("华文行楷", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripButton12.ForeColor = System.Drawing.Color.Cyan
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton12.Text = "LRC"
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.AutoSize = False
        Me.ToolStripButton24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton24.Font = New System.Drawing.Font("华文行楷", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripButton24.ForeColor = System.Drawing.Color.Lime
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton24.Text = "list"
        Me.ToolStripButton24.ToolTipText = "关闭列表"
        Me.ToolStripButton24.Visible = False
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.AutoSize = False
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton19.Font = New System.Drawing.Font("华文行楷", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripButton19.ForeColor = System.Drawing.Color.Cyan
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(40, 22)
        Me.ToolStripButton19.Text = "list"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.单曲循环ToolStripMenuItem1, Me.顺序播放ToolStripMenuItem, Me.列表循环ToolStripMenuItem1, Me.不再循环ToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = My.Resources.Resources.循环新
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripSplitButton1.Text = "循环模式"
        '
        '单曲循环ToolStripMenuItem1
        '
        Me.单曲循环ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.单曲循环ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.单曲循环ToolStripMenuItem1.Image = My.Resources.Resources.单曲
        Me.单曲循环ToolStripMenuItem1.Name = "单曲循环ToolStripMenuItem1"
        Me.单曲循环ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.单曲循环ToolStripMenuItem1.Text = "单曲循环"
        '
        '顺序播放ToolStripMenuItem
        '
        Me.顺序播放ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.顺序播放ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.顺序播放ToolStripMenuItem.Image = My.Resources.Resources.顺序
        Me.顺序播放ToolStripMenuItem.Name = "顺序播放ToolStripMenuItem"
        Me.顺序播放ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.顺序播放ToolStripMenuItem.Text = "顺序播放"
        '
        '列表循环ToolStripMenuItem1
        '
        Me.列表循环ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.列表循环ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.新建图片7
        Me.列表循环ToolStripMenuItem1.Image = My.Resources.Resources.列表
        Me.列表循环ToolStripMenuItem1.Name = "列表循环ToolStripMenuItem1"
        Me.列表循环ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.列表循环ToolStripMenuItem1.Text = "列表循环"
        '
        '不再循环ToolStripMenuItem
        '
        Me.不再循环ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.不再循环ToolStripMenuItem.BackgroundImage = My.Resources.Resources.新建图片7
        Me.不再循环ToolStripMenuItem.Image = My.Resources.Resources.不循环
        Me.不再循环ToolStripMenuItem.Name = "不再循环ToolStripMenuItem"
        Me.不再循环ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.不再循环ToolStripMenuItem.Text = "不再循环"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton20.Image = My.Resources.Resources.静音大新1
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton20.Text = "单击静音"
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton22.Image = My.Resources.Resources.声音大新1
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton22.Text = "单击取消静音"
        Me.ToolStripButton22.Visible = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.BackgroundImage = My.Resources.Resources.截图
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(2, 221)
        Me.ToolStrip3.TabIndex = 60
        '
        'ToolStrip4
        '
        Me.ToolStrip4.AutoSize = False
        Me.ToolStrip4.BackgroundImage = My.Resources.Resources.截图
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolStrip4.Location = New System.Drawing.Point(304, 25)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(2, 171)
        Me.ToolStrip4.TabIndex = 61
        '
        'ToolStrip5
        '
        Me.ToolStrip5.AutoSize = False
        Me.ToolStrip5.BackgroundImage = My.Resources.Resources.截图
        Me.ToolStrip5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 221)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(306, 1)
        Me.ToolStrip5.TabIndex = 62
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(65, 249)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar2.TabIndex = 68
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.GroupBox3.Controls.Add(Me.RadioButton10)
        Me.GroupBox3.Location = New System.Drawing.Point(465, 228)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(108, 100)
        Me.GroupBox3.TabIndex = 69
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(6, 72)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(101, 16)
        Me.RadioButton11.TabIndex = 2
        Me.RadioButton11.Text = "RadioButton11"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(6, 50)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(101, 16)
        Me.RadioButton10.TabIndex = 1
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "RadioButton10"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Timer11
        '
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(167, 314)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "0"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton5)
        Me.GroupBox5.Location = New System.Drawing.Point(159, 384)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(116, 73)
        Me.GroupBox5.TabIndex = 73
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "GroupBox5"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(10, 36)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "RadioButton5"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Timer12
        '
        '
        'TrackBar6
        '
        Me.TrackBar6.Location = New System.Drawing.Point(185, 286)
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar6.TabIndex = 74
        '
        'TrackBar7
        '
        Me.TrackBar7.Location = New System.Drawing.Point(120, 353)
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(87, 45)
        Me.TrackBar7.TabIndex = 75
        '
        'TrackBar8
        '
        Me.TrackBar8.Location = New System.Drawing.Point(191, 344)
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar8.TabIndex = 76
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton4)
        Me.GroupBox4.Location = New System.Drawing.Point(301, 263)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(118, 100)
        Me.GroupBox4.TabIndex = 77
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GroupBox4"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(17, 34)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'ToolStrip6
        '
        Me.ToolStrip6.AutoSize = False
        Me.ToolStrip6.BackgroundImage = My.Resources.Resources.截图
        Me.ToolStrip6.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 193)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(306, 3)
        Me.ToolStrip6.TabIndex = 79
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(127, 278)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(157, 76)
        Me.ListBox1.TabIndex = 80
        '
        'Label2
        '
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(154, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 37)
        Me.Label2.TabIndex = 82
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.椰树
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.Button9
        Me.ClientSize = New System.Drawing.Size(306, 222)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.ToolStrip4)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TrackBar8)
        Me.Controls.Add(Me.TrackBar7)
        Me.Controls.Add(Me.TrackBar6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.TrackBar3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TrackBar5)
        Me.Controls.Add(Me.TrackBar4)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.CheckedListBox2)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.RadioButton6)
        Me.Controls.Add(Me.CheckedListBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.ToolStrip5)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "随我音乐"
        Me.ToolTip1.SetToolTip(Me, "随我音乐播放器")
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打开URLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 列表控制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 歌词控制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 循环模式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 不循环ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 单曲循环ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 列表播放ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 列表循环ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 播放控制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 声音控制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 增加音量ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 降低音量ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 静音ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 取消静音ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 查找歌曲ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 高级查找ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 网上搜歌ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 网络浏览ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 窗口模式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 正常模式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 迷你模式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 窗体透明度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 不透明ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 完全透明ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 窗体控制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 最小化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 置顶ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 取消置顶ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 关闭设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于随我ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 打开ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打开文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 上一曲ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 下一曲ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查找ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents 单曲循环ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 顺序播放ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 列表循环ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 不再循环ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class
