''' <summary>
''' The countdown timer. Module2 reads and writes its fields; Form3.Timer3 brings the ticks.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TotalTimeInSec()
    End Sub
End Class
