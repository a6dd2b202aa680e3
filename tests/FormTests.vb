Imports System.Net

' The live-camera list, read through the stand-in web server as the program's proxy.
Public Class LiveVidTests
    Implements IDisposable
    ReadOnly Server As Process
    ''' <summary>
    ''' Captured when the instance is built, before the constructor body swaps in the test proxy, so
    ''' that Dispose can put the program's original proxy back.
    ''' </summary>
    ReadOnly ProgramProxy As IWebProxy = WebRequest.DefaultWebProxy
    ''' <summary>
    ''' Created before the server starts, but only shown at the end of the constructor, so the
    ''' form's loading runs once the server answers.
    ''' </summary>
    ReadOnly LiveVid As New Form_LiveVid

    Sub New()
        Dim Served As String = Path.Combine(Path.GetTempPath(), "rentedex-www")
        Directory.CreateDirectory(Path.Combine(Served, "cams"))
        ' Each entry is "name,location" and ends with "~", trailing one included; the first test
        ' expects exactly the two names from this text.
        File.WriteAllText(Path.Combine(Served, "cams", "webvcams.txt"), "Cam A,http://a.example/a.html~Cam B,http://b.example/b.html~")
        Server = StartProgram("WebServer.exe", "18081 """ & Served & """")
        ' Every request the form makes goes through this proxy, so the server sees the whole URL
        ' and answers from the served folder by its path alone.
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", 18081)
        ' Polls up to 100 times, 100 ms apart, until the server accepts a connection; if it never
        ' does, the loop simply ends.
        For Attempt As Integer = 1 To 100
            Try
                Using New Sockets.TcpClient("127.0.0.1", 18081)
                End Using
                Exit For
            Catch ex As Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        LiveVid.Show()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        LiveVid.Dispose()
        Server.Kill()
        WebRequest.DefaultWebProxy = ProgramProxy
    End Sub

    <Fact>
    Sub Load_FillsTheComboWithTheServedNames()
        Assert.Equal({"Cam A", "Cam B"}, LiveVid.ComboBox_Cameras.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub NoSelectionAfterAChoice_DoesNothing()
        ' Choosing an item and then clearing the choice raises the selection change with index -1;
        ' the list must come through it unchanged.
        LiveVid.ComboBox_Cameras.SelectedIndex = 1
        LiveVid.ComboBox_Cameras.SelectedIndex = -1
        Assert.Equal(2, LiveVid.ComboBox_Cameras.Items.Count)
    End Sub
End Class

' The radio, with the RunDll32 stand-in on PATH. Mono's browser loads no page here.
Public Class RadioTests
    Implements IDisposable
    ReadOnly Radio As New Form_Radio

    Sub New()
        Radio.Show()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Radio.Dispose()
    End Sub

    <Fact>
    Sub Open_ShowsTheRadio()
        Assert.True(Radio.Visible)
    End Sub

    <Fact>
    Sub ExitWithMusic_HidesAndStaysAlive()
        ' Hides the form without disposing it, unlike the no-music exit below.
        Radio.Button_ExitWithMusic.PerformClick()
        Assert.False(Radio.Visible)
        Assert.False(Radio.IsDisposed)
    End Sub

    <Fact>
    Sub ExitNoMusic_Closes()
        Radio.Button_ExitNoMusic.PerformClick()
        Assert.True(Radio.IsDisposed)
    End Sub

    <Fact>
    Sub MusicHomePage_KeepsTheRadioOpen()
        Radio.Button_MusicHomePage.PerformClick()
        Assert.True(Radio.Visible)
    End Sub

    <Fact>
    Sub PopUpWindow_IsCancelled()
        Dim PopUp As New ComponentModel.CancelEventArgs
        ' OnNewWindow is protected, so reflection invokes it; it raises the browser's NewWindow
        ' event as a pop-up would, letting the form's handler set Cancel.
        GetType(WebBrowser).GetMethod("OnNewWindow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Radio.WebBrowser1, {PopUp})
        Assert.True(PopUp.Cancel)
    End Sub
End Class
