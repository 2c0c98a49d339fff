''' <summary>
''' Compares the typed password with item 9 of the settings form's ListBox2 and, on a match, changes
''' that form's timers. Button1 ends management and cancels any pending shutdown, while Button2
''' restarts the play-time countdown for weekdays or weekends.
''' </summary>
Public Class 取消窗体

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If TextBox1.Text = 设置窗体.ListBox2.Items.Item(9) Then
            设置窗体.Timer2.Stop()
            设置窗体.Timer4.Stop()
            设置窗体.Timer5.Stop()
            设置窗体.Timer3.Stop()
            设置窗体.Label7.Text = "提示:已经解除电脑管理。"
            ' The shutdown -a command aborts any Windows shutdown that is already scheduled.
            Shell("shutdown -a")
            设置窗体.Timer1.Start()
            Me.Close()
        Else
            MsgBox("输入密码不正确！", MsgBoxStyle.SystemModal)
        End If
    End Sub
    Private Sub 取消窗体_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.UseSystemPasswordChar = True

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If TextBox1.Text = 设置窗体.ListBox2.Items.Item(9) Then
            设置窗体.Timer4.Stop()
            设置窗体.Timer1.Start()
            Me.Close()
            ' Weekday gives 1 for Sunday and 7 for Saturday, so 2 to 6 count as weekdays; the
            ' stored item is multiplied by 60, so 30 gives 1800.
            If (Weekday(Now) > 1) And (Weekday(Now) < 7) Then '平时
                设置窗体.playTwork = 设置窗体.ListBox2.Items.Item(11) * 60
                设置窗体.Timer5.Start()
            ElseIf ((Weekday(Now) = 1) Or (Weekday(Now) = 7)) Then  '周末
                设置窗体.PlayTime = 设置窗体.ListBox2.Items.Item(7) * 60
                设置窗体.Timer3.Start()
            End If
        Else
            MsgBox("输入密码不正确，请重新输入密码！", MsgBoxStyle.SystemModal)
        End If
    End Sub
End Class
