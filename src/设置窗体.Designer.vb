<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 设置窗体
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            NotifyIcon1.Visible = False
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(设置窗体))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.hourNum = New System.Windows.Forms.NumericUpDown
        Me.addButton = New System.Windows.Forms.Button
        Me.minNum = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.立即关机ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.立即重启ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.立即注销ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.立即锁定计算机ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.立即关闭显示器ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.立即取消关机ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.设置关机计划ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.最小化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退出程序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumRest = New System.Windows.Forms.NumericUpDown
        Me.NumPlay = New System.Windows.Forms.NumericUpDown
        Me.RestNum = New System.Windows.Forms.NumericUpDown
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.PlayNum = New System.Windows.Forms.NumericUpDown
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.HideCheck = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.autoCheck = New System.Windows.Forms.CheckBox
        Me.clearButton = New System.Windows.Forms.Button
        Me.delButton = New System.Windows.Forms.Button
        Me.delayTime = New System.Windows.Forms.NumericUpDown
        Me.secNum = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.canelButton = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ManCheck = New System.Windows.Forms.CheckBox
        Me.SysTimeCheck = New System.Windows.Forms.CheckBox
        Me.regCheck = New System.Windows.Forms.CheckBox
        Me.msg = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.hourNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumRest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RestNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.delayTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'hourNum
        '
        Me.hourNum.Location = New System.Drawing.Point(120, 130)
        Me.hourNum.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.hourNum.Name = "hourNum"
        Me.hourNum.Size = New System.Drawing.Size(34, 21)
        Me.hourNum.TabIndex = 0
        '
        'addButton
        '
        Me.addButton.Enabled = False
        Me.addButton.Location = New System.Drawing.Point(367, 160)
        Me.addButton.Name = "addButton"
        Me.addButton.Size = New System.Drawing.Size(71, 21)
        Me.addButton.TabIndex = 4
        Me.addButton.Text = "添加"
        Me.addButton.UseVisualStyleBackColor = True
        '
        'minNum
        '
        Me.minNum.Location = New System.Drawing.Point(170, 130)
        Me.minNum.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.minNum.Name = "minNum"
        Me.minNum.Size = New System.Drawing.Size(34, 21)
        Me.minNum.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(150, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = ":"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipText = "学生电脑管理软件"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "学生电脑管理软件"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.立即关机ToolStripMenuItem, Me.立即重启ToolStripMenuItem, Me.ToolStripMenuItem1, Me.立即注销ToolStripMenuItem, Me.立即锁定计算机ToolStripMenuItem, Me.立即关闭显示器ToolStripMenuItem, Me.ToolStripMenuItem2, Me.立即取消关机ToolStripMenuItem1, Me.设置关机计划ToolStripMenuItem, Me.最小化ToolStripMenuItem, Me.退出程序ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 214)
        '
        '立即关机ToolStripMenuItem
        '
        Me.立即关机ToolStripMenuItem.Image = Global.学生电脑管理软件.My.Resources.Resources.关闭
        Me.立即关机ToolStripMenuItem.Name = "立即关机ToolStripMenuItem"
        Me.立即关机ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.立即关机ToolStripMenuItem.Text = "立即关机"
        '
        '立即重启ToolStripMenuItem
        '
        Me.立即重启ToolStripMenuItem.Image = Global.学生电脑管理软件.My.Resources.Resources.重启
        Me.立即重启ToolStripMenuItem.Name = "立即重启ToolStripMenuItem"
        Me.立即重启ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.立即重启ToolStripMenuItem.Text = "立即重启"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(157, 6)
        '
        '立即注销ToolStripMenuItem
        '
        Me.立即注销ToolStripMenuItem.Image = Global.学生电脑管理软件.My.Resources.Resources.注销
        Me.立即注销ToolStripMenuItem.Name = "立即注销ToolStripMenuItem"
        Me.立即注销ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.立即注销ToolStripMenuItem.Text = "立即注销"
        '
        '立即锁定计算机ToolStripMenuItem
        '
        Me.立即锁定计算机ToolStripMenuItem.Image = Global.学生电脑管理软件.My.Resources.Resources.锁头
        Me.立即锁定计算机ToolStripMenuItem.Name = "立即锁定计算机ToolStripMenuItem"
        Me.立即锁定计算机ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.立即锁定计算机ToolStripMenuItem.Text = "立即锁定"
        '
        '立即关闭显示器ToolStripMenuItem
        '
        Me.立即关闭显示器ToolStripMenuItem.Image = Global.学生电脑管理软件.My.Resources.Resources.警告
        Me.立即关闭显示器ToolStripMenuItem.Name = "立即关闭显示器ToolStripMenuItem"
        Me.立即关闭显示器ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.立即关闭显示器ToolStripMenuItem.Text = "立即关闭显示器"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(157, 6)
        '
        '立即取消关机ToolStripMenuItem1
        '
        Me.立即取消关机ToolStripMenuItem1.Image = Global.学生电脑管理软件.My.Resources.Resources.取消
        Me.立即取消关机ToolStripMenuItem1.Name = "立即取消关机ToolStripMenuItem1"
        Me.立即取消关机ToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.立即取消关机ToolStripMenuItem1.Text = "立即取消关机"
        '
        '设置关机计划ToolStripMenuItem
        '
        Me.设置关机计划ToolStripMenuItem.Image = Global.学生电脑管理软件.My.Resources.Resources.界面
        Me.设置关机计划ToolStripMenuItem.Name = "设置关机计划ToolStripMenuItem"
        Me.设置关机计划ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.设置关机计划ToolStripMenuItem.Text = "设置关机"
        '
        '最小化ToolStripMenuItem
        '
        Me.最小化ToolStripMenuItem.Image = Global.学生电脑管理软件.My.Resources.Resources.最小化
        Me.最小化ToolStripMenuItem.Name = "最小化ToolStripMenuItem"
        Me.最小化ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.最小化ToolStripMenuItem.Text = "最小化"
        '
        '退出程序ToolStripMenuItem
        '
        Me.退出程序ToolStripMenuItem.Image = Global.学生电脑管理软件.My.Resources.Resources.关闭窗口
        Me.退出程序ToolStripMenuItem.Name = "退出程序ToolStripMenuItem"
        Me.退出程序ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.退出程序ToolStripMenuItem.Text = "退出程序"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"指定日期", "今天", "每天", "每周二", "每周六", "每周日", "每周三", "每周四", "每周五", "每周一", "每周一至周五"})
        Me.ComboBox1.Location = New System.Drawing.Point(10, 130)
        Me.ComboBox1.MaxDropDownItems = 15
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 20)
        Me.ComboBox1.TabIndex = 4
        Me.ComboBox1.Tag = ""
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(10, 179)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(350, 88)
        Me.ListBox1.TabIndex = 5
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"打开文件", "提醒信息", "打开网址", "注销用户", "关闭计算机", "关闭显示器", "锁定计算机", "重启计算机"})
        Me.ComboBox2.Location = New System.Drawing.Point(260, 130)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox2.TabIndex = 3
        Me.ComboBox2.Tag = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.NumRest)
        Me.GroupBox1.Controls.Add(Me.NumPlay)
        Me.GroupBox1.Controls.Add(Me.RestNum)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.PlayNum)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.HideCheck)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.autoCheck)
        Me.GroupBox1.Controls.Add(Me.clearButton)
        Me.GroupBox1.Controls.Add(Me.delButton)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.delayTime)
        Me.GroupBox1.Controls.Add(Me.secNum)
        Me.GroupBox1.Controls.Add(Me.minNum)
        Me.GroupBox1.Controls.Add(Me.addButton)
        Me.GroupBox1.Controls.Add(Me.hourNum)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(16, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 330)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "操作管理"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(367, 295)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(70, 29)
        Me.Button7.TabIndex = 32
        Me.Button7.Text = "忘记密码"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 304)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(347, 12)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "初始密码为123，如果不希望小孩玩电脑，可玩时间设置短即可。"
        '
        'NumRest
        '
        Me.NumRest.Enabled = False
        Me.NumRest.Location = New System.Drawing.Point(246, 78)
        Me.NumRest.Name = "NumRest"
        Me.NumRest.Size = New System.Drawing.Size(40, 21)
        Me.NumRest.TabIndex = 30
        Me.NumRest.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'NumPlay
        '
        Me.NumPlay.Enabled = False
        Me.NumPlay.Location = New System.Drawing.Point(140, 78)
        Me.NumPlay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumPlay.Name = "NumPlay"
        Me.NumPlay.Size = New System.Drawing.Size(40, 21)
        Me.NumPlay.TabIndex = 29
        Me.NumPlay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RestNum
        '
        Me.RestNum.Enabled = False
        Me.RestNum.Location = New System.Drawing.Point(212, 102)
        Me.RestNum.Name = "RestNum"
        Me.RestNum.Size = New System.Drawing.Size(40, 21)
        Me.RestNum.TabIndex = 28
        Me.RestNum.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(90, 51)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(140, 21)
        Me.TextBox7.TabIndex = 23
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(258, 26)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(30, 21)
        Me.TextBox8.TabIndex = 24
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(230, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 12)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "间隔      分钟"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(256, 54)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1.TabIndex = 9
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "作者微博"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(10, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "本次开启时间"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(10, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "上次关闭时间"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(90, 26)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(140, 21)
        Me.TextBox6.TabIndex = 22
        '
        'PlayNum
        '
        Me.PlayNum.Location = New System.Drawing.Point(104, 102)
        Me.PlayNum.Name = "PlayNum"
        Me.PlayNum.Size = New System.Drawing.Size(40, 21)
        Me.PlayNum.TabIndex = 20
        Me.PlayNum.Value = New Decimal(New Integer() {45, 0, 0, 0})
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Green
        Me.CheckBox2.Location = New System.Drawing.Point(10, 105)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(312, 16)
        Me.CheckBox2.TabIndex = 19
        Me.CheckBox2.Text = "周末可电脑玩        分钟，休息        分钟可开机"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(10, 80)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(348, 16)
        Me.CheckBox1.TabIndex = 17
        Me.CheckBox1.Text = "周一至周五可玩电脑        分钟，休息        分钟可开机"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Red
        Me.Button5.Location = New System.Drawing.Point(367, 235)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(71, 50)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = "退出管理"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(374, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "输入密码"
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Green
        Me.Button2.Location = New System.Drawing.Point(367, 135)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(71, 23)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "密码确认"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(367, 107)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox2.Size = New System.Drawing.Size(71, 21)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HideCheck
        '
        Me.HideCheck.AutoSize = True
        Me.HideCheck.Enabled = False
        Me.HideCheck.Location = New System.Drawing.Point(110, 274)
        Me.HideCheck.Name = "HideCheck"
        Me.HideCheck.Size = New System.Drawing.Size(96, 16)
        Me.HideCheck.TabIndex = 12
        Me.HideCheck.Text = "启动时最小化"
        Me.HideCheck.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Button1.Location = New System.Drawing.Point(300, 155)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 21)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "浏览"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(160, 155)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(135, 21)
        Me.TextBox1.TabIndex = 4
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(12, 155)
        Me.DateTimePicker1.MaxDate = New Date(2107, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker1.MinDate = New Date(2007, 4, 9, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(142, 21)
        Me.DateTimePicker1.TabIndex = 9
        Me.DateTimePicker1.Value = New Date(2007, 4, 9, 0, 0, 0, 0)
        '
        'autoCheck
        '
        Me.autoCheck.AutoSize = True
        Me.autoCheck.Checked = True
        Me.autoCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.autoCheck.Enabled = False
        Me.autoCheck.Location = New System.Drawing.Point(10, 274)
        Me.autoCheck.Name = "autoCheck"
        Me.autoCheck.Size = New System.Drawing.Size(96, 16)
        Me.autoCheck.TabIndex = 8
        Me.autoCheck.Text = "开机自动运行"
        Me.autoCheck.UseVisualStyleBackColor = False
        '
        'clearButton
        '
        Me.clearButton.Enabled = False
        Me.clearButton.Location = New System.Drawing.Point(367, 210)
        Me.clearButton.Name = "clearButton"
        Me.clearButton.Size = New System.Drawing.Size(71, 21)
        Me.clearButton.TabIndex = 6
        Me.clearButton.Text = "清除列表"
        Me.clearButton.UseVisualStyleBackColor = True
        '
        'delButton
        '
        Me.delButton.Enabled = False
        Me.delButton.Location = New System.Drawing.Point(367, 185)
        Me.delButton.Name = "delButton"
        Me.delButton.Size = New System.Drawing.Size(71, 21)
        Me.delButton.TabIndex = 6
        Me.delButton.Text = "删除"
        Me.delButton.UseVisualStyleBackColor = True
        '
        'delayTime
        '
        Me.delayTime.Location = New System.Drawing.Point(284, 270)
        Me.delayTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.delayTime.Name = "delayTime"
        Me.delayTime.Size = New System.Drawing.Size(35, 21)
        Me.delayTime.TabIndex = 3
        Me.delayTime.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'secNum
        '
        Me.secNum.Location = New System.Drawing.Point(220, 130)
        Me.secNum.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.secNum.Name = "secNum"
        Me.secNum.Size = New System.Drawing.Size(34, 21)
        Me.secNum.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(200, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = ":"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(217, 274)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "执行操作前  　   秒提示"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.HorizontalScrollbar = True
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Items.AddRange(New Object() {"1", "1", "1", "0", "1", "1", "1", "45", "30", "123", "60", "1", "15"})
        Me.ListBox2.Location = New System.Drawing.Point(450, 102)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(39, 172)
        Me.ListBox2.TabIndex = 24
        Me.ListBox2.Visible = False
        '
        'Button4
        '
        Me.Button4.AllowDrop = True
        Me.Button4.Location = New System.Drawing.Point(300, 475)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(61, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "修改确认"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'canelButton
        '
        Me.canelButton.Location = New System.Drawing.Point(420, 475)
        Me.canelButton.Name = "canelButton"
        Me.canelButton.Size = New System.Drawing.Size(40, 23)
        Me.canelButton.TabIndex = 6
        Me.canelButton.Text = "取消"
        Me.canelButton.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "所有文件|*.*"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.ManCheck)
        Me.GroupBox2.Controls.Add(Me.SysTimeCheck)
        Me.GroupBox2.Controls.Add(Me.regCheck)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 380)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(450, 46)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "禁止行为"
        '
        'ManCheck
        '
        Me.ManCheck.AutoSize = True
        Me.ManCheck.Checked = True
        Me.ManCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ManCheck.Enabled = False
        Me.ManCheck.Location = New System.Drawing.Point(140, 20)
        Me.ManCheck.Name = "ManCheck"
        Me.ManCheck.Size = New System.Drawing.Size(132, 16)
        Me.ManCheck.TabIndex = 2
        Me.ManCheck.Text = "禁止使用任务管理器"
        Me.ManCheck.UseVisualStyleBackColor = True
        '
        'SysTimeCheck
        '
        Me.SysTimeCheck.AutoSize = True
        Me.SysTimeCheck.Checked = True
        Me.SysTimeCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SysTimeCheck.Enabled = False
        Me.SysTimeCheck.Location = New System.Drawing.Point(290, 20)
        Me.SysTimeCheck.Name = "SysTimeCheck"
        Me.SysTimeCheck.Size = New System.Drawing.Size(120, 16)
        Me.SysTimeCheck.TabIndex = 1
        Me.SysTimeCheck.Text = "禁止更改系统时间"
        Me.SysTimeCheck.UseVisualStyleBackColor = True
        '
        'regCheck
        '
        Me.regCheck.AutoSize = True
        Me.regCheck.Checked = True
        Me.regCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.regCheck.Enabled = False
        Me.regCheck.Location = New System.Drawing.Point(18, 20)
        Me.regCheck.Name = "regCheck"
        Me.regCheck.Size = New System.Drawing.Size(108, 16)
        Me.regCheck.TabIndex = 0
        Me.regCheck.Text = "禁止使用注册表"
        Me.regCheck.UseVisualStyleBackColor = False
        '
        'msg
        '
        Me.msg.AutoSize = True
        Me.msg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.msg.Location = New System.Drawing.Point(16, 479)
        Me.msg.Name = "msg"
        Me.msg.Size = New System.Drawing.Size(59, 12)
        Me.msg.TabIndex = 8
        Me.msg.Text = "统计信息:"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 423)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(450, 46)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "密码修改"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(180, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "重复输入密码"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "输入修改密码"
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.ForeColor = System.Drawing.Color.Teal
        Me.Button3.Location = New System.Drawing.Point(348, 17)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "密码修改确认"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(262, 17)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(74, 21)
        Me.TextBox4.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(96, 17)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(74, 21)
        Me.TextBox3.TabIndex = 0
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(13, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 14)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "提示"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(366, 475)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(49, 23)
        Me.Button6.TabIndex = 25
        Me.Button6.Text = "最小化"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(353, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        '设置窗体
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(480, 508)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.msg)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.canelButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "设置窗体"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "学生电脑管理软件"
        CType(Me.hourNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumRest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RestNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.delayTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents hourNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents addButton As System.Windows.Forms.Button
    Friend WithEvents minNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents clearButton As System.Windows.Forms.Button
    Friend WithEvents delButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents delayTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents canelButton As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 退出程序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 立即取消关机ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置关机计划ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 最小化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents secNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HideCheck As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SysTimeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents regCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ManCheck As System.Windows.Forms.CheckBox
    Friend WithEvents msg As System.Windows.Forms.Label
    Friend WithEvents 立即关机ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 立即重启ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 立即锁定计算机ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 立即注销ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 立即关闭显示器ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents autoCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PlayNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RestNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumRest As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumPlay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button

End Class
