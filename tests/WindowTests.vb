' The tray menu, exit, the forgotten password and the author's link, the clock lock.
Public Class WindowTests
    <Fact>
    Sub TrayMenuActsAtOnceAndShowsOrHidesTheWindow()
        Run(Sub()
                Seed(SettingsTests.Quiet)
                Dim f As 设置窗体 = Start()
                ' The four menu items and the commands below pair up by index.
                Dim items = {f.立即关机ToolStripMenuItem, f.立即重启ToolStripMenuItem, f.立即注销ToolStripMenuItem, f.立即锁定计算机ToolStripMenuItem}
                Dim asked = {"shutdown -s -f -t 0", "shutdown -r -f -t 0", "shutdown -l -f -t 0", "rundll32.exe user32.dll, LockWorkStation"}
                For i As Integer = 0 To 3
                    items(i).PerformClick()
                    ' Requests(i + 1) waits for the (i + 1)th line and checks the newest, so each
                    ' click must log exactly one line, in order.
                    Assert.Equal(asked(i), Requests(i + 1)(i))
                Next
                ' Turning the monitor off logs nothing, since the cancel below is still the fifth
                ' line.
                f.立即关闭显示器ToolStripMenuItem.PerformClick()
                ' Cancelling with TextBox2 empty is refused. Once it holds 123, the cancel logs
                ' shutdown -a and disposes the countdown dialog.
                Assert.Equal("输入密码，才能退出！", Answer(AddressOf f.立即取消关机ToolStripMenuItem1.PerformClick))
                Dim c As 取消窗体 = Countdown()
                c.Show()
                f.TextBox2.Text = "123"
                f.立即取消关机ToolStripMenuItem1.PerformClick()
                Assert.Equal("shutdown -a", Requests(5)(4))
                Assert.True(c.IsDisposed)
                ' Minimising hides the window, and the schedule item shows it again.
                f.最小化ToolStripMenuItem.PerformClick()
                Assert.False(f.Visible)
                f.设置关机计划ToolStripMenuItem.PerformClick()
                Assert.True(f.Visible)
                f.Button6.PerformClick()
                ' Whatever Button6 does to the window, a left double-click on the tray icon leaves
                ' it shown.
                Raise(f.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                Assert.True(f.Visible)
                f.Close() ' the close box hides the window and saves the close time
                Assert.False(f.Visible Or f.IsDisposed)
                Assert.Equal(f.TextBox6.Text, Saved.GetValue("gjsj"))
            End Sub)
    End Sub

    <Fact>
    Sub ExitNeedsThePasswordAndSavesTheCloseTime()
        Run(Sub()
                Seed(SettingsTests.Quiet)
                Dim f As 设置窗体 = Start()
                ' Both the tray menu and Button5 ask for the password before exiting. With 123,
                ' the form is disposed and gjsj holds the exit time, within 5 seconds of now.
                Assert.Equal("输入密码，才能退出！", Answer(AddressOf f.退出程序ToolStripMenuItem.PerformClick))
                Assert.Equal("输入密码，才能退出！", Answer(AddressOf f.Button5.PerformClick))
                f.TextBox2.Text = "123"
                f.Button5.PerformClick()
                Assert.True(f.IsDisposed)
                Assert.InRange(DateDiff("s", Saved.GetValue("gjsj"), Now), 0, 5)
            End Sub)
    End Sub

    <Fact>
    Sub ForgottenPasswordShowsTheListOnlyWhenUnlockedAndTheAuthorsLinkOpens()
        Run(Sub()
                Dim f As 设置窗体 = Start()
                ' Answer gives back Nothing when no message box opens, because During's timer
                ' never ticks if the click returns without a modal loop. While locked, Button7
                ' shows nothing.
                Assert.Null(Answer(AddressOf f.Button7.PerformClick))
                Assert.False(f.ListBox2.Visible)
                Unlock(f)
                Assert.Equal("你设置的密码在界面刚出现的列表中！", Answer(AddressOf f.Button7.PerformClick))
                Assert.True(f.ListBox2.Visible)
                ' canelButton hides the password list again.
                f.canelButton.PerformClick()
                Assert.False(f.ListBox2.Visible)
                ' The label's first link is raised as if clicked, and opening the author's page
                ' logs one open request.
                Raise(f.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0)))
                Assert.Equal({"open http://author.example/profile"}, Requests(1))
            End Sub)
    End Sub

    <Fact>
    Sub ConfirmedClockLockSetsOnlyAChangedClockBack()
        Run(Sub()
                Seed(SettingsTests.Quiet)
                Dim f As 设置窗体 = Start()
                Unlock(f)
                f.SysTimeCheck.Checked = True
                f.Button4.PerformClick()
                ' The first tick after confirming with SysTimeCheck on gives the lock its starting
                ' time.
                Tick(f.Timer1)
                f.Timer1.Stop() ' as while a countdown runs
                ' A pause of about 2.5 to 3.1 seconds with Timer1 stopped must not read as a clock
                ' change. Requests(0) returns at once, so the log must still be empty.
                Threading.Thread.Sleep(If(Now.Millisecond > 500, 3100, 2500))
                f.Timer1.Start()
                Tick(f.Timer1)
                Assert.Empty(Requests(0))
                ' The clock put on an hour since the last tick: the lock's own time lies an hour back.
                Dim before As Date = Now.AddHours(-1)
                ' The form's private field whose name ends in $dt is taken as the lock's kept
                ' time. Setting it an hour back makes the next tick set the clock to that time.
                GetType(设置窗体).GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(x) x.Name.EndsWith("$dt")).SetValue(f, before)
                Tick(f.Timer1)
                ' The clock setters log the date first, then the time, both taken from before.
                Assert.Equal({"date " & Format(before, "yyyy-MM-dd"), "time " & Format(before, "HH:mm:ss")}, Requests(2))
            End Sub)
    End Sub
End Class
