Imports System.Globalization

''' <summary>The calendar tab and its menus, through Form1 as the program shows it.</summary>
Public Class CalendarTests
    ''' <summary>
    ''' Weekday names in the order of .NET's DayOfWeek, Sunday first, so WeekDays(date.DayOfWeek)
    ''' gives the name expected at the start of Form1's title.
    ''' </summary>
    Private Shared ReadOnly WeekDays As String() = {"Неделя", "Понеделник", "Вторник", "Сряда", "Четвъртък", "Петък", "Събота"}

    ''' <summary>The 38 cells as shown, "-" for a hidden one.</summary>
    Private Shared Function Grid(f As Form1) As String
        ' Cells L1 to L38 are looked up by name on the calendar tab and joined with commas, so a
        ' whole month compares as one string and a failure shows every cell at once.
        Return String.Join(",", Enumerable.Range(1, 38).Select(
            Function(c)
                Dim cell = f.TabPage1.Controls("L" & c)
                ' A hidden cell counts as "-" whatever text it still holds, so numbers left from a
                ' month shown earlier don't matter.
                Return If(cell.Visible, cell.Text, "-")
            End Function))
    End Function

    ''' <summary>The same from the real calendar: rows of seven starting on Monday.</summary>
    Private Shared Function RealGrid(year As Integer, month As Integer) As String
        ' DayOfWeek counts Sunday as 0; adding 6 and taking Mod 7 makes Monday 0 and Sunday 6,
        ' which is the number of empty cells before day 1. March 2026 starts on a Sunday, so first
        ' is 6 and day 1 falls in cell 7.
        Dim first = (CInt(New Date(year, month, 1).DayOfWeek) + 6) Mod 7
        ' Cell c holds day c - first when that lies within the month, else "-". With first 6 and
        ' 31 days, cells 7 to 37 hold 1 to 31, and cells 1 to 6 and 38 are "-".
        Return String.Join(",", Enumerable.Range(1, 38).Select(
            Function(c) If(c - first >= 1 AndAlso c - first <= Date.DaysInMonth(year, month), CStr(c - first), "-")))
    End Function

    ''' <summary>The title, day of the year and week of today's day number in the month shown.</summary>
    Private Shared Sub AssertDay(f As Form1, shown As Date)
        ' Mes lists the month names from index 0, hence Month - 1.
        Assert.Equal(WeekDays(shown.DayOfWeek) & ", " & shown.Day & " " & CStr(f.Mes.Items(shown.Month - 1)) & ", " & shown.Year, f.Text)
        Assert.Equal("Ден от годината: " & shown.DayOfYear, f.Den_Ot_Godina.Text)
        ' The progress bar's value is the day of the year itself, not a fraction of the year.
        Assert.Equal(shown.DayOfYear, f.ProgressBar1.Value)
        ' Weeks start on Monday, and week 1 is the first week with at least four days in the new
        ' year.
        Dim week = CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(shown, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
        Assert.Equal("Седмица: " & week, f.labelweek.Text)
    End Sub

    <Fact>
    Sub StartShowsTodaysMonth()
        ' Restart disposes Form1 and shows it again, so the month and highlight come from a fresh
        ' start and not from what an earlier test left.
        Ui.Restart()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   Dim today = Date.Today
                   Assert.True(f.Visible)
                   Assert.Equal(today.Month - 1, f.Mes.SelectedIndex)
                   Assert.Equal(today.Year, CInt(f.Godin.Value))
                   Assert.Equal(RealGrid(today.Year, today.Month), Grid(f))
                   ' The same Monday-based offset as in RealGrid: day 1 is in cell first + 1 and
                   ' today is in cell first + today.Day.
                   Dim first = (CInt(New Date(today.Year, today.Month, 1).DayOfWeek) + 6) Mod 7
                   Assert.Equal("1", f.TabPage1.Controls("L" & (first + 1)).Text)
                   Assert.Equal(Color.Yellow, f.TabPage1.Controls("L" & (first + today.Day)).BackColor)
                   AssertDay(f, today)
                   ' The tray icon's tooltip repeats the form's title.
                   Assert.Equal(f.Text, Ui.Forms.Form3.NotifyIcon1.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' March 2026 starts on a Sunday and has 31 days, September 1999 has 30, February 2026 is
    ''' common, February 2000 is leap by the 400 rule and February 1900 is common by the 100 rule.
    ''' </summary>
    <Theory>
    <InlineData(2026, 3)>
    <InlineData(1999, 9)>
    <InlineData(2026, 2)>
    <InlineData(2000, 2)>
    <InlineData(1900, 2)>
    Sub MonthGridMatchesTheRealCalendar(year As Integer, month As Integer)
        Ui.Run(Sub()
                   Dim f = Ui.ShowMonth(year, month)
                   Assert.Equal(RealGrid(year, month), Grid(f))
                   ' L36 opens the sixth row, and that row's week label is shown exactly when the
                   ' row is in use.
                   Assert.Equal(f.L36.Visible, f.week06.Visible)
               End Sub)
    End Sub

    ''' <summary>Day of the year and week number, before and after February in a common and a leap year.</summary>
    <Fact>
    Sub DayOfTheYearAndWeek()
        Ui.Run(Sub()
                   ' ShowMonth changes only the year and the month, so the expected date keeps
                   ' today's day. January, December and March all have 31 days, so New Date
                   ' succeeds whatever today's day is. 2023 is common and 2024 is leap.
                   For Each shown In {New Date(2023, 1, Date.Today.Day), New Date(2023, 12, Date.Today.Day), New Date(2024, 3, Date.Today.Day)}
                       AssertDay(Ui.ShowMonth(shown.Year, shown.Month), shown)
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' The week rows at the turn of the year, with the 15th highlighted: January 2024 begins with
    ''' week 1 and December 2027 ends with week 52.
    ''' </summary>
    <Fact>
    Sub WeekRowsAtTheTurnOfTheYear()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   Try
                       ' DateString is in month-day-year form, so characters 3 and 4 are the two
                       ' digits of the day. Setting them to "1" and "5" makes the 15th the
                       ' highlighted day.
                       Module1.Day = "1" : Module1.Day2 = "5"
                       ' Each tuple is a year, a month and the labels expected on the first five
                       ' week rows.
                       For Each shown In {(2024, 1, "1,2,3,4,5"), (2027, 12, "48,49,50,51,52")}
                           Ui.ShowMonth(shown.Item1, shown.Item2)
                           Assert.Equal(shown.Item3, String.Join(",", {f.week01, f.week02, f.week03, f.week04, f.week05}.Select(Function(l) l.Text)))
                       Next
                   Finally
                       ' Finally puts the digits of today's day back, so later tests see today
                       ' even when an assertion fails.
                       Module1.Day = DateString(3) : Module1.Day2 = DateString(4)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub AnotherMonth()
        Ui.Run(Sub()
                   Dim f = Ui.ShowMonth(2026, 7)
                   Assert.Equal(RealGrid(2026, 7), Grid(f))
                   ' The March menu item selects Mes index 2, and the grid and title follow
                   ' without another click on Godin.
                   f.MarToolStripMenuItemToolStripMenuItem.PerformClick()
                   Assert.Equal(2, f.Mes.SelectedIndex)
                   Assert.Equal(RealGrid(2026, 3), Grid(f))
                   AssertDay(f, New Date(2026, 3, Date.Today.Day))
               End Sub)
    End Sub

    <Fact>
    Sub AnotherYear()
        Ui.Run(Sub()
                   Dim f = Ui.ShowMonth(2026, 1)
                   ' UpButton moves the value from 2026 to 2027. The click on the spinner that
                   ' follows is the event a user's click on the arrow brings.
                   f.Godin.UpButton()
                   Ui.ClickGodin(f, "UpDownSpinner")
                   Assert.Equal(RealGrid(2027, 1), Grid(f))
                   AssertDay(f, New Date(2027, 1, Date.Today.Day))
                   ' This menu item sets the year to 1999 and keeps January.
                   f.ToolStripMenuItem13ToolStripMenuItem.PerformClick()
                   Assert.Equal(1999, CInt(f.Godin.Value))
                   Assert.Equal(RealGrid(1999, 1), Grid(f))
               End Sub)
    End Sub

    <Fact>
    Sub BackToToday()
        Ui.Run(Sub()
                   Dim today = Date.Today
                   ' The month is six months away from today's: in April (4) it is (4 + 5) Mod 12
                   ' + 1 = 10, October. With the years 1950 and 2090, going back to today must
                   ' change both the year and the month.
                   Dim f = Ui.ShowMonth(1950, (today.Month + 5) Mod 12 + 1)
                   f.Button2.PerformClick()
                   Assert.Equal(RealGrid(today.Year, today.Month), Grid(f))
                   AssertDay(f, today)
                   Ui.ShowMonth(2090, 5)
                   f.ToDayToolStripMenuItemToolStripMenuItem.PerformClick()
                   Assert.Equal(today.Year, CInt(f.Godin.Value))
                   Assert.Equal(RealGrid(today.Year, today.Month), Grid(f))
               End Sub)
    End Sub

    <Fact>
    Sub DayOfTheYearMessageTellsALeapYear()
        ' f is kept outside because Answering runs its action on the forms' thread itself.
        Dim f As Form1 = Nothing
        Ui.Run(Sub()
                   f = Ui.ShowMonth(2024, 1)
               End Sub)
        Dim said = Ui.Answering(DialogResult.OK, Sub() f.DeyofYearToolStripMenuItemToolStripMenuItem.PerformClick())
        ' In January the day of the year equals the day of the month, so the message carries
        ' Date.Today.Day. 2024 is a leap year.
        Assert.Equal("Календар|Това е " & Date.Today.Day & " ден от 2024г." & vbCrLf & "Тази година Е високосна", said.Single())
        ' 2023 is a common year, so the same item now answers with the other sentence.
        Ui.Run(Sub() Ui.ShowMonth(2023, 1))
        said = Ui.Answering(DialogResult.OK, Sub() f.DeyofYearToolStripMenuItemToolStripMenuItem.PerformClick())
        Assert.EndsWith("Тази година НЕ е високосна.", said.Single())
    End Sub

    <Fact>
    Sub Holidays()
        ' Answering hands back each box as "caption|text", so the caption "Календар" comes before
        ' the list.
        Dim said = Ui.Answering(DialogResult.OK, Sub() Ui.Calendar().PraznicibgToolStripMenuItemToolStripMenuItem.PerformClick())
        Assert.StartsWith("Календар|Национални празници на Република България", said.Single())
        Assert.Contains("3 Март - Освобождението на България", said.Single())
    End Sub

    <Fact>
    Sub About()
        Dim said = Ui.Answering(DialogResult.OK, Sub() Ui.Calendar().Button3.PerformClick())
        Assert.StartsWith("Календар|Календар v5.2", said.Single())
        said = Ui.Answering(DialogResult.OK, Sub() Ui.Calendar().AboutToolStripMenuItemToolStripMenuItem.PerformClick())
        Assert.Contains("Версия 5.2", said.Single())
    End Sub

    <Fact>
    Sub HideAndClose()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   ' Button1 hides the form, as the Hide menu item does.
                   f.Button1.PerformClick()
                   Assert.False(f.Visible)
                   f.Show()
                   f.HideToolStripMenuItem1ToolStripMenuItem.PerformClick()
                   Assert.False(f.Visible)
                   ' OnScreen asks the windowing layer directly, because Visible alone may not
                   ' show that the window is gone.
                   Assert.False(Ui.OnScreen(f))
                   ' Hiding also takes the form off the taskbar, so it is put back before the form
                   ' is shown again.
                   Assert.False(f.ShowInTaskbar)
                   f.ShowInTaskbar = True
                   f.Show()
                   ' Close keeps the form: it is neither disposed nor hidden, so the tray icon can
                   ' still bring it back.
                   f.Close()
                   Assert.False(f.IsDisposed)
                   Assert.True(f.Visible)
               End Sub)
    End Sub
End Class
