''' <summary>
''' The hidden helper form, never shown: it holds the file being read, the list of note files,
''' the one-second clock, the countdown's ticks and the tray icon.
''' </summary>
Public Class Form3

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        getvreme()
        Form1.ToolStripStatusLabel2.Text = TimeString
        ' Each note is checked against the clock; one whose show time is now pops up once.
        For i = 0 To saveslist.Items.Count - 1
            saveslist.SelectedIndex = i
            PreviewZapiski()
        Next i
        If zoneGMT = True Then zoneshow()
        If zoneGMT2 = True Then zoneshow2()
        If TabClock = True Then Form1.clock.Refresh()
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Module2.Timer()
    End Sub

    ''' <summary>
    ''' The way back after Hide or after closing, which only minimizes.
    ''' </summary>
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        Form1.Show()
        Form1.ShowInTaskbar = True
        Form1.WindowState = FormWindowState.Normal
        Form1.Activate()
    End Sub
End Class
