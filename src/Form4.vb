''' <summary>
''' The screensaver clock: the time in large type over black, covering the screen. RGBclock
''' fills Label1 and cycles its colour; a click or a key closes it.
''' </summary>
Public Class Form4

    Private Sub Form4_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, Label1.Click, Me.KeyDown
        Me.Close()
    End Sub
End Class
