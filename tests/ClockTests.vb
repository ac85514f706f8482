''' <summary>The clock tab's face and Form4, the screensaver clock.</summary>
Public Class ClockTests

    ''' <summary>Whether a pixel near the point at radius r and the given angle has one of the colours.</summary>
    Private Shared Function Near(face As Bitmap, degrees As Double, r As Integer, ParamArray colours As Color()) As Boolean
        ' The face is drawn into a 290 by 290 bitmap, so its centre is 145,145. Angle 0 points
        ' right, and since y grows downward the angles turn clockwise, so -90 is twelve o'clock.
        Dim x = CInt(145 + r * Math.Cos(degrees * Math.PI / 180))
        Dim y = CInt(145 + r * Math.Sin(degrees * Math.PI / 180))
        ' The 3 by 3 block around the point allows for the rounding of CInt and for anti-aliased
        ' edges.
        For dx = -1 To 1
            For dy = -1 To 1
                Dim p = face.GetPixel(x + dx, y + dy)
                ' A pixel matches when each of its channels is within 60 of the colour's channel.
                If colours.Any(Function(c) Math.Abs(CInt(p.R) - c.R) < 60 AndAlso Math.Abs(CInt(p.G) - c.G) < 60 AndAlso Math.Abs(CInt(p.B) - c.B) < 60) Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Sub ClockFaceHandsShowTheTime()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   f.TabControl1.SelectedTab = f.TabPage5
                   Dim face As Bitmap
                   Dim t As Date
                   ' The picture is taken again until the second hasn't changed meanwhile, so t is
                   ' the time the picture shows.
                   Do
                       t = Date.Now
                       face = New Bitmap(290, 290)
                       f.clock.DrawToBitmap(face, New Rectangle(0, 0, 290, 290))
                   Loop Until Date.Now.Second = t.Second
                   ' 6 degrees per second or minute and 30 per hour, less 90 to start at twelve.
                   ' At 3:30:15 the second hand is at 0, the minute hand at (30 + 0.25) * 6 - 90 =
                   ' 91.5 and the hour hand at (3 + 0.5) * 30 - 90 = 15.
                   Dim second = t.Second * 6 - 90
                   Dim minute = (t.Minute + t.Second / 60) * 6 - 90
                   Dim hour = (t.Hour Mod 12 + t.Minute / 60) * 30 - 90
                   ' A longer hand drawn later may cover a shorter one where their angles are close.
                   Dim close = Function(a As Double, b As Double) Math.Abs((a - b + 540) Mod 360 - 180) < 8
                   ' Each hand is checked at its own distance from the centre: 108, 90 and 60
                   ' pixels.
                   Assert.True(Near(face, second, 108, Color.Red), "second hand at " & t.ToString("T"))
                   ' Blue is always accepted; red is added only where the second hand lies within
                   ' 8 degrees.
                   Assert.True(Near(face, minute, 90, Color.Blue, If(close(minute, second), Color.Red, Color.Blue)), "minute hand at " & t.ToString("T"))
                   Assert.True(Near(face, hour, 60, Color.Black, If(close(hour, second), Color.Red, Color.Black), If(close(hour, minute), Color.Blue, Color.Black)), "hour hand at " & t.ToString("T"))
               End Sub)
    End Sub

    <Fact>
    Sub ClockFaceIsRedrawnEverySecondWhileItsTabIsOpen()
        Dim paints = 0
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   f.TabControl1.SelectedTab = f.TabPage5
                   ' Choosing the clock tab sets TabClock, which makes Form3's one-second tick
                   ' refresh the clock.
                   Assert.True(TabClock)
                   AddHandler f.clock.Paint, Sub() paints += 1
               End Sub)
        ' The handler counts paints on the forms' thread; two within the wait show that the face
        ' is repainted again and again, not only once.
        Ui.WaitUntil(Function() paints >= 2)
    End Sub

    <Fact>
    Sub ScreensaverWithBackgroundThenTransparent()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   ' Button8 opens the context menu with the screensaver choices.
                   f.Button8.PerformClick()
                   Assert.True(f.ContextMenuStrip1.Visible)
                   f.MnuFullToolStripMenuItem.PerformClick()
                   Dim saver = Ui.Forms.Form4
                   Assert.True(saver.Visible)
                   Assert.Equal(f.ToolStripStatusLabel2.Text, saver.Label1.Text)
                   Assert.Equal(Color.Black, saver.BackColor)
               End Sub)
        Dim first = Color.Empty
        ' The colour is taken once and then awaited until it changes, which shows that RGBclock
        ' cycles it.
        Ui.Run(Sub() first = Ui.Forms.Form4.Label1.ForeColor)
        Ui.WaitUntil(Function() Ui.Forms.Form4.Label1.ForeColor <> first)
        Ui.Run(Sub()
                   Dim saver = Ui.Forms.Form4
                   ' A click on the label closes Form4, and a closed form that was shown without
                   ' ShowDialog is disposed.
                   Ui.Raise(saver.Label1, "OnClick", EventArgs.Empty)
                   Assert.True(saver.IsDisposed)
                   Ui.Calendar().MnuSTranspToolStripMenuItem.PerformClick()
                   saver = Ui.Forms.Form4
                   Assert.True(saver.Visible)
                   ' With black as the transparency key the black background vanishes and only the
                   ' time is left.
                   Assert.Equal(Color.Black, saver.TransparencyKey)
                   Ui.Raise(saver, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                   Assert.True(saver.IsDisposed)
               End Sub)
    End Sub
End Class
