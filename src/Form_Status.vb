''' <summary>
''' Shows the value of gStatus in a label on load, and closes when the form or the label is clicked.
''' </summary>
Public Class Form_Status
    Private Sub Form_Status_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub Form_Status_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label_Status.Text = gStatus
    End Sub

    Private Sub Label_Status_Click(sender As Object, e As EventArgs) Handles Label_Status.Click
        Me.Close()
    End Sub
End Class
