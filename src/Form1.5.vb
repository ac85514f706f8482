' Draws an analog clock inside a nested panel and handles many of the form's clicks, menu picks
' and selections. The panel repaints by redrawing the current time into one kept 290x290 bitmap
' and stretching that bitmap over its own size. FindPointOnCircle turns an angle into a point for
' the hour dots and for the three hands. Most form handlers write shared form fields such as
' GetDay, SelectDay, SYear or Mes.SelectedIndex, or pass a menu item's caption on, and then call
' routines kept elsewhere in the form. Right-clicking a day label from L15 to L38 attaches
' ContextMenuStrip2 and records the day before that menu's notes item can be clicked, and the
' clock menu items enable Timer1 and bring up Form4.
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Partial Public Class ClockPanel
        Inherits Panel
        Public Sub New()
            ' Double buffering paints into an off-screen buffer and copies the result in one step,
            ' so redrawing the whole face on every paint does not flicker.
            Me.DoubleBuffered = True
        End Sub

        ''' <summary>
        ''' Converts the angle from degrees to radians and steps radius pixels out from the origin.
        ''' Screen y grows downward, so larger angles turn clockwise. With origin (145,145) and
        ''' radius 128, 0 degrees gives (273,145) at the right and 90 degrees gives (145,273) at the
        ''' bottom. The Point constructor narrows the Double results to Integer, so they are rounded
        ''' to whole pixels.
        ''' </summary>
        Private Function FindPointOnCircle(originPoint As Point, radius As Double, angleDegrees As Double) As Point
            Return New Point(radius * Math.Cos(Math.PI * angleDegrees / 180) + originPoint.X, radius * Math.Sin(Math.PI * angleDegrees / 180) + originPoint.Y)

        End Function


        ''' <summary>
        ''' Draws one hand as a straight line out from the centre. Without a pen it builds its own
        ''' 8-pixel black pen and disposes it after the line. A pen that is passed in stays owned by
        ''' the caller and is not disposed here, which is why DrawClock holds its minute and second
        ''' pens in its own Using block.
        ''' </summary>
        Private Sub DrawHand(originPoint As Point, endPoint As Point, g As Graphics, Optional aPen As Pen = Nothing)

            If aPen Is Nothing Then
                Using handPen As New Pen(Brushes.Black)
                    handPen.Width = 8
                    ' The Using block disposes this default pen as soon as the line is drawn, so a
                    ' fresh pen is made each time the hour hand is drawn.
                    g.DrawLine(handPen, originPoint, endPoint)
                End Using
            Else
                g.DrawLine(aPen, originPoint, endPoint)
            End If

        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Every paint rebuilds the face from the current time. DrawImage then stretches the
            ' 290x290 bitmap to the panel's Width and Height, so a panel that is not square shows
            ' an oval clock.
            e.Graphics.DrawImage(DrawClock, 0, 0, Width, Height)
        End Sub

        ''' <summary>
        ''' One bitmap per panel, reused on every paint. DrawClock's fixed coordinates (centre at
        ''' 145,145, rim from 5 to 285) assume this 290x290 size, so changing the size means
        ''' changing those numbers too.
        ''' </summary>
        Private face As New Bitmap(290, 290)

        ''' <summary>
        ''' Draws the clock face for the current time on the one 290x290 image the panel keeps, and
        ''' returns it: hour marks, a black hour hand (70), a blue minute hand (100) and a red second
        ''' hand (115), measured from the centre.
        ''' </summary>
        Private Function DrawClock() As Image
            Dim centre As New Point(145, 145)
            ' Now is read once so that all three hands come from the same instant. Reading it
            ' separately for each hand could let the second or minute roll over between one hand
            ' and the next.
            Dim t As Date = Now
            ' The Graphics and both pens are disposed at End Using. The bitmap they draw on is the
            ' field face, and it outlives the call.
            Using g As Graphics = Graphics.FromImage(face), minutePen As New Pen(Color.Blue, 5), secondPen As New Pen(Color.Red, 3)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                ' The bitmap still holds the previous frame's hands, so it is wiped to white
                ' before anything is drawn.
                g.Clear(Color.White)
                ' The rim's box runs from 5 to 285, giving a radius of 140 around (145,145). That
                ' leaves the hour dots at radius 128 just inside the rim.
                g.DrawEllipse(Pens.Black, 5, 5, 280, 280)
                ' Twelve dots 30 degrees apart. h = 0 lands at the 3 o'clock position, but
                ' together the twelve angles cover every hour.
                For h As Integer = 0 To 11
                    Dim mark As Point = FindPointOnCircle(centre, 128, h * 30)
                    ' Subtracting 4 from each coordinate centres the 8x8 dot on the computed
                    ' point.
                    g.FillEllipse(Brushes.Black, mark.X - 4, mark.Y - 4, 8, 8)
                Next h
                ' Angle 0 points right, so 12 o'clock is -90 degrees.
                DrawHand(centre, FindPointOnCircle(centre, 70, (t.Hour Mod 12 + t.Minute / 60) * 30 - 90), g)
                ' Each hand's angle counts whole units plus the fraction of the next unit, minus
                ' 90. At 3:30:00 the hour hand sits at (3 + 30/60) * 30 - 90 = 15 degrees, just
                ' past 3 o'clock, and this minute hand at (30 + 0/60) * 6 - 90 = 90 degrees,
                ' straight down. Hour Mod 12 folds 15 into 3, and / is floating division, so the
                ' minute hand glides instead of jumping.
                DrawHand(centre, FindPointOnCircle(centre, 100, (t.Minute + t.Second / 60) * 6 - 90), g, minutePen)
                ' Only whole seconds are used, so the second hand moves in 6-degree steps. At 45
                ' seconds it points at 45 * 6 - 90 = 180 degrees, to the left.
                DrawHand(centre, FindPointOnCircle(centre, 115, t.Second * 6 - 90), g, secondPen)
            End Using
            ' Returns the same bitmap instance every time, not a copy, so callers must not dispose
            ' it. OnPaint only draws it.
            Return face
        End Function

        Private Function ChangeImageColor(source As Image, nCol As Color) As Bitmap

        End Function
    End Class

    ''''''''''''''' Записки Бутони''''''''''''''''''''''
    Private Sub L15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L15.MouseDown
        ' Only the right button is handled. A left press leaves the menu, its caption and GetDay
        ' untouched.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu is attached on the press. The context menu opens after the button is
            ' released, so even the first right-click on a label shows it.
            L15.ContextMenuStrip = ContextMenuStrip2
            ' The notes item's caption is rebuilt from this label's text and PokazvaneMesec on
            ' every right-click, so it names the day that was clicked.
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L15.Text & " " & PokazvaneMesec
            ' With Option Strict off, the label text is converted to a number for this comparison.
            ' Text 7 gives GetDay "07" and text 12 gives "12". Text that is not a number makes the
            ' conversion throw.
            If L15.Text < 10 Then
                GetDay = "0" & L15.Text
            Else
                GetDay = L15.Text
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same steps as L15, repeated for each label through L38, except that GetDay takes the label
    ''' text unchanged, with no leading zero added.
    ''' </summary>
    Private Sub L16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L16.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L16.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L16.Text & " " & PokazvaneMesec
            GetDay = L16.Text
        End If
    End Sub
    Private Sub L17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L17.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L17.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L17.Text & " " & PokazvaneMesec
            GetDay = L17.Text
        End If
    End Sub
    Private Sub L18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L18.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L18.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L18.Text & " " & PokazvaneMesec
            GetDay = L18.Text
        End If
    End Sub
    Private Sub L19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L19.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L19.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L19.Text & " " & PokazvaneMesec
            GetDay = L19.Text
        End If
    End Sub
    Private Sub L20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L20.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L20.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L20.Text & " " & PokazvaneMesec
            GetDay = L20.Text
        End If
    End Sub
    Private Sub L21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L21.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L21.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L21.Text & " " & PokazvaneMesec
            GetDay = L21.Text
        End If
    End Sub
    Private Sub L22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L22.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L22.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L22.Text & " " & PokazvaneMesec
            GetDay = L22.Text
        End If
    End Sub
    Private Sub L23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L23.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L23.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L23.Text & " " & PokazvaneMesec
            GetDay = L23.Text
        End If
    End Sub
    Private Sub L24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L24.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L24.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L24.Text & " " & PokazvaneMesec
            GetDay = L24.Text
        End If
    End Sub
    Private Sub L25_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L25.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L25.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L25.Text & " " & PokazvaneMesec
            GetDay = L25.Text
        End If
    End Sub
    Private Sub L26_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L26.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L26.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L26.Text & " " & PokazvaneMesec
            GetDay = L26.Text
        End If
    End Sub
    ''' <summary>
    ''' Every label handler assigns the same ContextMenuStrip2, so they all share one notes item.
    ''' Whichever label was right-clicked last decides its caption and GetDay.
    ''' </summary>
    Private Sub L27_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L27.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L27.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L27.Text & " " & PokazvaneMesec
            GetDay = L27.Text
        End If
    End Sub
    Private Sub L28_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L28.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L28.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L28.Text & " " & PokazvaneMesec
            GetDay = L28.Text
        End If
    End Sub
    Private Sub L29_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L29.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L29.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L29.Text & " " & PokazvaneMesec
            GetDay = L29.Text
        End If
    End Sub
    Private Sub L30_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L30.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L30.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L30.Text & " " & PokazvaneMesec
            GetDay = L30.Text
        End If
    End Sub
    Private Sub L31_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L31.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L31.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L31.Text & " " & PokazvaneMesec
            GetDay = L31.Text
        End If
    End Sub
    Private Sub L32_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L32.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L32.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L32.Text & " " & PokazvaneMesec
            GetDay = L32.Text
        End If
    End Sub
    Private Sub L33_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L33.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L33.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L33.Text & " " & PokazvaneMesec
            GetDay = L33.Text
        End If
    End Sub
    Private Sub L34_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L34.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L34.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L34.Text & " " & PokazvaneMesec
            GetDay = L34.Text
        End If
    End Sub
    Private Sub L35_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L35.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L35.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L35.Text & " " & PokazvaneMesec
            GetDay = L35.Text
        End If
    End Sub
    Private Sub L36_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L36.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L36.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L36.Text & " " & PokazvaneMesec
            GetDay = L36.Text
        End If
    End Sub
    Private Sub L37_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L37.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L37.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L37.Text & " " & PokazvaneMesec
            GetDay = L37.Text
        End If
    End Sub
    Private Sub L38_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L38.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            L38.ContextMenuStrip = ContextMenuStrip2
            MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L38.Text & " " & PokazvaneMesec
            GetDay = L38.Text
        End If
    End Sub

    ' Отвори Записки 
    Private Sub MnuShowThisSaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuShowThisSaveToolStripMenuItem.Click
        ' When the menu was opened from a day label, that label's mouse-down handler has just set
        ' this item's caption and GetDay, because the press comes before the menu opens.
        PreviewZapiski3()
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' CheckedChanged fires both on checking and on unchecking, including when Checked is set
        ' in code. Each change therefore runs exactly one of the two routines.
        If CheckBox1.Checked = True Then
            ShowInKalend()
        Else
            PokazvaneData()
        End If
    End Sub

    Private Sub SetDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDay.SelectedIndexChanged
        If SetDay.SelectedIndex < 9 Then
            ' & binds more loosely than +, so this computes "0" & (index + 1): index 4 gives "05".
            ' Index -1, meaning nothing is selected, gives "00".
            SelectDay = "0" & SetDay.SelectedIndex + 1
        Else
            ' From index 9 upward the day number is stored unpadded: index 9 gives 10 and index 30
            ' gives 31.
            SelectDay = SetDay.SelectedIndex + 1
        End If
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Runs on every selection change, including changes made from code, not only on user
        ' picks.
        getzapiski()
    End Sub

    ''' <summary>
    ''' Makes the same pair of calls as MnuStandartTopicToolStripMenuItemToolStripMenuItem_Click
    ''' further down, and the other two topic items also have twins below. The two sets are kept in
    ''' step by hand, so a change to one handler should be copied to its twin.
    ''' </summary>
    Private Sub MnuStandartTopicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStandartTopicToolStripMenuItem.Click

        SetTopic1()
        savesettings()
    End Sub

    Private Sub MnuTopic1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTopic1ToolStripMenuItem.Click

        SetTopic2()
        savesettings()
    End Sub

    Private Sub MnuTopic2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTopic2ToolStripMenuItem.Click

        SetTopic3()
        savesettings()

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Screen mouse position minus the form location gives a point relative to the form, which
        ' is what Show(Me, point) expects. The fixed offsets only nudge the menu near the cursor.
        ContextMenuStrip1.Show(Me, New Point(System.Windows.Forms.Control.MousePosition.X - Location.X - 5,
                                             System.Windows.Forms.Control.MousePosition.Y - Location.Y - 23))

    End Sub

    ''' <summary>
    ''' Same steps as MnuFullToolStripMenuItem_Click and MnuSFullToolStripMenuItem_Click below.
    ''' Form4 is the form's default instance, so calling Show on one that is already open does not
    ''' create a second window. BringToFront is what raises it above other windows.
    ''' </summary>
    Private Sub ClockToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClockToolStripMenuItem.Click
        R = 255
        G = 0
        B = 0
        Timer1.Enabled = True
        RGBclock()
        Form4.Show()
        Form4.BringToFront()
    End Sub

    Private Sub ToDayToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToDayToolStripMenuItemToolStripMenuItem.Click
        ' DateString returns today as MM-dd-yyyy, so characters 0 and 1 are the month, 3 and 4 the
        ' day, and 6 to 9 the year. Positions 2 and 5 are the separators and are skipped.
        Mounth = DateString(0)
        Mounth2 = DateString(1)
        Day = DateString(3)
        Day2 = DateString(4)
        Year = DateString(6)
        Year2 = DateString(7)
        Year3 = DateString(8)
        Year4 = DateString(9)
        ' The single characters are joined back into two- and four-digit strings. A month string
        ' such as "03" becomes 3 when the subtraction below converts it, giving index 2.
        SDay = Day & Day2
        SMounth = Mounth & Mounth2
        SYear = Year & Year2 & Year3 & Year4
        ' Setting Godin.Value and Mes.SelectedIndex moves the controls to today. SYear is then
        ' read back from Godin, so the later steps use the control's value.
        Godin.Value = SYear
        Mes.SelectedIndex = SMounth - 1
        SYear = Godin.Value

        ' DvaDniG keeps the year's last two digits: 1987 gives 87, and 2005 gives 5.
        If SYear >= 2000 Then
            DvaDniG = Godin.Value - 2000
        Else
            DvaDniG = Godin.Value - 1900
        End If

        Nulirane()

        Navigacia()
        ' SMounth is set again, as a number, from the selected index. Korekcia runs for the seven
        ' months with 31 days (indexes 0, 2, 4, 6, 7, 9 and 11) and Korekcia2 only for February.
        ' April, June, September and November call neither.
        Select Case Mes.SelectedIndex
            Case 0
                SMounth = 1
                Korekcia()
                '''''''''''''''''Февруари''''''''''''''''''
            Case 1
                SMounth = 2
                Korekcia2()
                '''''''''''''''''Март''''''''''''''''''''''
            Case 2
                SMounth = 3
                Korekcia()
                '''''''''''''''''Април''''''''''''''''''''''
            Case 3
                SMounth = 4
            Case 4
                SMounth = 5
                Korekcia()
            Case 5
                SMounth = 6
                '''''''''''''''''Юли''''''''''''''''''''''''
            Case 6
                SMounth = 7
                Korekcia()
                '''''''''''''''''Август'''''''''''''''''''''
            Case 7
                SMounth = 8
                Korekcia()
                '''''''''''''''''Септември''''''''''''''''''''''
            Case 8
                SMounth = 9
            Case 9
                SMounth = 10
                Korekcia()
                '''''''''''''''''Ноември''''''''''''''''''''''
            Case 10
                SMounth = 11
                '''''''''''''''''Декември''''''''''''''''''''''
            Case 11
                SMounth = 12
                Korekcia()
        End Select
        DenOtSedmicata()
        SkrivaneNula()
        DenOtGodinkata()
    End Sub

    Private Sub DeyofYearToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeyofYearToolStripMenuItemToolStripMenuItem.Click
        ' Den_Godinka, SYear and Visokosna are shown as they stand and nothing is recomputed here,
        ' so the message reflects whatever last set those fields. The two messages differ only in
        ' the leap-year sentence.
        If Visokosna = False Then
            MsgBox("Това е " & Den_Godinka & " ден от " & SYear & "г." & vbCrLf & "Тази година НЕ е високосна.", vbInformation, "Календар")
        Else
            MsgBox("Това е " & Den_Godinka & " ден от " & SYear & "г." & vbCrLf & "Тази година Е високосна", vbInformation, "Календар")
        End If
    End Sub

    Private Sub AboutToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItemToolStripMenuItem.Click
        MsgBox("Иван Петров" & vbCr & "E-mail: author@calendar.example" & vbCr & "www.calendar.example" & vbCr & "Версия 5.2 (2016)", vbInformation, "Календар")
        ' From here on, errors are ignored, so if the link cannot be opened the handler simply
        ' ends. MsgBox is modal, so the page opens only after the message box is dismissed.
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.calendar.example/")

    End Sub

    Private Sub HideToolStripMenuItem1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem1ToolStripMenuItem.Click
        ' The form is hidden, not closed, so its fields and timers live on. With the taskbar entry
        ' gone it can only come back through code. The entry goes first: changing it makes the
        ' window anew, which would show a hidden form again.
        Me.ShowInTaskbar = False
        Me.Hide()

    End Sub

    Private Sub JanToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JanToolStripMenuItemToolStripMenuItem.Click
        ' The menu items map to zero-based month indexes: January is 0, May is 4 and December is
        ' 11. Setting SelectedIndex from code raises the combo box's SelectedIndexChanged event
        ' just as a user pick does.
        Mes.SelectedIndex = 0
    End Sub

    Private Sub FebToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FebToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 1
    End Sub

    Private Sub MarToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 2
    End Sub

    Private Sub AprToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AprToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 3
    End Sub

    Private Sub MayToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MayToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 4
    End Sub

    Private Sub JunToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JunToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 5
    End Sub

    Private Sub JulToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JulToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 6
    End Sub

    Private Sub AugToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AugToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 7
    End Sub

    Private Sub SepToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SepToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 8
    End Sub

    Private Sub OctToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OctToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 9
    End Sub

    Private Sub NovToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 10
    End Sub

    Private Sub DecToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecToolStripMenuItemToolStripMenuItem.Click
        Mes.SelectedIndex = 11
    End Sub

    Private Sub PraznicibgToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PraznicibgToolStripMenuItemToolStripMenuItem.Click
        ' The holiday list is fixed text and does not depend on the year being shown.
        MsgBox("Национални празници на Република България" & vbCrLf & vbCrLf & "3 Март - Освобождението на България" & vbCrLf & "1 Май - Ден на труда" & vbCrLf & "6 Май - Гергьовден, Ден на храбростта и Българската армия" & vbCrLf & "24 Май - Ден на Българската просвета и култура и на славянската писменост" & vbCrLf & "6 Септември - Ден на Съединението на България" & vbCrLf & "22 Септември - Ден на Независимостта на България" & vbCrLf & "1 Ноември - Ден на Народните будители" & vbCrLf & "24 Декември - Бъдни вечер" & vbCrLf & "25, 26 Декември - КОледа, Рождество Христово", vbInformation, "Календар")
    End Sub

    Private Sub ToolStripMenuItem2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2ToolStripMenuItem.Click
        ' With Option Strict off, the item's caption is converted implicitly to Godin's value. A
        ' caption that is not numeric throws before IzborGodina runs, so IzborGodina only ever
        ' sees the new year already in place.
        Godin.Value = ToolStripMenuItem2ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem3ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem4ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem5ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem6ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem7ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem7ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem8ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem9ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem9ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem10ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem11ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem11ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem12ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem12ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem13ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13ToolStripMenuItem.Click
        Godin.Value = ToolStripMenuItem13ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub ToolStripMenuItem18ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18ToolStripMenuItem.Click
        ' Same pattern as the year items above: the caption goes into Godin.Value, then
        ' IzborGodina runs.
        Godin.Value = ToolStripMenuItem18ToolStripMenuItem.Text
        IzborGodina()
    End Sub

    Private Sub MnuStandartTopicToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStandartTopicToolStripMenuItemToolStripMenuItem.Click
        SetTopic1()
        savesettings()
    End Sub

    Private Sub MnuTopic1ToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTopic1ToolStripMenuItemToolStripMenuItem.Click
        SetTopic2()
        savesettings()
    End Sub

    Private Sub MnuTopic2ToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTopic2ToolStripMenuItemToolStripMenuItem.Click
        SetTopic3()
        savesettings()
    End Sub

    Private Sub TimerToolStripMenuItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerToolStripMenuItemToolStripMenuItem.Click
        ' MessageTimer is assigned before Form2.Show, so it already holds TextBox2's text when
        ' Form2 appears.
        MessageTimer = TextBox2.Text
        Form2.Show()
    End Sub

    ''''''''''''''''''''''''''''' Проверка избрана вкладка '''''''''''''''''''''''''''''
    Private Sub TabPage5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage5.Enter
        ' TabClock is True only while the fifth page is the last page entered. Each of the other
        ' four pages clears it on entry, so a new page needs its own Enter handler that sets it
        ' False as well.
        TabClock = True
    End Sub

    Private Sub TabPage1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Enter
        TabClock = False
    End Sub

    Private Sub TabPage2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Enter
        TabClock = False
    End Sub

    Private Sub TabPage3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Enter
        TabClock = False
    End Sub

    Private Sub TabPage4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage4.Enter
        TabClock = False
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''' Часовник ''''''''''''''''''''''''''''''''
    Private Sub MnuFullToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFullToolStripMenuItem.Click
        R = 255
        G = 0
        B = 0
        ' Same steps as ClockToolStripMenuItem_Click.
        Timer1.Enabled = True
        RGBclock()
        Form4.Show()
        Form4.BringToFront()
    End Sub

    Private Sub MnuTranspToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTranspToolStripMenuItem.Click
        R = 255
        G = 0
        B = 0
        Timer1.Enabled = True
        RGBclock()
        Form4.Show()
        Form4.BringToFront()
        ' TransparencyKey is set on Form4 after Show. Any part of Form4 painted exactly black
        ' becomes see-through, and mouse clicks there pass to whatever lies beneath.
        Form4.TransparencyKey = Color.Black
    End Sub

    ''' <summary>
    ''' Same body as MnuFullToolStripMenuItem_Click; only the menu item that triggers it differs.
    ''' </summary>
    Private Sub MnuSFullToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSFullToolStripMenuItem.Click
        R = 255
        G = 0
        B = 0
        Timer1.Enabled = True
        RGBclock()
        Form4.Show()
        Form4.BringToFront()
    End Sub

    Private Sub MnuSTranspToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSTranspToolStripMenuItem.Click
        R = 255
        G = 0
        B = 0
        Timer1.Enabled = True
        RGBclock()
        Form4.Show()
        Form4.BringToFront()
        ' Same as the transparent variant above: the shared clock steps, followed by a black
        ' TransparencyKey on Form4.
        Form4.TransparencyKey = Color.Black
    End Sub
End Class
