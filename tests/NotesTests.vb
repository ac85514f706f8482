''' <summary>
''' Notes: saving, listing, showing and deleting them, their marks on the month grid, and the
''' theme kept in the settings file. Each test starts with an empty notes folder.
''' </summary>
Public Class NotesTests

    ''' <summary>
    ''' Each test starts with an empty notes folder and an updated list.
    ''' </summary>
    Public Sub New()
        Ui.ClearNotes()
    End Sub

    ''' <summary>Fills the note fields of Form1 and presses AppButton; hands back the message boxes.</summary>
    Friend Shared Function SaveNote(hour As Integer, minute As Integer, day As Integer, month As Integer, text As String) As List(Of String)
        ' Every message box the save opens is answered OK, and its text is handed back.
        Return Ui.Answering(DialogResult.OK,
            Sub()
                Dim f = Ui.Calendar()
                f.TabControl1.SelectedTab = f.TabPage2
                ' The month and day lists start at 1, hence the minus one; the hour and minute
                ' lists start at 0, so their index is the value.
                f.SetMonth.SelectedIndex = month - 1
                f.SetDay.SelectedIndex = day - 1
                f.SetHour.SelectedIndex = hour
                f.SetMin.SelectedIndex = minute
                f.TextBox1.Text = text
                f.AppButton.PerformClick()
            End Sub)
    End Function

    Private Shared Sub SaveTwoNotes()
        SaveNote(8, 0, 2, 1, "Първа")
        SaveNote(20, 15, 3, 4, "Втора")
    End Sub

    Private Shared Function Notes() As String()
        ' Each note is one .dat file in ZapiskiPath.
        Return Directory.GetFiles(ZapiskiPath, "*.dat")
    End Function

    ''' <summary>On the last day of November and of February "Днес" takes that day's place and the list ends there.</summary>
    <Fact>
    Sub DayListEndsAtTheMonthsLastDay()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   Try
                       For Each shown In {11, 2}
                           ' The month is cleared first, so that selecting it again is a change
                           ' and the day list is filled anew.
                           f.SetMonth.SelectedIndex = -1
                           ' SDay is set to the month's last day. Visokosna picks a leap or a
                           ' common year, giving February 29 or 28 days; November has 30.
                           SDay = Date.DaysInMonth(If(Visokosna, 2024, 2026), shown)
                           f.SetMonth.SelectedIndex = shown - 1
                           ' The list ends at SDay, and its last entry is "Днес" in place of that
                           ' day's number.
                           Assert.Equal(SDay, f.SetDay.Items.Count)
                           Assert.Equal("Днес", CStr(f.SetDay.Items(SDay - 1)))
                       Next
                   Finally
                       ' Finally restores today's day and clears the month for later tests.
                       SDay = Date.Today.Day
                       f.SetMonth.SelectedIndex = -1
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub SaveNote()
        Dim said = SaveNote(9, 5, 7, 3, "Среща" & vbCrLf & "в залата")
        Assert.Equal("Календар|Записките за записани!", said.Single())
        Dim lines = File.ReadAllLines(Notes().Single())
        ' The show time is stored with two digits each: hour 9, minute 5, day 7, month 3 give
        ' "09:05-07.03".
        Assert.Equal("09:05-07.03", lines(0))
        ' The second line is the creation time in the same form.
        Assert.Matches("^\d\d:\d\d-\d\d\.\d\d$", lines(1))
        ' Each of the two characters of vbCrLf becomes " | ", so "Среща", CR, LF, "в залата" is
        ' stored as "Среща |  | в залата".
        Assert.Equal("Среща |  | в залата", lines(2))
        ' The file name, without its extension, is always 14 characters long.
        Assert.Equal(14, Path.GetFileNameWithoutExtension(Notes().Single()).Length)
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   Assert.Equal("Среща |  | в залата", f.ListBox1.Items.Cast(Of Object).Single())
                   ' EraseButton empties the text field.
                   f.EraseButton.PerformClick()
                   Assert.Equal("", f.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SaveRefusesAnEmptyFieldAndASecondNoteAtTheSameTime()
        SaveNote(18, 30, 1, 12, "Първа")
        Dim said = Ui.Answering(DialogResult.OK,
            Sub()
                Dim f = Ui.Calendar()
                ' With the minute cleared, the save is refused before anything is written.
                f.SetMin.SelectedIndex = -1
                f.AppButton.PerformClick()
            End Sub)
        Assert.Equal("Календар|Не сте задали Ден, Месец, Час или Минути", said.Single())
        ' A second note at the same date and time is refused, and the first file keeps its text.
        said = SaveNote(18, 30, 1, 12, "Втора")
        Assert.StartsWith("Календар|Вече съществува запис за тази дата и час!", said.Single())
        Assert.Equal("Първа", File.ReadAllLines(Notes().Single())(2))
    End Sub

    <Fact>
    Sub ListNotesByContentOrShowTime()
        SaveTwoNotes()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   f.TabControl1.SelectedTab = f.TabPage3
                   ' ComboBox1 index 0 lists the notes by content and index 1 by show time. The
                   ' order isn't fixed, so the items are sorted before comparing.
                   f.ComboBox1.SelectedIndex = 0
                   f.Button6.PerformClick()
                   Assert.Equal({"Втора", "Първа"}, f.ListBox1.Items.Cast(Of String).OrderBy(Function(s) s))
                   Assert.Equal("Всичко записки: 2", f.Label14.Text)
                   f.ComboBox1.SelectedIndex = 1
                   Assert.Equal({"08:00-02.01", "20:15-03.04"}, f.ListBox1.Items.Cast(Of String).OrderBy(Function(s) s))
                   ' The list goes back to content so later tests find notes by their text.
                   f.ComboBox1.SelectedIndex = 0
               End Sub)
    End Sub

    <Fact>
    Sub ShowOneNote()
        SaveTwoNotes()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   f.TabControl1.SelectedTab = f.TabPage3
                   ' The note is found in the list by its text; selecting it fills the fields.
                   f.ListBox1.SelectedIndex = f.ListBox1.Items.IndexOf("Втора")
                   Assert.Equal("Втора", f.TextBox4.Text)
                   Assert.Equal("20:15-03.04", f.txtShowIn.Text)
                   Assert.Matches("^\d\d:\d\d-\d\d\.\d\d$", f.txtDateCreate.Text)
                   ' The note's file is the one whose third line is its text.
                   Dim file = Notes().Single(Function(n) IO.File.ReadAllLines(n)(2) = "Втора")
                   Assert.Equal("Файл: " & file, f.Labelfile.Text)
                   Assert.True(f.Button7.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub DeleteOneNoteOnlyAfterYes()
        SaveTwoNotes()
        Dim f As Form1 = Nothing
        Ui.Run(Sub()
                   f = Ui.Calendar()
                   f.TabControl1.SelectedTab = f.TabPage3
                   f.ListBox1.SelectedIndex = f.ListBox1.Items.IndexOf("Първа")
               End Sub)
        ' No leaves both files in place.
        Dim said = Ui.Answering(DialogResult.No, Sub() f.Button7.PerformClick())
        Assert.EndsWith("|Наистина ли искате да изтриете запис Първа ?", said.Single())
        Assert.Equal(2, Notes().Length)
        ' Yes deletes the selected note's file, empties the fields and updates the list.
        Ui.Answering(DialogResult.Yes, Sub() f.Button7.PerformClick())
        Assert.Equal("Втора", File.ReadAllLines(Notes().Single())(2))
        Ui.Run(Sub()
                   Assert.Equal({"Втора"}, f.ListBox1.Items.Cast(Of String))
                   Assert.Equal("", f.TextBox4.Text)
                   Assert.Equal("", f.Labelfile.Text)
                   f.ListBox1.SelectedIndex = 0
               End Sub)
        ' A note whose file is already gone: nothing to delete, and the reminders go on.
        File.Delete(Notes().Single())
        ' With the file already gone there is nothing to delete, and Form3's clock keeps running.
        Ui.Answering(DialogResult.Yes, Sub() f.Button7.PerformClick())
        Ui.Run(Sub() Assert.True(Ui.Forms.Form3.Timer1.Enabled))
    End Sub

    ''' <summary>March 2026 starts on a Sunday, so day 10 is cell L16.</summary>
    <Fact>
    Sub MarkTheDaysWithNotesAndOpenOne()
        ' A note on 10 March.
        SaveNote(10, 30, 10, 3, "Рожден ден")
        Dim f As Form1 = Nothing
        Ui.Run(Sub()
                   ' February is shown first, so that showing March is a change of month.
                   Ui.ShowMonth(2026, 2)
                   f = Ui.ShowMonth(2026, 3)
                   Assert.Equal(Color.GreenYellow, f.L16.BackColor)
                   ' CheckBox1 turns the marks of days with notes off and on.
                   f.CheckBox1.Checked = False
                   Assert.NotEqual(Color.GreenYellow, f.L16.BackColor)
                   f.CheckBox1.Checked = True
                   Assert.Equal(Color.GreenYellow, f.L16.BackColor)
                   ' Only the day with the note is marked.
                   Assert.Equal(1, Enumerable.Range(1, 38).Count(Function(c) f.TabPage1.Controls("L" & c).BackColor = Color.GreenYellow))
                   ' A right click on a cell names that day and month in the menu item.
                   Ui.Raise(f.L16, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
                   Assert.Equal("Отвори Записки За: 10 Март", f.MnuShowThisSaveToolStripMenuItem.Text)
               End Sub)
        Dim said = Ui.Answering(DialogResult.OK, Sub() f.MnuShowThisSaveToolStripMenuItem.PerformClick())
        Assert.Equal("Календар - преглед на записки|Рожден ден" & vbCrLf & "* * *" & vbCrLf & "Дата и час на показване: 10:30-10.03", said.Single())
    End Sub

    <Fact>
    Sub ThemeIsSavedAndAppliedAtTheNextStart()
        ' The second theme item writes the settings file, "False" then "3".
        Ui.Run(Sub() Ui.Calendar().MnuTopic2ToolStripMenuItemToolStripMenuItem.PerformClick())
        Assert.Equal({"False", "3"}, File.ReadAllLines(ZapiskiPath & "Settings/kset.dat"))
        ' A new start begins with nothing in memory.
        Ui.Run(Sub() Theme = Nothing)
        Ui.Restart()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   Assert.True(f.MnuTopic2ToolStripMenuItemToolStripMenuItem.Checked)
                   Assert.NotNull(f.L1.Image)
                   ' The standard theme removes the cell images and writes "1" in place of "3".
                   f.MnuStandartTopicToolStripMenuItemToolStripMenuItem.PerformClick()
                   Assert.Null(f.L1.Image)
               End Sub)
        Assert.Equal({"False", "1"}, File.ReadAllLines(ZapiskiPath & "Settings/kset.dat"))
    End Sub
End Class
