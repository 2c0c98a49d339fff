Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test as the program runs: on a thread of its own, whose My.Forms default instances are
' the program's forms; the registry keys that the program writes are removed before and after,
' and the stand-ins' log is emptied.
Module Ui
    Const Policies As String = "software\microsoft\windows\currentversion\policies\system"
    ReadOnly Log As String = Environment.GetEnvironmentVariable("HOST_STUB_LOG")

    Sub Run(ByVal body As Action)
        Clean()
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ExceptionDispatchInfo.Capture(ex)
                                Finally
                                    My.MyProject.Forms.取消窗体 = Nothing
                                    My.MyProject.Forms.设置窗体 = Nothing
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        Clean()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Clean()
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\AutoShutdown", False)
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run").DeleteValue("定时自动关机", False)
        Registry.CurrentUser.DeleteSubKeyTree(Policies, False)
        IO.File.WriteAllText(Log, "")
    End Sub

    ' The settings as the program keeps them, under HKLM\SOFTWARE\AutoShutdown.
    Function Saved() As RegistryKey
        Return Registry.LocalMachine.OpenSubKey("SOFTWARE\AutoShutdown")
    End Function

    Function Policy(ByVal name As String) As Object
        Return Registry.CurrentUser.OpenSubKey(Policies).GetValue(name)
    End Function

    Sub Seed(ByVal check As String, Optional ByVal time As String = "", Optional ByVal closed As String = "", Optional ByVal day As Date = Nothing)
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\AutoShutdown")
        key.SetValue("time", time)
        key.SetValue("check", check)
        key.SetValue("gjsj", closed)
        key.SetValue("day", CStr(If(day = Nothing, Today, day)))
        key.SetValue("autoHide", False)
    End Sub

    ' The main form as the program starts it: its default instance, shown.
    Function Start() As 设置窗体
        My.MyProject.Forms.设置窗体.Show()
        Return My.MyProject.Forms.设置窗体
    End Function

    Function Countdown() As 取消窗体
        Return My.MyProject.Forms.取消窗体
    End Function

    Sub Unlock(ByVal f As 设置窗体)
        f.TextBox2.Text = f.ListBox2.Items(9)
        f.Button2.PerformClick()
    End Sub

    ' Puts one task for this very second into the list, confirms it and lets Timer1 tick once.
    Sub Fire(ByVal f As 设置窗体, ByVal kind As String, ByVal action As String)
        If Now.Millisecond > 700 Then Thread.Sleep(400)
        Unlock(f)
        f.ListBox1.Items.Clear()
        f.ListBox1.Items.Add(kind & "," & Format(Now, "H:m:s") & "," & action)
        f.Button4.PerformClick()
        Tick(f.Timer1)
    End Sub

    ' Raises an event of a control or component the way it does itself, e.g. a timer's tick.
    Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs, Optional ByVal times As Integer = 1)
        For i As Integer = 1 To times
            target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
        Next
    End Sub

    Sub Tick(ByVal timer As Windows.Forms.Timer, Optional ByVal times As Integer = 1)
        Raise(timer, "OnTick", EventArgs.Empty, times)
    End Sub

    ' What the program asked of the host, once the stand-ins have written that many lines.
    Function Requests(ByVal count As Integer) As String()
        For i As Integer = 1 To 100
            If IO.File.ReadAllLines(Log).Length >= count Then Exit For
            Thread.Sleep(50)
        Next
        Return IO.File.ReadAllLines(Log)
    End Function

    ' Runs an action that opens a modal window, and inside it, once the window is open, another.
    Sub During(ByVal act As Action, ByVal inside As Action)
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   inside()
                               End Sub
        timer.Start()
        act()
        timer.Dispose()
    End Sub

    ' Runs an action that shows a message box, closes the box and gives back its text.
    Function Answer(ByVal act As Action) As String
        Dim text As String = Nothing
        During(act, Sub()
                        Dim box As Form = Application.OpenForms.Cast(Of Form)().First(Function(x) x.GetType().Name = "MessageBoxForm")
                        text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                        box.Close()
                    End Sub)
        Return text
    End Function
End Module
