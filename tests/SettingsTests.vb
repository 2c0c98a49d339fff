' Unlocking, editing the schedule, saving the settings, changing the password.
Public Class SettingsTests
    ''' <summary>
    ''' Differs from WeekdayCheck only in its first field, 0 instead of 1, and in its countdown
    ''' delay, 2 instead of 3. Field 9 holds the password 123.
    ''' </summary>
    Friend Const Quiet As String = "0;0;1;0;1;1;0;45;30;123;2;1;15"

    <Fact>
    Sub PasswordUnlocksTheSettings()
        Run(Sub()
                ' Without Seed the program starts from its defaults, whose password is 123.
                Dim f As 设置窗体 = Start()
                f.TextBox2.Text = "abc"
                Assert.Equal("只能输入数字，请重新输入！", Answer(AddressOf f.Button2.PerformClick))
                f.TextBox2.Text = "124"
                ' A wrong number is refused without a message box, since nothing here would close
                ' one and the click would not return.
                f.Button2.PerformClick()
                Assert.False(f.addButton.Enabled)
                f.TextBox2.Text = "123"
                f.Button2.PerformClick()
                Assert.True(f.addButton.Enabled And f.NumRest.Enabled And f.TextBox3.Enabled)
                Assert.Equal("", Saved.GetValue("gjsj")) ' a first run writes its settings too
            End Sub)
    End Sub

    <Fact>
    Sub TasksAreAddedDeletedAndCleared()
        Run(Sub()
                Seed(Quiet)
                Dim f As 设置窗体 = Start()
                Unlock(f)
                ' Times go into the entry unpadded, as 7:8:9, and a 每天 entry carries the kind word
                ' itself.
                f.ComboBox1.SelectedItem = "每天"
                f.hourNum.Value = 7
                f.minNum.Value = 8
                f.secNum.Value = 9
                f.ComboBox2.SelectedItem = "重启计算机"
                f.addButton.PerformClick()
                ' A 指定日期 entry stores the picker's date in short-date form in place of the kind
                ' word.
                f.ComboBox1.SelectedItem = "指定日期"
                f.DateTimePicker1.Value = #12/24/2026#
                f.ComboBox2.SelectedItem = "打开文件"
                ' The semicolon in the name tests escaping. Saved tasks are joined by semicolons,
                ' so the path goes into the entry with a full-width ； and any colon as a
                ' full-width ：.
                Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "a;b.txt")
                IO.File.WriteAllText(file, "")
                ' Button1 opens the file dialog modally. During's timer then types the path into
                ' Mono's dialog through its private combo box and presses its private open button.
                During(AddressOf f.Button1.PerformClick, Sub()
                                                             Dim dialog As Type = GetType(FileDialog)
                                                             CType(dialog.GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f.OpenFileDialog1), ComboBox).Text = file
                                                             CType(dialog.GetField("openSaveButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f.OpenFileDialog1), Button).PerformClick()
                                                         End Sub)
                Assert.Equal(file, f.TextBox1.Text)
                f.addButton.PerformClick()
                Assert.Equal({"每天,7:8:9,重启计算机", #12/24/2026#.ToShortDateString() & ",7:8:9,打开文件[" & file.Replace(";", "；").Replace(":", "：") & "]"}, f.ListBox1.Items.Cast(Of String)())
                ' Deleting acts on the selection: index 0 removes the 每天 entry and leaves the file
                ' task.
                f.ListBox1.SelectedIndex = 0
                f.delButton.PerformClick()
                Assert.Equal(1, f.ListBox1.Items.Count)
                f.clearButton.PerformClick()
                Assert.Equal(0, f.ListBox1.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub ConfirmedSettingsPersistAndComeBackAtTheNextStart()
        Run(Sub()
                Seed(Quiet)
                Dim f As 设置窗体 = Start()
                Unlock(f)
                ' Edits made after unlocking count only once Button4 confirms them.
                f.ListBox1.Items.Add("每天,7:8:9,重启计算机")
                f.PlayNum.Value = 50
                f.NumRest.Value = 20
                f.delayTime.Value = 10
                f.HideCheck.Checked = True
                f.ManCheck.Checked = False
                f.Button4.PerformClick()
                ' Confirming writes the executable's path as the 定时自动关机 value of the machine-wide
                ' Run key.
                Dim run As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
                Assert.Equal(Application.ExecutablePath, run.GetValue("定时自动关机"))
                ' Confirming also sets the two policy values, here 1 and 0, and locks the settings
                ' again.
                Assert.Equal("1 0", Policy("disableregistrytools") & " " & Policy("DisableTaskMgr"))
                Assert.False(f.addButton.Enabled)
                f.ListBox1.Items.Clear()
                f.canelButton.PerformClick() ' 取消 brings back what was confirmed
                Assert.Equal(1, f.ListBox1.Items.Count)
                Assert.False(f.Visible)

                ' Clearing the default instance makes the next Start build a new form that loads
                ' from the registry, as a fresh program start would.
                My.MyProject.Forms.设置窗体 = Nothing
                f = Start()
                ' DoEvents lets the start finish hiding the window, since HideCheck was confirmed.
                Application.DoEvents()
                Assert.False(f.Visible) ' 启动时最小化
                f.Show()
                Assert.Equal({"每天,7:8:9,重启计算机"}, f.ListBox1.Items.Cast(Of String)())
                Assert.Equal({50D, 20D, 10D}, {f.PlayNum.Value, f.NumRest.Value, f.delayTime.Value})
                Assert.True(f.HideCheck.Checked And Not f.ManCheck.Checked)
                Unlock(f)
                ' Unchecking autoCheck and confirming removes the Run value again.
                f.autoCheck.Checked = False
                f.Button4.PerformClick()
                Assert.Null(run.GetValue("定时自动关机"))
            End Sub)
    End Sub

    <Fact>
    Sub ChangedPasswordNeedsTwoEqualNumbersAndOpensTheNextStart()
        Run(Sub()
                Seed(Quiet)
                Dim f As 设置窗体 = Start()
                Unlock(f)
                ' The new password must be typed twice, equal and numeric, so 456 against 457 is
                ' refused.
                f.TextBox3.Text = "456"
                f.TextBox4.Text = "457"
                Assert.Equal("输入密码不一致或非数字，只能输入数字！", Answer(AddressOf f.Button3.PerformClick))
                f.TextBox4.Text = "456"
                Assert.Equal("密码修改成功！请记住密码。", Answer(AddressOf f.Button3.PerformClick))
                f.Button5.PerformClick() ' 退出管理 with the new password
                Assert.True(f.IsDisposed)
                ' Start after disposal builds a new form. The saved password now sits at index 9
                ' of ListBox2, the item that Unlock reads.
                f = Start()
                Assert.Equal("456", f.ListBox2.Items(9))
            End Sub)
    End Sub
End Class
