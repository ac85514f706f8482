''' <summary>
''' The pop-up for a due note (green) and for the end of the countdown (red); the callers colour
''' it after Show.
''' </summary>
Public Class FormNotification

    Private Sub FormNotification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = Message0
        Label1.Text = Message1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
