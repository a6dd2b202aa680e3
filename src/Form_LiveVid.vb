' Downloads a camera list when the form loads, parses it into parallel name and location arrays,
' and fills the combo box. Selecting an entry sends the browser to that entry's location. Combo
' index equals array index because both are filled in the same pass.
Imports System.Net
Imports System.IO
Public Class Form_LiveVid
    Const gVCamList = "http://www.webcamlist.example/cams/webvcams.txt"
    Dim VCam_Name(100) As String
    Dim VCam_Loc(100) As String
    Dim VCam_Max As Integer
    Dim VCam As Integer

    Private Sub ComboBox_Cameras_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Cameras.SelectedIndexChanged
        Dim selected As Integer
        selected = ComboBox_Cameras.SelectedIndex
        ' Rejects no selection (-1) and any index past the valid parsed entries.
        If selected < 0 OrElse selected >= VCam_Max Then Return
        WebBrowser1.Navigate(VCam_Loc(selected))
    End Sub

    Private Sub Form_LiveVid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ftp_VidCams()
        Me.Text = "Double Click on Video to zoom"
    End Sub
    Public Sub ftp_VidCams()
        'Web Request

        Dim reader As StreamReader = Nothing
        Dim Dat As String
        Dim wc As WebClient = New WebClient()
        Try
            reader = New StreamReader(wc.OpenRead(gVCamList))
            ComboBox_Cameras.Items.Clear()
            VCam = 0
            Dat = reader.ReadToEnd
            ' Records are separated by tildes and fields by commas, so "A,x~B,y" yields two
            ' cameras.
            Dim tilde() As String = Dat.Split("~")
            ' The arrays are sized to all segments, while VCam_Max counts only the valid ones.
            ReDim VCam_Name(UBound(tilde))
            ReDim VCam_Loc(UBound(tilde))
            VCam_Max = 0
            For VCam = 0 To UBound(tilde)
                Dim comma() As String
                comma = tilde(VCam).Split(",")
                ' Records without a comma are skipped without advancing VCam_Max.
                If comma.Length < 2 Then Continue For
                VCam_Name(VCam_Max) = comma(0)
                VCam_Loc(VCam_Max) = comma(1)
                ComboBox_Cameras.Items.Add(VCam_Name(VCam_Max))
                VCam_Max += 1
            Next
        Finally
            ' The reader stays Nothing if OpenRead throws.
            If reader IsNot Nothing Then
                reader.Close()
                reader.Dispose()
            End If
            wc.Dispose()
        End Try


    End Sub

End Class
