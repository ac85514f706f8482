''' <summary>Form2, the countdown timer, and FormNotification at its end.</summary>
Public Class TimerTests

    <Fact>
    Sub CountdownRunsDownAndShowsItsMessage()
        Dim timer As Form2 = Nothing
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   f.TabControl1.SelectedTab = f.TabPage2
                   ' The text typed on the notes tab becomes the text of the pop-up at the end.
                   f.TextBox2.Text = "Чаят е готов"
                   ' Button4 opens Form2.
                   f.Button4.PerformClick()
                   timer = Ui.Forms.Form2
                   Assert.True(timer.Visible)
                   ' Two seconds in all, so the progress bar's maximum is 2.
                   timer.txtSec.Text = "2"
                   timer.Button1.PerformClick()
                   Assert.StartsWith("Таймер: Пуснат в ", timer.lblstatus.Text)
                   Assert.Equal(2, timer.ProgressBar1.Maximum)
               End Sub)
        ' After the first tick one second is left.
        Ui.WaitUntil(Function() timer.txtSec.Text = "1")
        Ui.Run(Sub()
                   Assert.Equal(1, timer.ProgressBar1.Value)
                   ' While it runs, the field is read-only and the start button is off.
                   Assert.True(timer.txtSec.ReadOnly)
                   Assert.False(timer.Button1.Enabled)
                   ' The status bar shows hours, minutes and seconds without leading zeros.
                   Assert.Equal("Таймер: 0:0:1", Ui.Calendar().ToolStripStatusLabel3.Text)
               End Sub)
        ' At zero the pop-up opens in red, Timer3 stops, and the fields are unlocked and reset.
        Ui.WaitUntil(Function() Application.OpenForms.OfType(Of FormNotification).Any())
        Ui.Run(Sub()
                   Dim popup = Ui.Forms.FormNotification
                   Assert.Equal("Календар - Таймер", popup.Text)
                   Assert.Equal("Чаят е готов", popup.Label1.Text)
                   Assert.Equal(Color.Red, popup.BackColor)
                   Assert.Equal("0", timer.txtSec.Text)
                   Assert.False(timer.txtSec.ReadOnly)
                   Assert.True(timer.Button1.Enabled)
                   Assert.Equal("Таймер: нулиран!", timer.lblstatus.Text)
                   Assert.Equal("Таймер: нулиран!", Ui.Calendar().ToolStripStatusLabel3.Text)
                   Assert.False(Ui.Forms.Form3.Timer3.Enabled)
                   popup.Button1.PerformClick()
                   timer.Close()
                   ' The Timer menu item opens Form2 again after it was closed.
                   Ui.Calendar().TimerToolStripMenuItemToolStripMenuItem.PerformClick()
                   Assert.True(Ui.Forms.Form2.Visible)
                   Ui.Forms.Form2.Close()
               End Sub)
    End Sub

    ''' <summary>An empty field counts as 0, and a start at 0 ends at the first tick.</summary>
    <Fact>
    Sub CountdownFromNothingEnds()
        Dim timer As Form2 = Nothing
        Ui.Run(Sub()
                   Ui.Calendar().TimerToolStripMenuItemToolStripMenuItem.PerformClick()
                   timer = Ui.Forms.Form2
                   ' An empty hours field counts as 0, so the total is 0 seconds.
                   timer.txtHrs.Text = ""
                   timer.txtMin.Text = "0"
                   timer.txtSec.Text = "0"
                   timer.Button1.PerformClick()
               End Sub)
        ' A start at 0 ends at the first tick, with the status reset.
        Ui.WaitUntil(Function() timer.lblstatus.Text = "Таймер: нулиран!")
        Ui.Run(Sub()
                   Assert.Equal("0", timer.txtSec.Text)
                   Assert.False(Ui.Forms.Form3.Timer3.Enabled)
                   ' The pop-up and the timer are closed so later tests start without them.
                   Ui.Forms.FormNotification.Close()
                   timer.Close()
               End Sub)
    End Sub
End Class
