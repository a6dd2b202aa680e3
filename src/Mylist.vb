' Shows a list of names and web locations in a grid, lets the user edit it, and writes it back to
' the file at gPList. On load the grid is filled from the global arrays gPList_Desc and
' gPList_Loc. Save first checks every location, then rewrites the file with one comma-joined line
' per row. Both buttons end the whole application, not just this form.
Imports System.IO

Public Class Mylist
    Dim p_Index As String
    Dim p_Rows As String
    Dim p_Cols As String


    ''' <summary>
    ''' Removes the list file, if there is one, and then ends the program.
    ''' </summary>
    Private Sub Button_Delete_Click(sender As Object, e As EventArgs) Handles Button_Delete.Click
        If File.Exists(gPList) Then File.Delete(gPList)
        Application.Exit()
        End
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        Dim Str As String = ""
        Dim Prefix As String
        Dim Row_Cnt As Integer = 0
        'VERIFY DATA
        For Each Row As DataGridViewRow In DataGridView1.Rows
            ' Row_Cnt starts at 1 for the first row, so the row number shown in the messages
            ' counts from one.
            Row_Cnt += 1
            For Each c As DataGridViewCell In Row.Cells
                If c.Value Is Nothing Then
                Else
                    If c.ColumnIndex = 1 Then
                        Str = c.Value.ToString
                        Prefix = UCase(Mid(Str, 1, 4))
                        If Prefix = "HTTP" Then
                        Else
                            MsgBox("Requires 'http' See Row:" & Row_Cnt)
                            Exit Sub
                        End If
                        ' ".jpg" may appear anywhere in the text, in any case.
                        If InStr(UCase(Str), ".JPG") = 0 Then
                            MsgBox("Requires '.jpg' See Row:" & Row_Cnt)
                            Exit Sub
                        End If
                    Else
                    End If
                End If
            Next
        Next
        ' The file is deleted only after every row has passed, because a failed check leaves the
        ' sub earlier.
        If File.Exists(gPList) Then File.Delete(gPList)
        Dim writer As New StreamWriter(gPList)
        Str = ""

        For Each Row As DataGridViewRow In DataGridView1.Rows
            For Each c As DataGridViewCell In Row.Cells
                If c.Value Is Nothing Then
                Else
                    If Str = "" Then
                        Str = c.Value.ToString
                    Else
                        Str = Str & "," & c.Value.ToString
                    End If
                End If
            Next
            ' A row whose cells are all empty, such as the grid's new-entry row, builds no text
            ' and is not written.
            If Str = "" Then
            Else
                writer.WriteLine(Str)
            End If
            Str = ""
        Next
        writer.Close()
        MsgBox("Saved")
        Me.Close()
        Application.Exit()
        End
    End Sub

    Private Sub Mylist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Cnt As Integer
        DataGridView1.Columns.Clear()
        DataGridView1.Rows.Clear()
        ' ADD COLUMNS TO THE GRID
        DataGridView1.Columns.Add("Col0", "Name")
        DataGridView1.Columns(0).Width = 100
        DataGridView1.Columns.Add("Col1", "Web Location")
        DataGridView1.Columns(1).Width = 500
        ' GET THE LIST OF NAMES AND LOCATIONS
        For Cnt = 1 To gPList_Cnt
            DataGridView1.Rows.Add(New Object() {gPList_Desc(Cnt), gPList_Loc(Cnt)})
        Next
    End Sub
End Class
