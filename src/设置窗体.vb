Imports System.Diagnostics.Process
Imports System.Math
Imports System.Media
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports Microsoft.Win32.RegistryKey
Public Class 设置窗体
    ''' <summary>
    ''' Saved schedule: ListBox1 entries joined by ";" in ItemsToStr, split back in StrToItems,
    ''' scanned on every Timer1 tick, and stored under registry value "time".
    ''' </summary>
    Dim shutTime As String
    ''' <summary>
    ''' Saved ListBox2 contents joined by ";" in CheckToStr. Positions are fixed: 0 weekday rule, 1
    ''' weekend rule, 2 autostart, 3 start hidden, 4 registry lock, 5 Task Manager lock, 6 clock
    ''' lock, 7 PlayNum, 8 RestNum, 9 password, 10 warning seconds, 11 NumPlay, 12 NumRest.
    ''' </summary>
    Dim checkBC As String
    ''' <summary>
    ''' Time the program last closed or exited, kept as text under "gjsj". Next start measures the
    ''' rest gap from it.
    ''' </summary>
    Dim shutSJ As String
    ''' <summary>
    ''' False when the saved "day" differs from today's date. StrToItems then drops entries that
    ''' start with "今天".
    ''' </summary>
    Dim IsToday As Boolean = True
    Dim firstShow As Boolean = True
    ''' <summary>
    ''' True only after Button4_Click applies a ticked SysTimeCheck. Load restores the checkbox but
    ''' not this flag.
    ''' </summary>
    Dim SysTime As Boolean = False
    Dim autoHide As Boolean = False
    Dim TotalData As New PerformanceCounter("Network Interface", "Bytes Total/sec", "MS TCP Loopback interface")
    ''' <summary>
    ''' Total CPU usage, read by updataMsg on each Timer1 tick.
    ''' </summary>
    Dim proTime As New PerformanceCounter("Processor", "% Processor Time", "_Total")
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Const WM_SYSCOMMAND = &H112
    Public Const SC_MONITORPOWER = &HF170

    Private Declare Function ShellExecute Lib "shell32.dll" _
    Alias "ShellExecuteA" (ByVal hWnd As Long, _
    ByVal lpOperation As String, ByVal lpFile As String, _
    ByVal lpParameters As String, ByVal lpDirectory As String, _
    ByVal nShowCmd As Long) As Long
    '将设置写入注册表
    Private Sub 设置窗体_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancelling the close keeps the form and its timers alive, so closing acts like hiding
        ' plus saving.
        e.Cancel = True '捕获窗体关闭时间
        ' Puts the numeric controls back to the values last stored in ListBox2, dropping unsaved
        ' edits.
        delayTime.Value = ListBox2.Items(10)
        PlayNum.Value = ListBox2.Items(7)
        ' Reloads ListBox1 from the saved shutTime, so schedule edits not applied with Button4 are
        ' lost. StrToCheck does the same for ListBox2.
        StrToItems()
        StrToCheck()
        Hide()
        meMiMa() '窗体关闭时重新加密
        updataMsg()
        ' The checkboxes are not reloaded, so their current ticks are copied into ListBox2 slots 0
        ' to 6 and saved below.
        If CheckBox1.Checked = True Then
            ListBox2.Items(0) = 1
        Else
            ListBox2.Items(0) = 0
        End If
        If CheckBox2.Checked = True Then
            ListBox2.Items(1) = 1
        Else
            ListBox2.Items(1) = 0
        End If
        If autoCheck.Checked = True Then
            ListBox2.Items(2) = 1 '开机运行
        Else
            ListBox2.Items(2) = 0
        End If
        If HideCheck.Checked = True Then
            ListBox2.Items(3) = 1 '启动时最小化
        Else
            ListBox2.Items(3) = 0
        End If
        If regCheck.Checked = True Then
            ListBox2.Items(4) = 1 '禁止注册表
        Else
            ListBox2.Items(4) = 0
        End If
        If ManCheck.Checked = True Then
            ListBox2.Items(5) = 1 '禁止任务管理器
        Else
            ListBox2.Items(5) = 0
        End If
        If SysTimeCheck.Checked = True Then
            ListBox2.Items(6) = 1 '禁止修改系统时间
        Else
            ListBox2.Items(6) = 0
        End If
        ' Records the close time. The next start uses the minutes since this moment to decide
        ' whether enough rest has passed.
        TextBox6.Text = Now() '把现在时间赋给上次关闭时间
        shutSJ = TextBox6.Text
        CheckToStr()
        writeReg() '把设置值写入注册表
    End Sub
    '从注册表读取设置
    Private Sub 设置窗体_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default choices for the day and action combos.
        ComboBox1.SelectedIndex = 2
        ComboBox2.SelectedIndex = 4
        ' Timer1 starts before the settings are read. shutTime stays Nothing until readReg sets
        ' it.
        Timer1.Start()
        ' Order matters: the strings must be loaded before the lists are rebuilt, and the lists
        ' rebuilt before slots 0 to 12 are indexed below. ListBox2 must hold at least 13 items
        ' here.
        readReg() '读取注册表设置
        StrToItems() '将注册表中的设置显示到设置项

        StrToCheck()

        ' A zero slot means never set. For example, a missing play time becomes 5 minutes and a
        ' missing warning becomes 30 seconds.
        If ListBox2.Items(7) = 0 Then ListBox2.Items(7) = 5 '播放时间
        If ListBox2.Items(10) = 0 Then ListBox2.Items(10) = 30 '关机前提示时间
        If ListBox2.Items(11) = 0 Then ListBox2.Items(11) = 1 '周一至周五播放时间
        If ListBox2.Items(12) = 0 Then ListBox2.Items(12) = 30 '周一至周五休息时间
        DateTimePicker1.Value = Today
        meMiMa() '设置界面初始化加密
        ' With no saved close time, a fixed past date is shown, so the rest-gap check below sees a
        ' large gap.
        If shutSJ = "" Then
            TextBox6.Text = "2017/7/9 21:22:25"
        Else
            TextBox6.Text = shutSJ
        End If
        TextBox7.Text = Now()

        '如果CheckBox1值为1，把打勾选项设为正确
        If ListBox2.Items(0) = 1 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        If ListBox2.Items(1) = 1 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If
        If ListBox2.Items(2) = 1 Then
            autoCheck.Checked = True
        Else
            autoCheck.Checked = False
        End If
        If ListBox2.Items(3) = 1 Then
            HideCheck.Checked = True
        Else
            HideCheck.Checked = False
        End If
        If ListBox2.Items(4) = 1 Then
            regCheck.Checked = True
        Else
            regCheck.Checked = False
        End If
        If ListBox2.Items(5) = 1 Then
            ManCheck.Checked = True
        Else
            ManCheck.Checked = False
        End If
        If ListBox2.Items(6) = 1 Then
            SysTimeCheck.Checked = True
        Else
            SysTimeCheck.Checked = False
        End If

        PlayNum.Value = ListBox2.Items(7)
        RestNum.Value = ListBox2.Items(8)
        delayTime.Value = ListBox2.Items(10)
        NumPlay.Value = ListBox2.Items(11)
        NumRest.Value = ListBox2.Items(12)
        ' Minutes are turned into seconds, because Timer3 and Timer5 count down one unit per tick.
        PlayTime = PlayNum.Value * 60 '现在允许玩电脑的总时间，秒
        playTwork = NumPlay.Value * 60
        ' The weekday and weekend rules each check the current day themselves, so at most one of
        ' them acts.
        If CheckBox1.Checked = True Then
            周一至周五不能开机()
        End If
        If CheckBox2.Checked = True Then
            周末管理电脑()
        End If
        ' Masks the password box.
        TextBox2.UseSystemPasswordChar = True
    End Sub
    '点击设置确认按钮，把结果写入注册表保存并启用设置
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The registry side effects run first. Then the control states are copied into ListBox2
        ' slots, which CheckToStr serializes for writeReg.
        If autoCheck.Checked = True Then
            创建开机自动运行()
        Else
            删除开机自动运行()
        End If
        If HideCheck.Checked = True Then
            ' Only the in-memory flag changes here. writeReg persists it as "autoHide".
            autoHide = True
        Else
            autoHide = False
        End If
        If regCheck.Checked = True Then
            禁止修改注册表()
        Else
            取消禁止修改注册表()
        End If
        If ManCheck.Checked = True Then
            禁止使用任务管理器()
        Else
            取消禁止使用任务管理器()
        End If
        If SysTimeCheck.Checked = True Then
            SysTime = True
        Else
            SysTime = False
        End If
        If CheckBox1.Checked = True Then
            ListBox2.Items(0) = 1
        Else
            ListBox2.Items(0) = 0
        End If
        If CheckBox2.Checked = True Then
            ListBox2.Items(1) = 1
        Else
            ListBox2.Items(1) = 0
        End If
        If autoCheck.Checked = True Then
            ListBox2.Items(2) = 1 '开机运行
        Else
            ListBox2.Items(2) = 0
        End If
        If HideCheck.Checked = True Then
            ListBox2.Items(3) = 1 '启动时最小化
        Else
            ListBox2.Items(3) = 0
        End If
        If regCheck.Checked = True Then
            ListBox2.Items(4) = 1 '禁止注册表
        Else
            ListBox2.Items(4) = 0
        End If
        If ManCheck.Checked = True Then
            ListBox2.Items(5) = 1 '禁止任务管理器
        Else
            ListBox2.Items(5) = 0
        End If
        If SysTimeCheck.Checked = True Then
            ListBox2.Items(6) = 1 '禁止修改系统时间
        Else
            ListBox2.Items(6) = 0
        End If
        ' Slots 7 to 12 hold the numeric limits. Slot 9, the password, is left as it is.
        ListBox2.Items(7) = PlayNum.Value       '一个休息间歇播放电脑时间
        ListBox2.Items(8) = RestNum.Value       '每隔多长时间才允许开机

        ListBox2.Items(10) = delayTime.Value '关机提前提示时间
        ListBox2.Items(11) = NumPlay.Value       '周一至周五一个休息间歇播放电脑时间
        ListBox2.Items(12) = NumRest.Value       '周一至周五每隔多长时间才允许开机
        ' Locks the editing controls again, so every further change needs the password in Button2.
        meMiMa() '设置修改完成后加密
        ItemsToStr() '将添加的文件写入注册表
        CheckToStr()
        ' writeReg also stamps "day" with today's date, so "今天" entries saved now survive until
        ' the date changes.
        writeReg()
    End Sub
    '取消更改，并加密
    Private Sub canelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles canelButton.Click
        ' Rebuilds ListBox1 from the last saved schedule. If nothing was saved, the list is left
        ' as it is.
        StrToItems()
        Hide()
        meMiMa()
    End Sub
    '从注册表读取设置
    Private Sub readReg()
        ' Any failure, such as a missing AutoShutdown key making key Nothing, falls into the Catch
        ' and resets to an empty schedule.
        Try
            Dim reg As Microsoft.Win32.RegistryKey
            Dim key As Microsoft.Win32.RegistryKey
            reg = Microsoft.Win32.Registry.LocalMachine
            key = reg.OpenSubKey("SOFTWARE\AutoShutdown")
            shutTime = key.GetValue("time") '读取关机时间设置
            checkBC = key.GetValue("check")
            shutSJ = key.GetValue("gjsj")
            ' The value was saved as text by writeReg and is turned back into a Boolean by VB's
            ' implicit conversion.
            autoHide = key.GetValue("autoHide") '读取启动时是否最小化的设置
            ' Compares the saved "day" with today's date in the same CStr date form that writeReg
            ' wrote.
            If CStr(Today()) <> key.GetValue("day") Then
                IsToday = False
            End If
        Catch ex As Exception
            shutTime = ""
            checkBC = ""
            shutSJ = ""
            IsToday = True
        End Try
    End Sub
    '将设置写入注册表
    Private Sub writeReg()
        Dim reg As Microsoft.Win32.RegistryKey
        Dim key As Microsoft.Win32.RegistryKey
        reg = Microsoft.Win32.Registry.LocalMachine
        ' CreateSubKey opens the key, creating it if missing, so saving works on the first run.
        key = reg.CreateSubKey("SOFTWARE\AutoShutdown")
        key.SetValue("time", shutTime)
        key.SetValue("check", checkBC)
        key.SetValue("gjsj", shutSJ)
        key.SetValue("day", CStr(Today()))
        key.SetValue("autoHide", autoHide)
        key.Close()
    End Sub
    '加密
    Private Sub meMiMa()
        ' Turns off every control that changes settings and hides ListBox2, which holds the
        ' password. Button2_Click turns the same controls back on.
        addButton.Enabled = False
        Button1.Enabled = False
        delButton.Enabled = False
        clearButton.Enabled = False
        regCheck.Enabled = False
        ManCheck.Enabled = False
        SysTimeCheck.Enabled = False
        autoCheck.Enabled = False
        HideCheck.Enabled = False
        Button3.Enabled = False
        Button7.Enabled = False
        ListBox2.Visible = False
        delayTime.Enabled = False
        PlayNum.Enabled = False
        RestNum.Enabled = False
        CheckBox2.Enabled = False
        CheckBox1.Enabled = False
        TextBox3.Enabled = False
        TextBox4.Enabled = False
        NumPlay.Enabled = False
        NumRest.Enabled = False
        ' Clears the new-password boxes so a typed password does not stay on screen after locking.
        TextBox3.Text = ""
        TextBox4.Text = ""
    End Sub
    '删除添加的预约项
    Private Sub delButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delButton.Click
        Dim i As Integer = ListBox1.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected. Removing only from ListBox1 has no effect
        ' on the schedule until Button4 saves it.
        If i <> -1 Then
            ListBox1.Items.RemoveAt(i)
        End If

    End Sub
    '隐藏窗体
    Private Sub 最小化ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最小化ToolStripMenuItem.Click
        If Visible = True Then
            ' Reloads the saved schedule before hiding, dropping unsaved edits just as Cancel
            ' does.
            StrToItems()
            Hide()
        End If
    End Sub
    Sub 创建开机自动运行()
        Dim reg As Microsoft.Win32.RegistryKey
        Dim key As Microsoft.Win32.RegistryKey  '注册表变量
        reg = Microsoft.Win32.Registry.LocalMachine
        ' Adds the executable path under the machine-wide Run key, so Windows starts the program
        ' at every user logon.
        key = reg.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run") '自动创建
        key.SetValue("定时自动关机", Application.ExecutablePath)  '设置开机自动运行
        key.Close()
    End Sub
    Sub 删除开机自动运行()
        Dim reg As Microsoft.Win32.RegistryKey
        Dim key As Microsoft.Win32.RegistryKey  '注册表变量
        reg = Microsoft.Win32.Registry.LocalMachine
        key = reg.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True) '打开目录
        ' With False as the second argument, no exception is thrown when the value is already
        ' absent.
        key.DeleteValue("定时自动关机", False) '删除关值
        key.Close()
    End Sub
    '周一至周五不能开机
    Private Sub 周一至周五不能开机()
        ' Weekday counts Sunday as 1, so 2 to 6 means Monday to Friday.
        If Weekday(Now()) > 1 And Weekday(Now()) < 7 Then
            ' TextBox6 holds the last close time and TextBox7 the time of this start. For example,
            ' 20:00 and 20:20 give 20 minutes.
            TextBox8.Text = DateDiff("n", TextBox6.Text, TextBox7.Text) '将日期差异以分钟表示
            ' The text and decimal values are compared through VB conversion. With NumRest set to
            ' 30, a 20-minute gap goes to Else.
            If TextBox8.Text > NumRest.Value Then
                playTwork = NumPlay.Value * 60 '计算工作日播放电脑时间
                ' The rest was long enough, so Timer5 counts the allowed seconds down.
                Timer5.Start()
            Else
                TextBox8.Text = DateDiff("n", TextBox6.Text, TextBox7.Text)
                ' The rest was too short. The warning countdown starts at once, and Timer4 shuts
                ' down when it reaches zero.
                lastTime = ListBox2.Items(10)
                取消窗体.Show()
                取消窗体.Label2.Text = "休息不到" & NumRest.Value & "分钟，不能开机！"
                Timer4.Start()
                ' Timer1 stops so scheduled actions cannot run while the forced shutdown counts
                ' down.
                Timer1.Stop()
                Hide()
            End If
        End If
    End Sub
    '周末管理电脑
    Private Sub 周末管理电脑()
        ' Sunday is 1 and Saturday is 7, the reverse of the weekday rule above.
        If Weekday(Now()) = 1 Or Weekday(Now()) = 7 Then
            TextBox8.Text = DateDiff("n", TextBox6.Text, TextBox7.Text) '将日期差异以分钟表示
            ' Same rest-gap test as the weekday rule, using RestNum. A long enough gap starts
            ' Timer3 with PlayNum minutes.
            If TextBox8.Text > (RestNum.Value) Then
                PlayTime = PlayNum.Value * 60 '计算周末播放电脑时间
                Timer3.Start()
            Else
                TextBox8.Text = DateDiff("n", TextBox6.Text, TextBox7.Text)
                lastTime = ListBox2.Items(10)
                取消窗体.Show()
                取消窗体.Label2.Text = "休息不到" & RestNum.Value & "分钟，不能开机！"
                Timer4.Start()
                Timer1.Stop()
                Hide()
            End If
        End If
    End Sub
    '定时关机的功能是通过定时器实现的，每秒都开一定时器
    '遍历关机表的每个选项，如果时间到，执行关机代码，显示关机提示窗体
    Dim shellText As String
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The Static locals keep their values between ticks. dt is the time the program expects,
        ' moved forward by the Stopwatch, which ignores changes to the system clock.
        Static dt As Date = Now
        Static elapsed As Stopwatch = Stopwatch.StartNew() '不随系统时间改变，定时器停下时也在走
        updataMsg()

        ' For example, dt is 10:00:00 and one tick passes, so dt becomes 10:00:01. If the user set
        ' the clock to 12:00:01, the gap is 7200 seconds and the clock is set back.
        dt = dt.Add(elapsed.Elapsed)
        elapsed.Restart()
        If SysTime Then
            If Abs((Now - dt).TotalSeconds) >= 1 Then
                Today = dt
                TimeOfDay = dt
            End If
        End If

        ' Resynchronizes with the system clock, so a change is undone only while SysTime is on.
        dt = Now

        If shutTime = "" Then
            Exit Sub
        Else
            Dim i As Integer
            ' Entries look like "每天,21:5:0,提醒信息[吃饭]". Split with limit 5 gives the day, hour,
            ' minute, second and the action, and the action keeps any commas it contains.
            Dim shutTimes() As String = shutTime.Split(";")
            Dim timeList() As String
            Dim t As Boolean = False
            For i = 0 To shutTimes.Length - 1
                timeList = shutTimes(i).Split(New Char() {","c, ":"c}, 5) '动作是第五项，其中的逗号不再分开
                ' If several entries match the same second, the last one decides the action.
                If IsTimeOut(timeList) Then '判断是否时间到
                    t = True
                    action = timeList(4) '获得动作
                End If
            Next
            If t Then
                ' Only the first four characters of the action are compared. For example, "关闭计算机"
                ' matches "关闭计算".
                Select Case Mid(action, 1, 4)
                    Case "关闭计算"
                        shellText = "shutdown -s -f -t 0" '关机
                    Case "重启计算"
                        shellText = "shutdown -r -f -t 0" '重启
                    Case "注销用户"
                        shellText = "shutdown -l -f -t 0"
                    Case "关闭显示"
                        ' Sends the monitor-power system command through this form's window
                        ' handle. It acts at once and leaves Timer1 running.
                        SendMessage(Handle.ToInt32, WM_SYSCOMMAND, _
                        SC_MONITORPOWER, 1)
                        Exit Sub
                    Case "锁定计算"
                        shellText = "rundll32.exe user32.dll, LockWorkStation" '锁定电脑
                    Case "打开文件"
                        ' Mid from character 6 with length Length-6 removes the four-character
                        ' label, the "[" and the trailing "]". For "打开文件[a]" the result is "a".
                        ' The full-width colon stored by addButton is turned back into ":".
                        Start(Mid(action, 6, action.Length - 6).Replace("：", ":"))
                        Exit Sub
                    Case "提醒信息"
                        ' The message text keeps the full-width characters that addButton put in.
                        MsgBox(Mid(action, 6, action.Length - 6), , "提醒信息")
                        Exit Sub
                    Case "打开网址"
                        Start(Mid(action, 6, action.Length - 6).Replace("：", ":"))
                        Exit Sub
                End Select
                ' Shutdown, restart, logoff and lock wait for a countdown of ListBox2 slot 10.
                ' Timer1 stops so the same entry cannot start another countdown, and Timer2 starts
                ' it again when done.
                lastTime = ListBox2.Items(10)
                Timer2.Start() '启动关机提示窗体的关机定时器
                取消窗体.Show() '开始执行关机
                Timer1.Stop()
            End If
        End If
    End Sub
    '开始执行关机代码
    Dim lastTime As Integer
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Each tick lowers lastTime by one. At zero, the command chosen in Timer1 runs in a hidden
        ' window, and scheduling resumes.
        If lastTime = 0 Then
            Shell(shellText, AppWinStyle.Hide)
            Label7.Text = "正在" & action
            取消窗体.Label1.Text = "正在" & action
            Timer2.Stop()
            Timer1.Start()
        Else
            取消窗体.Label1.Text = "离" & action & "还有" & lastTime & "秒"
            Label7.Text = "离" & action & "还有" & lastTime & "秒"
            lastTime -= 1
        End If
    End Sub
    '周末定时关机，每次最长播放时间
    Public PlayTime As Integer
    '周一至周五定时关机，每次最长播放时间
    Public playTwork As Integer
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The countdown stops when the remaining time equals the warning length, and Timer4 counts
        ' that warning down. For example, 5 minutes with a 30-second warning gives 270 ticks here
        ' plus 30 in Timer4, so shutdown comes after 300.
        If PlayTime = ListBox2.Items(10) Then
            Timer3.Stop()
            Label7.Text = "正在关机"
            lastTime = ListBox2.Items(10)
            取消窗体.Show()
            ' Timer4 now owns the shutdown. Timer3 is already stopped, so it cannot fire twice.
            Timer4.Start()
        Else
            Label7.Text = "提示：周末可开机" & PlayNum.Value & "分钟，离关机还有" & PlayTime & "秒"
            PlayTime -= 1
        End If
    End Sub
    '周一至周五
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Shared final countdown for the weekday and weekend rules. It always ends in a forced
        ' shutdown and is not stopped by the password handlers.
        If lastTime = 0 Then
            取消窗体.Label1.Text = "正要关机"
            Shell("Shutdown -s -f -t 0", AppWinStyle.MinimizedFocus)
        Else
            取消窗体.Label1.Text = "离关机还有" & lastTime & "秒"
            lastTime -= 1
        End If
    End Sub
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' Weekday version of Timer3: playTwork counts down to the warning length, then Timer4
        ' takes over.
        If playTwork = ListBox2.Items(10) Then
            Timer5.Stop()
            Label7.Text = "正要关机"
            lastTime = ListBox2.Items(10)
            取消窗体.Show()
            Timer4.Start()
        Else
            Label7.Text = "提示：周一至周五可开机" & NumPlay.Value & "分钟，离关机还有" & playTwork & "秒"
            playTwork -= 1
        End If
    End Sub
    Private Sub 设置窗体_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' autoHide comes from the registry or from Button4, so the window can start straight in
        ' the tray.
        If autoHide = True Then
            Me.Hide()
        End If
    End Sub
    '密码确认
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Passwords are numeric only. A numeric but wrong password does nothing, without any
        ' message.
        If IsNumeric(TextBox2.Text) = True Then
            ' ListBox2 slot 9 holds the password as stored text.
            If TextBox2.Text = ListBox2.Items(9) Then
                addButton.Enabled = True
                Button1.Enabled = True
                delButton.Enabled = True
                clearButton.Enabled = True
                regCheck.Enabled = True
                ManCheck.Enabled = True
                SysTimeCheck.Enabled = True
                autoCheck.Enabled = True
                HideCheck.Enabled = True
                Button3.Enabled = True
                Button7.Enabled = True
                delayTime.Enabled = True
                PlayNum.Enabled = True
                RestNum.Enabled = True
                CheckBox2.Enabled = True
                CheckBox1.Enabled = True
                TextBox3.Enabled = True
                TextBox4.Enabled = True
                NumPlay.Enabled = True
                NumRest.Enabled = True
                ' After unlocking, this saves the current strings. Stopping Timer2 cancels a
                ' pending scheduled action, and Timer1 resumes scanning.
                writeReg()
                Timer2.Stop()
                Timer1.Start()
            End If
        Else
            MsgBox("只能输入数字，请重新输入！", MsgBoxStyle.SystemModal)
        End If
    End Sub
    '修改密码
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Both boxes must match and be numeric. The new value goes into slot 9 and is saved with
        ' the rest of ListBox2 through CheckToStr.
        If TextBox3.Text = TextBox4.Text And IsNumeric(TextBox3.Text) Then
            ListBox2.Items(9) = TextBox3.Text
            '修改密码成功后，把密码还原到文本框，避免要修改设置时多输入一次密码
            TextBox2.Text = TextBox3.Text
            CheckToStr()
            writeReg()
            MsgBox("密码修改成功！请记住密码。", MsgBoxStyle.SystemModal)
        Else
            MsgBox("输入密码不一致或非数字，只能输入数字！", MsgBoxStyle.SystemModal)
        End If

    End Sub
    '退出管理
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' A real exit needs the password shown in TextBox2. The close time is recorded so the next
        ' start can check the rest gap. Dispose then ends the form instead of hiding it.
        If TextBox2.Text = ListBox2.Items(9) Then
            Timer2.Stop()
            Timer1.Start()
            TextBox6.Text = Now()
            shutSJ = TextBox6.Text
            CheckToStr()
            writeReg()
            Dispose()
        Else
            MsgBox("输入密码，才能退出！", MsgBoxStyle.SystemModal)
        End If
    End Sub
    Private Sub addButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addButton.Click
        Dim timeText As String = ""
        ' A chosen date uses the short date format, the same format that IsTimeOut's Case Else
        ' compares with.
        If ComboBox1.Items(ComboBox1.SelectedIndex) = "指定日期" Then
            timeText = DateTimePicker1.Value.ToShortDateString() '将具体日期赋值给timeText
        Else
            timeText = ComboBox1.SelectedItem
        End If
        ' The hour, minute and second are rounded away from zero and written without leading
        ' zeros, matching Hour/Minute/Second in IsTimeOut. For example, 21, 5 and 0 give
        ' ",21:5:0,".
        timeText = timeText & "," & Round(hourNum.Value, MidpointRounding.AwayFromZero) & ":" & Round(minNum.Value, MidpointRounding.AwayFromZero) & ":" & Round(secNum.Value, MidpointRounding.AwayFromZero) & ","
        Select Case ComboBox2.SelectedItem
            Case "打开网址"
                ' ";" and ":" become full-width so they cannot break the split on ";" in Timer1 or
                ' the split on ":" in the time part.
                timeText = timeText & "打开网址[" & TextBox1.Text.Replace(";", "；").Replace(":", "：") & "]"
            Case "提醒信息"
                timeText = timeText & "提醒信息[" & TextBox1.Text.Replace(";", "；").Replace(":", "：") & "]"
            Case "打开文件"
                timeText = timeText & "打开文件[" & TextBox1.Text.Replace(";", "；").Replace(":", "：") & "]"
            Case Else
                ' Actions with no argument are stored as the combo text itself, which Timer1
                ' matches on its first four characters.
                timeText = timeText & ComboBox2.SelectedItem
        End Select
        '添加设置
        ListBox1.Items.Add(timeText)
    End Sub
    '清空所有项
    Private Sub clearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearButton.Click
        ListBox1.Items.Clear()
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Only the file action shows Button1, the file browser. Other actions leave the controls
        ' as they are.
        Select Case ComboBox2.SelectedItem
            Case "打开网址"
                Button1.Visible = False
                TextBox1.Width = 170
                TextBox1.Visible = True
            Case "提醒信息"
                Button1.Visible = False
                TextBox1.Width = 170
                TextBox1.Visible = True
            Case "打开文件"
                Button1.Visible = True
                TextBox1.Width = 170
                TextBox1.Visible = True
        End Select

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The date picker is only ever shown here, never hidden again.
        If ComboBox1.SelectedItem = "指定日期" Then
            DateTimePicker1.Visible = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub
    '右键菜单，立即关机
    Private Sub 立即关机ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 立即关机ToolStripMenuItem.Click
        ' Tray menu commands run at once, with no countdown and no password.
        Shell("shutdown -s -f -t 0", AppWinStyle.MinimizedFocus)
    End Sub
    '立即重启
    Private Sub 立即重启ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 立即重启ToolStripMenuItem.Click
        Shell("shutdown -r -f -t 0", AppWinStyle.MinimizedFocus)
    End Sub
    '立即注销
    Private Sub 立即注销ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 立即注销ToolStripMenuItem.Click
        Shell("shutdown -l -f -t 0", AppWinStyle.MinimizedFocus)
    End Sub
    '立即锁定
    Private Sub 立即锁定计算机ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 立即锁定计算机ToolStripMenuItem.Click
        Shell("rundll32.exe user32.dll, LockWorkStation", AppWinStyle.MinimizedFocus)
    End Sub
    '立即关闭显示器
    Private Sub 立即关闭显示器ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 立即关闭显示器ToolStripMenuItem.Click
        ' Same monitor-power message that Timer1 sends for "关闭显示".
        SendMessage(Handle.ToInt32, WM_SYSCOMMAND, _
        SC_MONITORPOWER, 1)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Start("http://author.example/profile")
    End Sub

    Private Sub updataMsg()
        Dim xq As String = ""
        Select Case Weekday(Now)
            Case 1
                xq = "星期天"
            Case 2
                xq = "星期一"
            Case 3
                xq = "星期二"
            Case 4
                xq = "星期三"
            Case 5
                xq = "星期四"
            Case 6
                xq = "星期五"
            Case 7
                xq = "星期六"
        End Select
        ' Built on each Timer1 tick. A PerformanceCounter's first NextValue returns 0, so the
        ' first reading shows 0 percent CPU.
        msg.Text = "当前时间:" & Now().ToLongDateString & Now().ToLongTimeString & " CPU使用" & Format(proTime.NextValue, "#0")
        ' The tray tooltip mirrors the status label.
        NotifyIcon1.Text = msg.Text
    End Sub

    ''' <summary>
    ''' Last matched action text, set in Timer1 and shown by the countdown timers.
    ''' </summary>
    Dim action As String
    '判断是否时间到
    Private Function IsTimeOut(ByRef t() As String) As Boolean '支持多个关机时间
        ' The hour and minute are compared as strings, and the second through implicit conversion.
        ' An entry fires only on a tick that falls in its exact second.
        If (t(1) = CStr(Hour(Now)) And t(2) = CStr(Minute(Now)) And t(3) = Second(Now)) Then
            Select Case t(0)
                Case "每天"
                    Return True
                Case "今天"
                    ' "今天" is accepted without a date check. StrToItems drops such entries from
                    ' ListBox1 when the saved day differs.
                    Return True
                Case "每周二"
                    If Weekday(Now) = 3 Then Return True '星期二
                Case "每周六"
                    If Weekday(Now) = 7 Then Return True '星期六
                Case "每周日"
                    If Weekday(Now) = 1 Then Return True '星期日
                Case "每周三"
                    If Weekday(Now) = 4 Then Return True '星期三
                Case "每周四"
                    If Weekday(Now) = 5 Then Return True '星期四
                Case "每周五"
                    If Weekday(Now) = 6 Then Return True '星期五
                Case "每周一"
                    If Weekday(Now) = 2 Then Return True '星期一
                Case "每周一至周五"
                    If Weekday(Now) > 1 And Weekday(Now) < 7 Then Return True
                Case Else
                    ' Any other first field is treated as a specific date in short date form.
                    If t(0) = Today.ToShortDateString Then Return True '指定日期
            End Select
        End If
        Return False
    End Function
    Private Sub 禁止修改注册表()
        Dim reg As Microsoft.Win32.RegistryKey
        Dim key As Microsoft.Win32.RegistryKey  '注册表变量
        reg = Microsoft.Win32.Registry.CurrentUser
        ' Writes per-user policy values. DisableRegistryTools set to 1 blocks registry editing
        ' tools for the current user, and the cancel routine below writes 0 instead of deleting
        ' the value.
        key = reg.CreateSubKey("software\microsoft\windows\currentversion\policies\system") '自动创建
        key.SetValue("disableregistrytools", 1)
        key.Close()
    End Sub
    Private Sub 取消禁止修改注册表()
        Dim reg As Microsoft.Win32.RegistryKey
        Dim key As Microsoft.Win32.RegistryKey  '注册表变量
        reg = Microsoft.Win32.Registry.CurrentUser
        key = reg.CreateSubKey("software\microsoft\windows\currentversion\policies\system") '自动创建
        key.SetValue("disableregistrytools", 0)
        key.Close()
    End Sub
    '禁止使用任务管理器
    Private Sub 禁止使用任务管理器()
        Dim reg As Microsoft.Win32.RegistryKey
        Dim key As Microsoft.Win32.RegistryKey
        reg = Microsoft.Win32.Registry.CurrentUser
        key = reg.CreateSubKey("software\microsoft\windows\currentversion\policies\system")
        ' DisableTaskMgr set to 1 under the same policy key blocks Task Manager for the current
        ' user.
        key.SetValue("DisableTaskMgr", 1)
        key.Close()
    End Sub
    Private Sub 取消禁止使用任务管理器()
        Dim reg As Microsoft.Win32.RegistryKey
        Dim key As Microsoft.Win32.RegistryKey
        reg = Microsoft.Win32.Registry.CurrentUser
        key = reg.CreateSubKey("software\microsoft\windows\currentversion\policies\system")
        key.SetValue("DisableTaskMgr", 0)
        key.Close()
    End Sub
    '双击任务栏托盘图标上窗体
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If Visible = False Then Show()
    End Sub
    '结束任务
    Private Sub 退出程序ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出程序ToolStripMenuItem.Click
        ' Same password-gated exit as Button5. Without the password the form is shown so it can be
        ' typed.
        If TextBox2.Text = ListBox2.Items(9) Then
            Timer2.Stop()
            Timer1.Start()
            TextBox6.Text = Now()
            shutSJ = TextBox6.Text
            CheckToStr()
            writeReg()
            Dispose()
        Else
            Show()
            MsgBox("输入密码，才能退出！", MsgBoxStyle.SystemModal)
        End If
    End Sub

    Private Sub 立即取消关机ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 立即取消关机ToolStripMenuItem1.Click
        ' Needs the password. It stops the scheduled countdown, closes the prompt form and runs
        ' "shutdown -a" to abort a Windows shutdown already pending.
        If TextBox2.Text = ListBox2.Items(9) Then
            Timer2.Stop()
            取消窗体.Close()
            Shell("shutdown -a", AppWinStyle.MinimizedFocus)
            Timer1.Start()
        Else
            MsgBox("输入密码，才能退出！", MsgBoxStyle.SystemModal)
        End If
    End Sub
    '设置关机计划
    Private Sub 设置关机计划ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设置关机计划ToolStripMenuItem.Click
        If Visible = False Then Show()
    End Sub
    '将所有的设置组合到一个字符串
    Sub ItemsToStr()
        ' Joins every entry with ";" and removes the last separator. An empty list gives an empty
        ' string.
        shutTime = ""
        For i As Integer = 0 To ListBox1.Items.Count - 1
            shutTime = shutTime & ListBox1.Items(i) & ";"
        Next
        If shutTime <> "" Then shutTime = Mid(shutTime, 1, shutTime.Length - 1)
    End Sub
    Private Sub StrToItems() '将注册表中的设置显示到设置项
        ' An empty saved string leaves ListBox1 untouched instead of clearing it.
        If shutTime <> "" Then
            Dim item() As String = shutTime.Split(";")
            ListBox1.Items.Clear()
            For Each s As String In item
                ' Keeps every entry except "今天" entries saved on an earlier day.
                If Not (Mid(s, 1, 2) = "今天" And IsToday = False) Then
                    ListBox1.Items.Add(s)
                End If
            Next
        End If
    End Sub
    Sub CheckToStr()
        checkBC = ""
        ' Serializes all ListBox2 slots in order. Their positions are the only key, so the order
        ' must stay fixed.
        For i As Integer = 0 To ListBox2.Items.Count - 1
            checkBC = checkBC & ListBox2.Items(i) & ";"
        Next
        If checkBC <> "" Then checkBC = Mid(checkBC, 1, checkBC.Length - 1)
    End Sub
    Private Sub StrToCheck() 'checkBC
        If checkBC <> "" Then
            ' Rebuilds ListBox2 in saved order. An empty string leaves the designer's items in
            ' place.
            Dim item() As String = checkBC.Split(";")
            ListBox2.Items.Clear()
            For Each s As String In item
                If Not (Mid(s, 1, 2) = "今天" And IsToday = False) Then
                    ListBox2.Items.Add(s)
                End If
            Next
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Hide()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Shows ListBox2, password included. Button7 is enabled only after Button2 unlocks the
        ' settings.
        ListBox2.Visible = True
        MsgBox("你设置的密码在界面刚出现的列表中！", MsgBoxStyle.SystemModal)
    End Sub
End Class
