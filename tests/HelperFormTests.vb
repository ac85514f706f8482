''' <summary>Form3, the hidden helper form: its one-second clock and its tray icon.</summary>
Public Class HelperFormTests

    Public Sub New()
        ' Each test starts without note files, so only the notes it saves can pop up.
        Ui.ClearNotes()
    End Sub

    Private Shared Function Notification() As FormNotification
        Return Application.OpenForms.OfType(Of FormNotification)().SingleOrDefault()
    End Function

    <Fact>
    Sub ADueNotePopsUpOnceAndOneDueAtAnotherMinuteDoesNot()
        ' Away from the end of a minute, so that "now" stays now while the test runs.
        Ui.WaitUntil(Function() Date.Now.Second < 45, 20)
        ' A note two minutes ahead isn't due: after 1.5 seconds, more than one tick of Form3's
        ' clock, there is still no pop-up.
        Dim later = Date.Now.AddMinutes(2)
        NotesTests.SaveNote(later.Hour, later.Minute, later.Day, later.Month, "По-късно")
        Threading.Thread.Sleep(1500)
        Ui.Run(Sub() Assert.Null(Notification()))
        Dim now = Date.Now
        ' A note at the current minute must pop up within the wait.
        NotesTests.SaveNote(now.Hour, now.Minute, now.Day, now.Month, "Сега")
        Ui.WaitUntil(Function() Notification() IsNot Nothing)
        Ui.Run(Sub()
                   Assert.Equal("Календар - записки", Notification().Text)
                   Assert.Equal("Сега", Notification().Label1.Text)
                   Assert.Equal(Color.Green, Notification().BackColor)
                   Notification().Button1.PerformClick()
               End Sub)
        ' After it is closed, further ticks in the same minute don't bring it back.
        Threading.Thread.Sleep(1500)
        Ui.Run(Sub() Assert.Null(Notification()))
    End Sub

    <Fact>
    Sub TrayIconBringsTheCalendarBackAfterHide()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   f.HideToolStripMenuItem1ToolStripMenuItem.PerformClick()
                   ' The double-click is raised directly on the tray icon, as the toolkit does for
                   ' a mouse.
                   Ui.Raise(Ui.Forms.Form3.NotifyIcon1, "OnDoubleClick", EventArgs.Empty)
                   Assert.True(f.Visible)
                   Assert.True(Ui.OnScreen(f))
                   Assert.True(f.ShowInTaskbar)
                   Assert.Equal(FormWindowState.Normal, f.WindowState)
                   ' The month list still has its 12 months after the form comes back.
                   Assert.Equal(12, f.Mes.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Sub StatusBarShowsTheTime()
        ' A placeholder that no time can equal; the wait ends when the clock's tick writes the
        ' time.
        Ui.Run(Sub() Ui.Calendar().ToolStripStatusLabel2.Text = "----")
        Ui.WaitUntil(Function() Ui.Calendar().ToolStripStatusLabel2.Text <> "----")
        Ui.Run(Sub()
                   ' The status bar holds TimeString, in HH:mm:ss form; the shown time may lag now
                   ' by up to two seconds.
                   Dim shown = Date.ParseExact(Ui.Calendar().ToolStripStatusLabel2.Text, "HH:mm:ss", Nothing)
                   Assert.InRange((Date.Now - shown).TotalSeconds, -1, 2)
               End Sub)
    End Sub
End Class
