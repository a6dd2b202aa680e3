Imports System.IO

Module Module_Main
    Public gStatus As String
    ' The list sits beside the program, as C:\Apps\RenteDex\mylist.txt did.
    Public gPList As String = Path.Combine(Application.StartupPath, "mylist.txt")
    ' Entries are counted from 1, as Mylist_Load reads them.
    Public gPList_Cnt As Integer
    Public gPList_Desc() As String
    Public gPList_Loc() As String

    Public Sub Main(ByVal args() As String)
        Dim Lines() As String = {}
        If File.Exists(gPList) Then Lines = File.ReadAllLines(gPList)
        ReDim gPList_Desc(Lines.Length)
        ReDim gPList_Loc(Lines.Length)
        gPList_Cnt = 0
        For Each Line As String In Lines
            If Line = "" Then Continue For
            gPList_Cnt += 1
            ' "name,location" as Button_Save_Click writes it; a line without a comma is a location alone.
            Dim Comma As Integer = InStr(Line, ",")
            If Comma > 0 Then gPList_Desc(gPList_Cnt) = Left(Line, Comma - 1)
            gPList_Loc(gPList_Cnt) = Mid(Line, Comma + 1)
        Next
        gStatus = gPList_Cnt & " webcams in my list"
        Dim Start As Form
        Select Case If(args.Length > 0, args(0), "")
            Case "Mylist" : Start = New Mylist
            Case "Form_LiveVid" : Start = New Form_LiveVid
            Case "Form_Radio" : Start = New Form_Radio
            Case Else : Start = New Form_Status
        End Select
        Application.Run(Start)
    End Sub
End Module
