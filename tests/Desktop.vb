' Drives the built program as a user does: a child process on the test display, clicked and typed
' at through xdotool.
Module Desktop
    ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    ' The program's own list file, beside RenteDex.exe in the test's output folder.
    Public ReadOnly ListFile As String = Path.Combine(Folder, "mylist.txt")

    Function StartProgram(ByVal Program As String, ByVal Args As String) As Process
        ' Lets the windows of forms that this process has closed leave the display first.
        Application.DoEvents()
        Return Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Folder, Program) & """ " & Args) With {.UseShellExecute = False})
    End Function

    ' Runs xdotool for at most 20 seconds and returns what it printed.
    Function Xdotool(ByVal Args As String) As String
        Dim Tool As Process = Process.Start(New ProcessStartInfo("timeout", "20 xdotool " & Args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Output As String = Tool.StandardOutput.ReadToEnd()
        Tool.WaitForExit()
        Return Output.Trim()
    End Function

    ' Waits for a shown window of that exact title, and returns its id once it can take input.
    Function WaitForWindow(ByVal Title As String) As String
        Dim Window As String = Xdotool("search --sync --onlyvisible --limit 1 --name ""^" & Title & "$""")
        Assert.NotEqual("", Window)
        Threading.Thread.Sleep(500)
        Return Window
    End Function

    ' Waits for a shown window of that exact title and clicks it at (X, Y) of the window.
    Sub ClickWindow(ByVal Title As String, ByVal X As Integer, ByVal Y As Integer)
        Xdotool("mousemove --window " & WaitForWindow(Title) & " " & X & " " & Y & " click 1")
    End Sub

    ' Waits for a message box, whose title is the program's, and answers OK.
    Sub AnswerMessageBox()
        WaitForWindow("RenteDex")
        Xdotool("key Return")
    End Sub
End Module
