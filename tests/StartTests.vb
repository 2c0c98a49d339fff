' The main form starts with the defaults or with what the registry holds.
Public Class StartTests
    <Fact>
    Sub MainFormLoadsTheDefaultsAndShowsItsResources()
        Run(Sub()
                Dim f As 设置窗体 = Start()
                ' With nothing in the registry, the close time shows its built-in default and the
                ' play time shows 45 minutes, and the settings start locked.
                Assert.Equal("2017/7/9 21:22:25", f.TextBox6.Text)
                Assert.Equal(45D, f.PlayNum.Value)
                Assert.True(f.Timer5.Enabled) ' a Monday: the weekday play time runs
                Assert.False(f.addButton.Enabled)
                Assert.NotNull(f.Icon)
                Assert.NotNull(f.NotifyIcon1.Icon)
                Assert.NotNull(f.PictureBox1.Image)
                Assert.NotNull(f.立即关机ToolStripMenuItem.Image)
                Assert.NotNull(Countdown.Icon)
            End Sub)
    End Sub

    <Fact>
    Sub SavedSettingsComeBackButTodaysTasksOnlyOnTheirDay()
        Run(Sub()
                ' The second argument is the task list, joined by semicolons, the third is the
                ' close time and the fourth is the saved day. The day is yesterday, so the 今天 task
                ' is dropped and only the 每天 task remains.
                Seed("0;0;0;0;0;1;0;20;10;456;30;2;5", "每天,8:0:0,关闭计算机;今天,9:0:0,重启计算机", "2026/12/20 9:00:00", Today.AddDays(-1))
                Dim f As 设置窗体 = Start()
                Assert.Equal({"每天,8:0:0,关闭计算机"}, f.ListBox1.Items.Cast(Of String)())
                Assert.Equal("2026/12/20 9:00:00", f.TextBox6.Text)
                ' Fields 7, 8, 10, 11 and 12 of the check string fill these five boxes in that
                ' order, and the first field, 0, leaves Timer5 off.
                Assert.Equal({20D, 10D, 30D, 2D, 5D}, {f.PlayNum.Value, f.RestNum.Value, f.delayTime.Value, f.NumPlay.Value, f.NumRest.Value})
                Assert.False(f.autoCheck.Checked)
                Assert.True(f.ManCheck.Checked)
                Assert.False(f.Timer5.Enabled)
            End Sub)
    End Sub
End Class
