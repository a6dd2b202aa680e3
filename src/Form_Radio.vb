Imports System.Threading

Public Class Form_Radio
    ''' <summary>
    ''' Hide keeps the form and its WebBrowser alive so playback continues, whereas Close in the
    ''' other handler disposes them.
    ''' </summary>
    Private Sub Button_ExitWithMusic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_ExitWithMusic.Click
        Me.Hide()
    End Sub

    Private Sub Button_ExitNoMusic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_ExitNoMusic.Click
        Me.Close()
    End Sub

    Private Sub Button_MusicHomePage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_MusicHomePage.Click
        ' Script error dialogs from the page are suppressed before navigating.
        WebBrowser1.ScriptErrorsSuppressed = True
        WebBrowser1.Navigate("http://www.music-portal.example/main/radio.html")
    End Sub
    
    Private Sub Form_Radio_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' With Wait set to False the command starts hidden and returns at once, so the -1 timeout
        ' has no effect.
        Shell("RunDll32.exe InetCpl.cpl, ClearMyTracksByProcess 8", AppWinStyle.Hide, False, -1)
        Thread.Sleep(100)
    End Sub

    Private Sub WebBrowser1_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WebBrowser1.NewWindow
        ' Cancelling stops pages from opening separate browser windows.
        e.Cancel = True
    End Sub
End Class
