' A scheduled task fires when its time comes.
Public Class ScheduleTests
    ''' <summary>
    ''' Each action word maps to exactly one logged command. With Quiet's delay of 2, the first
    ''' Timer2 tick shows 2 seconds and the third tick runs the command, one tick beyond the delay.
    ''' </summary>
    <Theory>
    <InlineData("关闭计算机", "shutdown -s -f -t 0")>
    <InlineData("重启计算机", "shutdown -r -f -t 0")>
    <InlineData("注销用户", "shutdown -l -f -t 0")>
    <InlineData("锁定计算机", "rundll32.exe user32.dll, LockWorkStation")>
    Sub TaskCountsDownThenRunsItsCommand(ByVal action As String, ByVal command As String)
        Run(Sub()
                Seed(SettingsTests.Quiet)
                Dim f As 设置窗体 = Start()
                Fire(f, "今天", action)
                Assert.True(Countdown.Visible)
                Assert.False(f.Timer1.Enabled)
                Tick(f.Timer2)
                Assert.Equal("离" & action & "还有2秒", Countdown.Label1.Text)
                Tick(f.Timer2, 2)
                Assert.Equal("正在" & action, Countdown.Label1.Text)
                Assert.Equal({command}, Requests(1))
                Assert.True(f.Timer1.Enabled And Not f.Timer2.Enabled) ' done once; the schedule goes on
            End Sub)
    End Sub

    <Fact>
    Sub ReminderFileAddressAndMonitorOffActAtOnce()
        Run(Sub()
                Seed(SettingsTests.Quiet)
                Dim f As 设置窗体 = Start()
                ' A reminder shows its bracketed text in a message box.
                Assert.Equal("该休息了", Answer(Sub() Fire(f, "每天", "提醒信息[该休息了]")))
                ' The address is written with a full-width colon in the list but is logged with an
                ' ASCII one.
                Fire(f, "每天", "打开网址[http：//a.example/x]")
                Assert.Equal({"open http://a.example/x"}, Requests(1))
                Fire(f, "每天", "打开文件[/tmp/a.txt]")
                Assert.Equal("open /tmp/a.txt", Requests(2)(1))
                ' Turning the monitor off starts no countdown: Timer1 keeps running and Timer2
                ' stays off.
                Fire(f, "每天", "关闭显示器")
                Assert.True(f.Timer1.Enabled And Not f.Timer2.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub KindsOfDayMatchTheDate()
        Run(Sub()
                Seed(SettingsTests.Quiet)
                Dim f As 设置窗体 = Start()
                ' Reports whether a task of that kind, set for this very second, started the
                ' countdown.
                Dim fires = Function(kind As String)
                                Fire(f, kind, "关闭计算机")
                                Return f.Timer2.Enabled
                            End Function
                ' The test run's day is a Monday.
                For Each kind As String In {"今天", "每天", "每周一", "每周一至周五", Today.ToShortDateString()}
                    Assert.True(fires(kind), kind)
                Next
                ' Tuesday, Saturday, Sunday and tomorrow's date must not match a Monday.
                For Each kind As String In {"每周二", "每周六", "每周日", Today.AddDays(1).ToShortDateString()}
                    Assert.False(fires(kind), kind)
                Next
            End Sub)
    End Sub
End Class
