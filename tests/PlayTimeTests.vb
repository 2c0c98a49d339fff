' Weekday and weekend play time, and the countdown dialog. The weekday tests run on
' the test run's Monday, those marked Day=Saturday on its Saturday (tests/run.sh).
Public Class PlayTimeTests
    ''' <summary>
    ''' Fields 7 and 8 hold 45 and 30, fields 11 and 12 hold 1 and 15, field 9 holds the password
    ''' 123 and field 10 holds the countdown delay of 3. The weekday hint and the rest message below
    ''' follow fields 11 and 12.
    ''' </summary>
    Const WeekdayCheck As String = "1;0;1;0;1;1;0;45;30;123;3;1;15"
    ''' <summary>
    ''' Differs from WeekdayCheck in its first two fields and in field 7, here 1. The weekend hint
    ''' therefore reads 1 minute, and the rest message reads 30 minutes, from field 8.
    ''' </summary>
    Const WeekendCheck As String = "0;1;1;0;1;1;0;1;30;123;3;1;15"

    <Fact>
    Sub WeekdayPlayTimeEndsInTheShutdownCountdown()
        PlaysThenShutsDown(WeekdayCheck, Function(f) f.Timer5, "提示：周一至周五可开机1分钟，离关机还有60秒")
    End Sub

    <Fact, Trait("Day", "Saturday")>
    Sub WeekendPlayTimeEndsInTheShutdownCountdown()
        PlaysThenShutsDown(WeekendCheck, Function(f) f.Timer3, "提示：周末可开机1分钟，离关机还有60秒")
    End Sub

    <Fact>
    Sub TooShortAWeekdayRestCountsDownToShutdown()
        RestsTooShortly(WeekdayCheck, "休息不到15分钟，不能开机！")
    End Sub

    <Fact, Trait("Day", "Saturday")>
    Sub TooShortAWeekendRestCountsDownToShutdown()
        RestsTooShortly(WeekendCheck, "休息不到30分钟，不能开机！")
    End Sub

    Private Sub PlaysThenShutsDown(ByVal check As String, ByVal play As Func(Of 设置窗体, Windows.Forms.Timer), ByVal hint As String)
        Run(Sub()
                ' The last close was an hour ago, longer than either rest, so play time starts
                ' instead of the countdown.
                Seed(check, closed:=CStr(Now.AddHours(-1)))
                Dim f As 设置窗体 = Start()
                Assert.True(play(f).Enabled)
                Tick(play(f))
                Assert.Equal(hint, f.Label7.Text)
                ' One tick shows 60 seconds left of the one minute. Fifty-seven more ticks, 58 in
                ' all, stop the play timer and hand over to the countdown.
                Tick(play(f), 57)
                Assert.False(play(f).Enabled)
                Assert.True(Countdown.Visible And f.Timer4.Enabled)
                ' With a delay of 3, four ticks of Timer4 carry the countdown to the shutdown
                ' request, one tick beyond the delay.
                Tick(f.Timer4, 4)
                Assert.Equal("正要关机", Countdown.Label1.Text)
                Assert.Equal({"Shutdown -s -f -t 0"}, Requests(1))
            End Sub)
    End Sub

    Private Sub RestsTooShortly(ByVal check As String, ByVal message As String)
        Run(Sub()
                ' The last close was five minutes ago, shorter than the rest asked for, so the
                ' countdown opens at once with Timer1 off.
                Seed(check, closed:=CStr(Now.AddMinutes(-5)))
                Dim f As 设置窗体 = Start()
                Assert.Equal(message, Countdown.Label2.Text)
                Assert.False(f.Timer1.Enabled)
                Tick(f.Timer4, 4)
                Assert.Equal({"Shutdown -s -f -t 0"}, Requests(1))
            End Sub)
    End Sub

    <Fact>
    Sub CountdownResumesOrStopsManagementWithThePassword()
        Run(Sub()
                Seed(WeekdayCheck, closed:=CStr(Now.AddMinutes(-5)))
                Dim f As 设置窗体 = Start()
                Dim c As 取消窗体 = Countdown()
                c.TextBox1.Text = "999"
                Assert.Equal("输入密码不正确，请重新输入密码！", Answer(AddressOf c.Button2.PerformClick))
                c.TextBox1.Text = "123"
                c.Button2.PerformClick() ' 继续管理
                Assert.True(f.Timer5.Enabled And Not f.Timer4.Enabled)
                ' 60 is the weekday's one minute in seconds, so resuming restarts the full play
                ' time.
                Assert.Equal(60, f.playTwork)
                ' Countdown() again yields a dialog whose password box no longer holds 123, so
                ' 取消管理 refuses at first.
                c = Countdown()
                c.Show()
                Assert.Equal("输入密码不正确！", Answer(AddressOf c.Button1.PerformClick))
                c.TextBox1.Text = "123"
                c.Button1.PerformClick() ' 取消管理
                Assert.True(f.Timer1.Enabled And Not f.Timer5.Enabled)
                Assert.Equal("提示:已经解除电脑管理。", f.Label7.Text)
                Assert.Equal({"shutdown -a"}, Requests(1))
            End Sub)
    End Sub
End Class
