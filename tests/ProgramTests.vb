' The start, the status popup and the user's own webcam list.
Public Class ProgramTests
    ''' <summary>
    ''' The scheme and extension differ in case, and the save test expects the file back exactly as
    ''' listed, so saving keeps the text as it stands.
    ''' </summary>
    ReadOnly Rows() As String = {"Cam One,http://a.example/one.jpg", "Cam Two,HTTPS://b.example/two.JPG"}

    ' Runs Sub Main as the program does, and closes the form it opened once the form is idle.
    Private Function RunMain(ByVal ParamArray Args() As String) As Form
        Dim Opened As Form = Nothing
        ' Closes the first open form at the first idle moment; closing it ends Application.Run, so
        ' Main returns, and the Opened check stops later idle events from closing again.
        Dim CloseOpened As EventHandler = Sub(sender, e)
                                              If Opened IsNot Nothing Then Return
                                              Opened = Application.OpenForms(0)
                                              Opened.Close()
                                          End Sub
        AddHandler Application.Idle, CloseOpened
        Try
            Module_Main.Main(Args)
        Finally
            ' Removed in Finally so that handlers do not pile up on Application.Idle across runs.
            RemoveHandler Application.Idle, CloseOpened
        End Try
        Return Opened
    End Function

    <Fact>
    Sub Start_ReadsTheListAndOpensTheNamedForm()
        gPList = Path.GetTempFileName()
        ' Traced through Main: the blank line is skipped, so the count is 2; the last line has no
        ' comma, so its description stays Nothing and InStr's 0 makes Mid take the whole line as
        ' location.
        File.WriteAllLines(gPList, {"Cam One,http://a.example/one.jpg", "", "http://b.example/two.jpg"})
        Assert.IsType(Of Mylist)(RunMain("Mylist"))
        Assert.Equal(2, gPList_Cnt)
        Assert.Equal("Cam One", gPList_Desc(1))
        Assert.Equal({"http://a.example/one.jpg", "http://b.example/two.jpg"}, {gPList_Loc(1), gPList_Loc(2)})
        Assert.Null(gPList_Desc(2))
        Assert.IsType(Of Form_LiveVid)(RunMain("Form_LiveVid"))
        Assert.IsType(Of Form_Radio)(RunMain("Form_Radio"))
        Assert.IsType(Of Form_Status)(RunMain("Form_Status"))
        Assert.IsType(Of Form_Status)(RunMain("Another"))
        ' Main reads the same file again, so the label shows the count of 2.
        Dim Status As Form_Status = RunMain()
        Assert.Equal("2 webcams in my list", Status.Label_Status.Text)
        File.Delete(gPList)
        ' With the file gone Lines stays empty, so the count drops to 0.
        RunMain()
        Assert.Equal(0, gPList_Cnt)
    End Sub

    <Fact>
    Sub StatusPopup_ClosesOnAClick()
        Dim Program As Process = StartProgram("RenteDex.exe", "")
        ' The title is matched as an anchored regular expression, so its parentheses are escaped.
        ClickWindow("Status \(Click to hide\)", 150, 15)
        Assert.True(Program.WaitForExit(20000))
    End Sub

    <Fact>
    Sub Mylist_ShowsARowForEachEntry()
        ' The lists count from 1, so element 0 is left empty; the second entry has no description.
        gPList_Cnt = 2
        gPList_Desc = {Nothing, "Cam One", Nothing}
        gPList_Loc = {Nothing, "http://a.example/one.jpg", "http://b.example/two.jpg"}
        Using List As New Mylist
            List.Show()
            Dim Grid As DataGridView = List.DataGridView1
            Assert.Equal({"Name", "Web Location"}, {Grid.Columns(0).HeaderText, Grid.Columns(1).HeaderText})
            ' Three rows for the two entries.
            Assert.Equal(3, Grid.Rows.Count)
            Assert.Equal({"Cam One", "http://a.example/one.jpg"}, {Grid.Rows(0).Cells(0).Value, Grid.Rows(0).Cells(1).Value})
            Assert.Equal({Nothing, "http://b.example/two.jpg"}, {Grid.Rows(1).Cells(0).Value, Grid.Rows(1).Cells(1).Value})
        End Using
    End Sub

    ' Opens Mylist on the given rows, then spoils the file, so that only the program can mend it.
    Private Function OpenMylist(ByVal ListRows() As String) As Process
        File.WriteAllLines(ListFile, ListRows)
        Dim Program As Process = StartProgram("RenteDex.exe", "Mylist")
        WaitForWindow("Mylist")
        ' Overwritten once the form is up, so only a later write by the program can restore the
        ' rows.
        File.WriteAllText(ListFile, "stale")
        Return Program
    End Function

    <Fact>
    Sub Save_WritesEveryRowAndEnds()
        Dim Program As Process = OpenMylist(Rows)
        ClickWindow("Save/Quit", 10, 10)
        AnswerMessageBox()
        Assert.True(Program.WaitForExit(20000))
        Assert.Equal(0, Program.ExitCode)
        Assert.Equal(Rows, File.ReadAllLines(ListFile))
    End Sub

    <Fact>
    Sub Save_RefusesALocationWithoutHttp()
        Dim Program As Process = OpenMylist({Rows(0), "Cam Two,ftp://b.example/two.jpg"})
        ClickWindow("Save/Quit", 10, 10)
        AnswerMessageBox()
        ' Still running after two seconds means the save was refused; "stale" left in the file
        ' shows nothing was written.
        Assert.False(Program.WaitForExit(2000))
        Program.Kill()
        Assert.Equal("stale", File.ReadAllText(ListFile))
    End Sub

    <Fact>
    Sub Delete_RemovesTheListAndEnds()
        Dim Program As Process = OpenMylist(Rows)
        ClickWindow("Delete MyList", 10, 10)
        Assert.True(Program.WaitForExit(20000))
        Assert.Equal(0, Program.ExitCode)
        Assert.False(File.Exists(ListFile))
    End Sub
End Class
