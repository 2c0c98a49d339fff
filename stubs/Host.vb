' Stand-in for two things the Windows host does that Mono cannot do here, compiled into the program:
' opening a document or a web address through the desktop (Process.Start, which Mono's shell
' execute does not carry out) is handed to xdg-open; setting the clock (the setters of Today and
' TimeOfDay, which Mono's Visual Basic run-time library refuses) is recorded, one line a request,
' in the file that HOST_STUB_LOG names, and the clock is left alone. Reading them gives the real clock.
Module Host
    Function Start(ByVal fileName As String) As Process
        Return Process.Start(New ProcessStartInfo("xdg-open", """" & fileName & """") With {.UseShellExecute = False})
    End Function

    Property Today() As Date
        Get
            Return DateAndTime.Today
        End Get
        Set(ByVal value As Date)
            Record("date " & value.ToString("yyyy-MM-dd"))
        End Set
    End Property

    Property TimeOfDay() As Date
        Get
            Return DateAndTime.TimeOfDay
        End Get
        Set(ByVal value As Date)
            Record("time " & value.ToString("HH:mm:ss"))
        End Set
    End Property

    Private Sub Record(ByVal request As String)
        Dim log As String = Environment.GetEnvironmentVariable("HOST_STUB_LOG")
        If log <> "" Then IO.File.AppendAllText(log, request & vbLf)
    End Sub
End Module
