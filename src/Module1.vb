''' <summary>
''' Builds and redraws a month calendar in Form1 from shared module state, and also drives the two
''' world clocks, the look of the day cells and the pickers' lists. A redraw runs a fixed chain: the
''' date goes into SDay, SMounth and SYear, Nulirane sets the 38 day cells L1 to L38 to 0, Navigacia
''' works out the weekday of the 1st and numbers the cells from it, Korekcia or Korekcia2 fixes the
''' month's end, and then the title, hidden cells, day of the year and week labels follow. The cells
''' form rows of seven that start on Monday, so L1 to L7 are the first row and L36 to L38 begin a
''' sixth row. No method here takes parameters; each reads and writes the public fields, so every
''' step depends on what the earlier ones left there. dnestoday shows today, ToDay and IzborGodina
''' redraw for the year in Godin and the month in Mes, and zoneshow and zoneshow2 format UTC plus an
''' hour offset.
''' </summary>
Module Module1
    ''' <summary>
    ''' Day of the year, 1 to 365 or 366, set by DenOtGodinkata; WeekCount reads it for the week
    ''' number.
    ''' </summary>
    Public Den_Godinka As Double
    ''' <summary>
    ''' Weekday of the shown day with Monday as 1 and Sunday as 7, mapped from DD by WeekCount so
    ''' that weeks run Monday to Sunday.
    ''' </summary>
    Public DayOfWeek As Double
    ''' <summary>
    ''' Week number of the shown day. WeekCount leaves a whole number here, so its text has no
    ''' decimal part and the string tests on the week labels can match it.
    ''' </summary>
    Public Week As Double
    ''' <summary>
    ''' Index 1 to 38 of the highlighted cell. PokazvaneData sets it only when a cell matches SDay,
    ''' and WeekCount takes its row of seven to choose which week label is black.
    ''' </summary>
    Public WeekLine As Integer
    ''' <summary>
    ''' Month name that DenOtSedmicata puts into the window title.
    ''' </summary>
    Public PokazvaneMesec As String
    ''' <summary>
    ''' Weekday of the shown day as text, 0 for Sunday, 1 for Monday up to 6 for Saturday, set by
    ''' DenOtSedmicata.
    ''' </summary>
    Public DD As String
    ''' <summary>
    ''' Day, Day2, Mounth, Mounth2 and Year to Year4 each hold one character of DateString.
    ''' Navigacia rebuilds SDay from Day and Day2 on every call, so these two fix which day number
    ''' is highlighted in any month shown.
    ''' </summary>
    Public Day As String
    Public Day2 As String
    Public Mounth As String
    Public Mounth2 As String
    Public Year As String
    Public Year2 As String
    Public Year3 As String
    Public Year4 As String
    ''' <summary>
    ''' The date being shown. SMounth is 1 to 12 once a Select Case on Mes has run, and
    ''' Iz4islqvaneDen and DenOtGodinkata branch on it.
    ''' </summary>
    Public SDay As Integer
    Public SMounth As Integer
    Public SYear As Integer
    ''' <summary>
    ''' Last two digits of SYear as text, for example 25 for 2025 or 87 for 1987; the weekday sums
    ''' add it and its quotient by 4.
    ''' </summary>
    Public DvaDniG As String
    ''' <summary>
    ''' Month code from the table below, chosen by Iz4islqvaneDen. The weekday sums add it, and
    ''' Korekcia and Korekcia2 compare it with that table.
    ''' </summary>
    Public Mesec As String
    ''' <summary>
    ''' Weekday of the 1st of the shown month, 0 for Sunday to 6 for Saturday. Kalend puts day 1 in
    ''' the matching column and WeekCount reads it to decide whether the turning year has 52 or 53
    ''' weeks.
    ''' </summary>
    Public Sbor As String
    ''' <summary>
    ''' Leap-year flag from Iz4islqvaneDen; DenOtGodinkata adds the leap day for dates from March
    ''' on.
    ''' </summary>
    Public Visokosna As Boolean
    Public setzapisi As String
    Public setzapisi2 As String
    ''' <summary>
    ''' Days in the shown month as text, 28 to 31, set by Iz4islqvaneDen.
    ''' </summary>
    Public MaxDays As String
    Public Shour As Integer
    ''' <summary>
    ''' Hour shown on each world clock once its offset is added, kept in 0 to 23.
    ''' </summary>
    Public Shour1 As Integer
    Public Shour2 As Integer
    Public RazlikaGM As Integer
    Public RazlikaGM2 As Integer
    Public Smin As Integer
    ''' <summary>
    ''' Minutes and seconds from the last GMTTime call, formatted by zoneshow and zoneshow2.
    ''' </summary>
    Public Smin1 As Integer
    Public Smin2 As Integer
    Public Second1 As Integer
    Public Second2 As Integer
    ''' <summary>
    ''' Whole-hour offsets from UTC for the two clocks; zoneshow and zoneshow2 add them to the UTC
    ''' hour.
    ''' </summary>
    Public utc1 As Integer
    Public utc2 As Integer
    Public TabClock As Boolean
    Public CheckNotice As Boolean
    ''' <summary>
    ''' UTC hour from the last GMTTime call, also that function's return value.
    ''' </summary>
    Public universalZone As Integer
    ''' <summary>
    ''' Reads the clock in UTC for the world clocks: the hour goes to universalZone, the minute to
    ''' Smin1 and Smin2 and the second to Second1 and Second2. It returns the hour.
    ''' </summary>
    Public Function GMTTime() As Integer
        ' One read of the clock, so the hour, minute and second all come from the same moment and
        ' cannot straddle a minute or hour boundary.
        Dim Sega As Date = Date.UtcNow
        universalZone = Sega.Hour
        Smin1 = Sega.Minute
        Smin2 = Sega.Minute
        Second1 = Sega.Second
        Second2 = Sega.Second
        Return universalZone
    End Function

    Public oncetime As Boolean = True
    Public zoneGMT As Boolean = False
    Public zoneGMT2 As Boolean = False

    ''' <summary>
    ''' Days per month with February at 28. DenOtGodinkata sums them for the day of the year and
    ''' Iz4islqvaneDen copies them to MaxDays; the leap-year February length is written as the
    ''' literal 29 where it is needed.
    ''' </summary>
    Public M1 As Integer = 31
    Public M2 As Integer = 28
    Public M3 As Integer = 31
    Public M4 As Integer = 30
    Public M5 As Integer = 31
    Public M6 As Integer = 30
    Public M7 As Integer = 31
    Public M8 As Integer = 31
    Public M9 As Integer = 30
    Public M10 As Integer = 31
    Public M11 As Integer = 30
    Public M12 As Integer = 31
    ''' <summary>
    ''' Century values for the weekday sums. Iz4islqvaneDen and DenOtSedmicata add God1900_1999_0
    ''' for years 1900 to 1999 and God2000_2099_6 for years 2000 to 2099.
    ''' </summary>
    Public God1752_1799_4 As Object = 4
    Public God1800_1899_2 As Object = 2
    Public God1900_1999_0 As Object = 0
    Public God2000_2099_6 As Object = 6
    Public God2100_2199_4 As Object = 4
    ''' <summary>
    ''' Month codes for the weekday sum: the weekday of day d is (century value + yy + yy \ 4 + code
    ''' + d) Mod 7, with 0 for Sunday and 1 for Monday. JanV and FebV take the place of Jan and Feb
    ''' in a leap year and are one less, because yy \ 4 already counts that year's 29 February.
    ''' Example: 1 January 2024 gives 6 + 24 + 6 + 6 + 1 = 43, and 43 Mod 7 = 1, a Monday.
    ''' </summary>
    Public Jan As Object = 0
    Public JanV As Object = 6
    Public Feb As Object = 3
    Public FebV As Object = 2
    Public Mar As Object = 3
    Public Apr As Object = 6
    Public May As Object = 1
    Public Jun As Object = 4
    Public Jul As Object = 6
    Public Aug As Object = 2
    Public Sep As Object = 5
    Public Oct As Object = 0
    Public Nov As Object = 3
    Public Dec As Object = 5

    ''' <summary>
    ''' Fills the minute, hour and month pickers and the two-entry chooser. Each call appends to the
    ''' lists, so a second call adds every entry again after the first set.
    ''' </summary>
    Public Function LoadDaysZapiski() As Integer
        Dim num As Integer
        num = 0
        ' Adds 60 minute entries, 00 to 59. Values below 10 go in as padded strings such as 07 and
        ' the rest as Integers, so the list holds mixed item types that display alike; code
        ' reading SelectedItem gets either type.
        Do While num <= 59
            If num < 10 Then
                Form1.SetMin.Items.Add("0" & num)
            End If
            If num >= 10 Then
                Form1.SetMin.Items.Add(num)
            End If
            num = num + 1
        Loop
        num = 0
        ' Adds 24 hour entries, 00 to 23, mixing padded strings and Integers the same way as the
        ' minutes.
        Do While num <= 23
            If num < 10 Then
                Form1.SetHour.Items.Add("0" & num)
            End If
            If num >= 10 Then
                Form1.SetHour.Items.Add(num)
            End If
            num = num + 1
        Loop
        ' Months go in as the Integers 1 to 12, without padding.
        num = 1
        Do While num <= 12
            Form1.SetMonth.Items.Add(num)

            num = num + 1
        Loop
        ' Two choices, the content and the date and time to show. Setting SelectedIndex to 0 picks
        ' the first and raises the box's SelectedIndexChanged event when the index was not already
        ' 0.
        Form1.ComboBox1.Items.Add("Съдържание")
        Form1.ComboBox1.Items.Add("Дата и час за показване")
        Form1.ComboBox1.SelectedIndex = 0
    End Function

    ''' <summary>
    ''' Shows today's date: reads the system date, moves Godin and Mes to it, rebuilds the grid,
    ''' then sets the title, hides empty cells, computes the day of the year and week labels and
    ''' highlights today.
    ''' </summary>
    Public Function dnestoday() As Integer


        ' DateString gives the date as MM-dd-yyyy, so characters 0 and 1 are the month, 3 and 4
        ' the day and 6 to 9 the year. Example: 03-15-2025 gives Mounth 0, Mounth2 3, Day 1 and
        ' Day2 5.
        Mounth = DateString(0)
        Mounth2 = DateString(1)
        Day = DateString(3)
        Day2 = DateString(4)
        Year = DateString(6)
        Year2 = DateString(7)
        Year3 = DateString(8)
        Year4 = DateString(9)
        ' Joining two characters and assigning to Integer drops a leading zero, so 0 and 3 become
        ' 3. From 03-15-2025, SDay, SMounth and SYear become 15, 3 and 2025.
        SDay = Day & Day2
        SMounth = Mounth & Mounth2
        SYear = Year & Year2 & Year3 & Year4
        ' Moves Godin and Mes to today, so the Select Case below on Mes.SelectedIndex picks the
        ' same month; index 0 is January, so month 3 selects index 2.
        Form1.Godin.Value = SYear
        Form1.Mes.SelectedIndex = SMounth - 1
        ' SYear is read back so it equals what Godin now holds.
        SYear = Form1.Godin.Value

        ' Two-digit year for the weekday sums: 2025 gives 25 and 1987 gives 87.
        If SYear >= 2000 Then
            DvaDniG = Form1.Godin.Value - 2000
        Else
            DvaDniG = Form1.Godin.Value - 1900
        End If
        ' The zeroing comes first because Kalend finds its start cell by looking for a 1, and a 1
        ' left from the last month in another of L1 to L7 would start a second run of numbers.
        Nulirane()
        ' Navigacia uses the SMounth set above, so Mesec, Sbor and the grid here belong to today's
        ' month.
        Navigacia()
        ' The month end depends on its length: the 31-day months get Korekcia, February gets
        ' Korekcia2, and April, June, September and November need nothing because Kalend stops at
        ' day 30.
        Select Case Form1.Mes.SelectedIndex
            Case 0
                SMounth = 1
                Call Korekcia()
            Case 1
                SMounth = 2
                Call Korekcia2()

            Case 2
                SMounth = 3
                Call Korekcia()

            Case 3
                SMounth = 4

            Case 4
                SMounth = 5
                Call Korekcia()

            Case 5
                SMounth = 6

            Case 6
                SMounth = 7
                Call Korekcia()

            Case 7
                SMounth = 8
                Call Korekcia()

            Case 8
                SMounth = 9

            Case 9
                SMounth = 10
                Call Korekcia()

            Case 10
                SMounth = 11

            Case 11
                SMounth = 12
                Call Korekcia()

        End Select
        ' DenOtSedmicata must come before DenOtGodinkata, since the WeekCount call inside
        ' DenOtGodinkata maps DD, the weekday set here, to DayOfWeek.
        Call DenOtSedmicata()
        ' Runs after the month-end fix so that it also hides the cells Korekcia2 set to 0.
        Call SkrivaneNula()
        Call DenOtGodinkata()
        ' Runs again after Korekcia2, so a cleared February 29 or 30 loses its colour. WeekCount
        ' has already run inside DenOtGodinkata, using the WeekLine that Korekcia or the first
        ' pass in Navigacia left.
        Call PokazvaneData()
        Call ShowInKalend()
        ' The tray icon's tooltip repeats the window title just set by DenOtSedmicata.
        Form3.NotifyIcon1.Text = Form1.Text
    End Function

    ''' <summary>
    ''' Sets Visokosna, Mesec and MaxDays for SYear and SMounth, and Sbor, the weekday of the 1st:
    ''' (century value + DvaDniG + DvaDniG \ 4 + Mesec + 1) Mod 7. Example: March 2025 gives 6 + 25
    ''' + 6 + 3 + 1 = 41, and 41 Mod 7 = 6, a Saturday, so Kalend starts in L6.
    ''' </summary>
    Public Function Iz4islqvaneDen() As Integer
        ' And binds tighter than Or, so a year is leap when divisible by 400, or divisible by 4
        ' and not by 100: 2000 and 2024 are leap years, 1900 and 2023 are not.
        If SYear Mod 400 = 0 Or SYear Mod 4 = 0 And SYear Mod 100 <> 0 Then
            Visokosna = True
        Else
            Visokosna = False
        End If

        If SMounth = 1 Then
            Mesec = Jan
            MaxDays = M1
        End If

        If SMounth = 2 Then
            Mesec = Feb
            MaxDays = M2
        End If

        ' These tests come after the plain January and February ones and overwrite them in a leap
        ' year; put before them, they would be overwritten by the normal codes instead.
        If SMounth = 1 And Visokosna = True Then
            Mesec = JanV
            MaxDays = M1
        End If

        ' February's leap length is the literal 29, since M2 stays 28.
        If SMounth = 2 And Visokosna = True Then
            Mesec = FebV
            MaxDays = 29
        End If

        If SMounth = 3 Then
            Mesec = Mar
            MaxDays = M3
        End If

        If SMounth = 4 Then
            Mesec = Apr
            MaxDays = M4
        End If

        If SMounth = 5 Then
            Mesec = May
            MaxDays = M5
        End If

        If SMounth = 6 Then
            Mesec = Jun
            MaxDays = M6
        End If

        If SMounth = 7 Then
            Mesec = Jul
            MaxDays = M7
        End If

        If SMounth = 8 Then
            Mesec = Aug
            MaxDays = M8
        End If

        If SMounth = 9 Then
            Mesec = Sep
            MaxDays = M9
        End If

        If SMounth = 10 Then
            Mesec = Oct
            MaxDays = M10
        End If

        If SMounth = 11 Then
            Mesec = Nov
            MaxDays = M11
        End If

        If SMounth = 12 Then
            Mesec = Dec
            MaxDays = M12
        End If
        ' Only SYear from 1900 to 2099 recomputes Sbor; for any other year neither block runs and
        ' Sbor keeps the value from the last call.
        If SYear >= 2000 And SYear <= 2099 Then
            ' The + 1 stands for the day of the month, the 1st, so Sbor is the weekday Kalend
            ' starts from; DenOtSedmicata uses the same sum with SDay in its place.
            Sbor = God2000_2099_6 + DvaDniG + DvaDniG \ 4 + Mesec + 1
            Sbor = Sbor Mod 7
        End If
        If SYear >= 1900 And SYear <= 1999 Then
            Sbor = God1900_1999_0 + DvaDniG + DvaDniG \ 4 + Mesec + 1
            Sbor = Sbor Mod 7
        End If

    End Function

    ''' <summary>
    ''' Numbers the grid from the weekday in Sbor. It first puts 1 in that weekday's column, L1 for
    ''' Monday to L7 for Sunday, then the block for whichever of L1 to L7 holds 1 writes 2 to 30
    ''' into the next 29 cells. It needs the grid zeroed by Nulirane: once a run is written, the
    ''' later start cells hold numbers above 1, so only one block fires. Example: Sbor 6 puts 1 in
    ''' L6 and 30 in L35.
    ''' </summary>
    Public Function Kalend() As Integer
        If Sbor = 1 Then
            Form1.L1.Text = 1
        End If
        If Sbor = 2 Then
            Form1.L2.Text = 1
        End If

        If Sbor = 3 Then
            Form1.L3.Text = 1
        End If

        If Sbor = 4 Then
            Form1.L4.Text = 1
        End If

        If Sbor = 5 Then
            Form1.L5.Text = 1
        End If

        If Sbor = 6 Then
            Form1.L6.Text = 1
        End If

        If Sbor = 7 Then
            Form1.L7.Text = 1
        End If

        ' Sbor is a Mod 7 result, so Sunday arrives as 0 and, like 7, puts day 1 in L7, the last
        ' column.
        If Sbor = 0 Then
            Form1.L7.Text = 1
        End If

        ' Each label text is turned into a number for the test, so the 0 from Nulirane fails and
        ' only the start cell passes.
        If Form1.L1.Text = 1 Then
            Form1.L2.Text = 2
            Form1.L3.Text = 3
            Form1.L4.Text = 4
            Form1.L5.Text = 5
            Form1.L6.Text = 6
            Form1.L7.Text = 7
            Form1.L8.Text = 8
            Form1.L9.Text = 9
            Form1.L10.Text = 10
            Form1.L11.Text = 11
            Form1.L12.Text = 12
            Form1.L13.Text = 13
            Form1.L14.Text = 14
            Form1.L15.Text = 15
            Form1.L16.Text = 16
            Form1.L17.Text = 17
            Form1.L18.Text = 18
            Form1.L19.Text = 19
            Form1.L20.Text = 20
            Form1.L21.Text = 21
            Form1.L22.Text = 22
            Form1.L23.Text = 23
            Form1.L24.Text = 24
            Form1.L25.Text = 25
            Form1.L26.Text = 26
            Form1.L27.Text = 27
            Form1.L28.Text = 28
            Form1.L29.Text = 29
            Form1.L30.Text = 30
        End If

        If Form1.L2.Text = 1 Then
            Form1.L3.Text = 2
            Form1.L4.Text = 3
            Form1.L5.Text = 4
            Form1.L6.Text = 5
            Form1.L7.Text = 6
            Form1.L8.Text = 7
            Form1.L9.Text = 8
            Form1.L10.Text = 9
            Form1.L11.Text = 10
            Form1.L12.Text = 11
            Form1.L13.Text = 12
            Form1.L14.Text = 13
            Form1.L15.Text = 14
            Form1.L16.Text = 15
            Form1.L17.Text = 16
            Form1.L18.Text = 17
            Form1.L19.Text = 18
            Form1.L20.Text = 19
            Form1.L21.Text = 20
            Form1.L22.Text = 21
            Form1.L23.Text = 22
            Form1.L24.Text = 23
            Form1.L25.Text = 24
            Form1.L26.Text = 25
            Form1.L27.Text = 26
            Form1.L28.Text = 27
            Form1.L29.Text = 28
            Form1.L30.Text = 29
            Form1.L31.Text = 30
        End If

        If Form1.L3.Text = 1 Then
            Form1.L4.Text = 2
            Form1.L5.Text = 3
            Form1.L6.Text = 4
            Form1.L7.Text = 5
            Form1.L8.Text = 6
            Form1.L9.Text = 7
            Form1.L10.Text = 8
            Form1.L11.Text = 9
            Form1.L12.Text = 10
            Form1.L13.Text = 11
            Form1.L14.Text = 12
            Form1.L15.Text = 13
            Form1.L16.Text = 14
            Form1.L17.Text = 15
            Form1.L18.Text = 16
            Form1.L19.Text = 17
            Form1.L20.Text = 18
            Form1.L21.Text = 19
            Form1.L22.Text = 20
            Form1.L23.Text = 21
            Form1.L24.Text = 22
            Form1.L25.Text = 23
            Form1.L26.Text = 24
            Form1.L27.Text = 25
            Form1.L28.Text = 26
            Form1.L29.Text = 27
            Form1.L30.Text = 28
            Form1.L31.Text = 29
            Form1.L32.Text = 30
        End If

        If Form1.L4.Text = 1 Then
            Form1.L5.Text = 2
            Form1.L6.Text = 3
            Form1.L7.Text = 4
            Form1.L8.Text = 5
            Form1.L9.Text = 6
            Form1.L10.Text = 7
            Form1.L11.Text = 8
            Form1.L12.Text = 9
            Form1.L13.Text = 10
            Form1.L14.Text = 11
            Form1.L15.Text = 12
            Form1.L16.Text = 13
            Form1.L17.Text = 14
            Form1.L18.Text = 15
            Form1.L19.Text = 16
            Form1.L20.Text = 17
            Form1.L21.Text = 18
            Form1.L22.Text = 19
            Form1.L23.Text = 20
            Form1.L24.Text = 21
            Form1.L25.Text = 22
            Form1.L26.Text = 23
            Form1.L27.Text = 24
            Form1.L28.Text = 25
            Form1.L29.Text = 26
            Form1.L30.Text = 27
            Form1.L31.Text = 28
            Form1.L32.Text = 29
            Form1.L33.Text = 30
        End If

        If Form1.L5.Text = 1 Then
            Form1.L6.Text = 2
            Form1.L7.Text = 3
            Form1.L8.Text = 4
            Form1.L9.Text = 5
            Form1.L10.Text = 6
            Form1.L11.Text = 7
            Form1.L12.Text = 8
            Form1.L13.Text = 9
            Form1.L14.Text = 10
            Form1.L15.Text = 11
            Form1.L16.Text = 12
            Form1.L17.Text = 13
            Form1.L18.Text = 14
            Form1.L19.Text = 15
            Form1.L20.Text = 16
            Form1.L21.Text = 17
            Form1.L22.Text = 18
            Form1.L23.Text = 19
            Form1.L24.Text = 20
            Form1.L25.Text = 21
            Form1.L26.Text = 22
            Form1.L27.Text = 23
            Form1.L28.Text = 24
            Form1.L29.Text = 25
            Form1.L30.Text = 26
            Form1.L31.Text = 27
            Form1.L32.Text = 28
            Form1.L33.Text = 29
            Form1.L34.Text = 30
        End If

        If Form1.L6.Text = 1 Then
            Form1.L7.Text = 2
            Form1.L8.Text = 3
            Form1.L9.Text = 4
            Form1.L10.Text = 5
            Form1.L11.Text = 6
            Form1.L12.Text = 7
            Form1.L13.Text = 8
            Form1.L14.Text = 9
            Form1.L15.Text = 10
            Form1.L16.Text = 11
            Form1.L17.Text = 12
            Form1.L18.Text = 13
            Form1.L19.Text = 14
            Form1.L20.Text = 15
            Form1.L21.Text = 16
            Form1.L22.Text = 17
            Form1.L23.Text = 18
            Form1.L24.Text = 19
            Form1.L25.Text = 20
            Form1.L26.Text = 21
            Form1.L27.Text = 22
            Form1.L28.Text = 23
            Form1.L29.Text = 24
            Form1.L30.Text = 25
            Form1.L31.Text = 26
            Form1.L32.Text = 27
            Form1.L33.Text = 28
            Form1.L34.Text = 29
            Form1.L35.Text = 30
        End If

        ' With the 1st in L7 the run ends at L36, the first cell of the sixth row.
        If Form1.L7.Text = 1 Then
            Form1.L8.Text = 2
            Form1.L9.Text = 3
            Form1.L10.Text = 4
            Form1.L11.Text = 5
            Form1.L12.Text = 6
            Form1.L13.Text = 7
            Form1.L14.Text = 8
            Form1.L15.Text = 9
            Form1.L16.Text = 10
            Form1.L17.Text = 11
            Form1.L18.Text = 12
            Form1.L19.Text = 13
            Form1.L20.Text = 14
            Form1.L21.Text = 15
            Form1.L22.Text = 16
            Form1.L23.Text = 17
            Form1.L24.Text = 18
            Form1.L25.Text = 19
            Form1.L26.Text = 20
            Form1.L27.Text = 21
            Form1.L28.Text = 22
            Form1.L29.Text = 23
            Form1.L30.Text = 24
            Form1.L31.Text = 25
            Form1.L32.Text = 26
            Form1.L33.Text = 27
            Form1.L34.Text = 28
            Form1.L35.Text = 29
            Form1.L36.Text = 30
        End If
    End Function
    ''' <summary>
    ''' Kalend stops at 30, so this writes day 31 into the cell 30 places after the cell that holds
    ''' 1. Example: with the 1st in L3, day 31 goes in L33. It then highlights again, so that on the
    ''' 31st WeekLine points at day 31 before WeekCount reads it.
    ''' </summary>
    Public Function Korekcia() As Integer
        ' The test compares month codes, which repeat (October shares 0 with January, April shares
        ' 6 with July), so by itself it does not single out 31-day months; the Select Case blocks
        ' in dnestoday, ToDay and IzborGodina call this only for months 1, 3, 5, 7, 8, 10 and 12.
        If Mesec = Jan Or Mesec = Mar Or Mesec = May _
                Or Mesec = Jul Or Mesec = Aug Or Mesec = Oct _
                Or Mesec = Dec Then
            ' With the 1st in L1, Kalend already put 29 and 30 in L29 and L30, so only 31 is
            ' added.
            If Form1.L1.Text = 1 Then
                Form1.L31.Text = 31
            End If

            ' These blocks also rewrite 29 and 30 with the values Kalend gave those cells, so only
            ' the 31 is new.
            If Form1.L2.Text = 1 Then
                Form1.L30.Text = 29
                Form1.L31.Text = 30
                Form1.L32.Text = 31
            End If

            If Form1.L3.Text = 1 Then
                Form1.L31.Text = 29
                Form1.L32.Text = 30
                Form1.L33.Text = 31
            End If

            If Form1.L4.Text = 1 Then
                Form1.L32.Text = 29
                Form1.L33.Text = 30
                Form1.L34.Text = 31
            End If

            If Form1.L5.Text = 1 Then
                Form1.L33.Text = 29
                Form1.L34.Text = 30
                Form1.L35.Text = 31
            End If

            ' With the 1st in L6, day 31 lands in L36, which starts the sixth row; SkrivaneNula
            ' then shows that row and its week label.
            If Form1.L6.Text = 1 Then
                Form1.L36.Text = 31
            End If

            If Form1.L7.Text = 1 Then
                Form1.L35.Text = 29
                Form1.L36.Text = 30
                Form1.L37.Text = 31
            End If

        End If
        Call PokazvaneData()
    End Function
    ''' <summary>
    ''' Trims the grid to February. The first seven blocks zero every cell from the one Kalend
    ''' filled with 29 onward, so 29 and 30 disappear; in a leap year the last part puts 29 back
    ''' into the cell 28 places after the 1st. Example: in 2024 the 1st is a Thursday in L4, so L32
    ''' and L33 are cleared and L32 then gets 29 again.
    ''' </summary>
    Public Function Korekcia2() As Integer
        ' Cells past day 30 already hold 0 from Nulirane, so clearing them again changes nothing.
        If Form1.L1.Text = 1 Then
            Form1.L29.Text = "0"
            Form1.L30.Text = "0"
            Form1.L31.Text = "0"
            Form1.L32.Text = "0"
            Form1.L33.Text = "0"
        End If

        If Form1.L2.Text = 1 Then
            Form1.L30.Text = "0"
            Form1.L31.Text = "0"
            Form1.L32.Text = "0"
            Form1.L33.Text = "0"
            Form1.L34.Text = "0"
        End If


        If Form1.L3.Text = 1 Then
            Form1.L31.Text = "0"
            Form1.L32.Text = "0"
            Form1.L33.Text = "0"
            Form1.L34.Text = "0"
            Form1.L35.Text = "0"
        End If


        If Form1.L4.Text = 1 Then
            Form1.L32.Text = "0"
            Form1.L33.Text = "0"
            Form1.L34.Text = "0"
            Form1.L35.Text = "0"
        End If


        If Form1.L5.Text = 1 Then
            Form1.L33.Text = "0"
            Form1.L34.Text = "0"
            Form1.L35.Text = "0"
            Form1.L36.Text = "0"
            Form1.L37.Text = "0"
        End If

        If Form1.L6.Text = 1 Then
            Form1.L34.Text = "0"
            Form1.L35.Text = "0"
            Form1.L36.Text = "0"
            Form1.L37.Text = "0"
            Form1.L38.Text = "0"
        End If

        If Form1.L7.Text = 1 Then
            Form1.L35.Text = "0"
            Form1.L36.Text = "0"
            Form1.L37.Text = "0"
            Form1.L38.Text = "0"
        End If

        ' For February, Mesec equals FebV only in a leap year, as Iz4islqvaneDen sets it.
        If (Mesec = FebV) Then
            If Form1.L1.Text = 1 Then
                ' Writing 29 back lets SkrivaneNula show the cell, and the PokazvaneData call that
                ' follows in dnestoday can then highlight it on the 29th.
                Form1.L29.Text = "29"
                Form1.L30.Text = "0"
                Form1.L31.Text = "0"
                Form1.L32.Text = "0"

            End If

            If Form1.L2.Text = 1 Then
                Form1.L30.Text = "29"
                Form1.L31.Text = "0"
                Form1.L32.Text = "0"
                Form1.L33.Text = "0"
            End If

            If Form1.L3.Text = 1 Then
                Form1.L31.Text = "29"
                Form1.L32.Text = "0"
                Form1.L33.Text = "0"
                Form1.L34.Text = "0"
            End If

            If Form1.L4.Text = 1 Then
                Form1.L32.Text = "29"
                Form1.L33.Text = "0"
                Form1.L34.Text = "0"
                Form1.L35.Text = "0"
            End If

            If Form1.L5.Text = 1 Then
                Form1.L33.Text = "29"
                Form1.L34.Text = "0"
                Form1.L35.Text = "0"
                Form1.L36.Text = "0"
            End If

            If Form1.L6.Text = 1 Then
                Form1.L34.Text = "29"
                Form1.L35.Text = "0"
                Form1.L36.Text = "0"
            End If

            If Form1.L7.Text = 1 Then
                Form1.L35.Text = "29"
                Form1.L36.Text = "0"
                Form1.L37.Text = "0"
            End If

        End If
    End Function
    ''' <summary>
    ''' Highlights the cell whose number equals SDay in yellow bold and records its index in
    ''' WeekLine; every other cell is reset, to Tomato in the Saturday and Sunday columns and to the
    ''' default colour elsewhere. Each text is compared as a number with SDay, so cells holding 0
    ''' never match. If no cell holds SDay, for example day 31 before Korekcia writes it, WeekLine
    ''' keeps the value from the previous call.
    ''' </summary>
    Public Function PokazvaneData() As Integer
        If SDay = Form1.L1.Text Then
            Form1.L1.BackColor = Color.Yellow
            ' New Font from an existing font and a style keeps its family and size and changes
            ' only the style, so the same pattern restores Regular below.
            Form1.L1.Font = New Font(Form1.L1.Font, FontStyle.Bold)
            WeekLine = 1
        Else
            Form1.L1.BackColor = Color.Empty
            Form1.L1.Font = New Font(Form1.L1.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L2.Text Then
            Form1.L2.BackColor = Color.Yellow
            Form1.L2.Font = New Font(Form1.L2.Font, FontStyle.Bold)
            WeekLine = 2
        Else
            Form1.L2.BackColor = Color.Empty
            Form1.L2.Font = New Font(Form1.L2.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L3.Text Then
            Form1.L3.BackColor = Color.Yellow
            Form1.L3.Font = New Font(Form1.L3.Font, FontStyle.Bold)
            WeekLine = 3
        Else
            Form1.L3.BackColor = Color.Empty
            Form1.L3.Font = New Font(Form1.L3.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L4.Text Then
            Form1.L4.BackColor = Color.Yellow
            Form1.L4.Font = New Font(Form1.L4.Font, FontStyle.Bold)
            WeekLine = 4
        Else
            Form1.L4.BackColor = Color.Empty
            Form1.L4.Font = New Font(Form1.L4.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L5.Text Then
            Form1.L5.BackColor = Color.Yellow
            Form1.L5.Font = New Font(Form1.L5.Font, FontStyle.Bold)
            WeekLine = 5
        Else
            Form1.L5.BackColor = Color.Empty
            Form1.L5.Font = New Font(Form1.L5.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L6.Text Then
            Form1.L6.BackColor = Color.Yellow
            Form1.L6.Font = New Font(Form1.L6.Font, FontStyle.Bold)
            WeekLine = 6
        Else
            ' L6 and L7 are Saturday and Sunday because L1 is Monday; the same colour marks L13,
            ' L14, L20, L21, L27, L28, L34 and L35.
            Form1.L6.BackColor = Color.Tomato
            Form1.L6.Font = New Font(Form1.L6.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L7.Text Then
            Form1.L7.BackColor = Color.Yellow
            Form1.L7.Font = New Font(Form1.L7.Font, FontStyle.Bold)
            WeekLine = 7
        Else
            Form1.L7.BackColor = Color.Tomato
            Form1.L7.Font = New Font(Form1.L7.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L8.Text Then
            Form1.L8.BackColor = Color.Yellow
            Form1.L8.Font = New Font(Form1.L8.Font, FontStyle.Bold)
            WeekLine = 8
        Else
            Form1.L8.BackColor = Color.Empty
            Form1.L8.Font = New Font(Form1.L8.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L9.Text Then
            Form1.L9.BackColor = Color.Yellow
            Form1.L9.Font = New Font(Form1.L9.Font, FontStyle.Bold)
            WeekLine = 9
        Else
            Form1.L9.BackColor = Color.Empty
            Form1.L9.Font = New Font(Form1.L9.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L10.Text Then
            Form1.L10.BackColor = Color.Yellow
            Form1.L10.Font = New Font(Form1.L10.Font, FontStyle.Bold)
            WeekLine = 10
        Else
            Form1.L10.BackColor = Color.Empty
            Form1.L10.Font = New Font(Form1.L10.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L11.Text Then
            Form1.L11.BackColor = Color.Yellow
            Form1.L11.Font = New Font(Form1.L11.Font, FontStyle.Bold)
            WeekLine = 11
        Else
            Form1.L11.BackColor = Color.Empty
            Form1.L11.Font = New Font(Form1.L11.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L12.Text Then
            Form1.L12.BackColor = Color.Yellow
            Form1.L12.Font = New Font(Form1.L12.Font, FontStyle.Bold)
            WeekLine = 12
        Else
            Form1.L12.BackColor = Color.Empty
            Form1.L12.Font = New Font(Form1.L12.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L13.Text Then
            Form1.L13.BackColor = Color.Yellow
            Form1.L13.Font = New Font(Form1.L13.Font, FontStyle.Bold)
            WeekLine = 13
        Else
            Form1.L13.BackColor = Color.Tomato
            Form1.L13.Font = New Font(Form1.L13.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L14.Text Then
            Form1.L14.BackColor = Color.Yellow
            Form1.L14.Font = New Font(Form1.L14.Font, FontStyle.Bold)
            WeekLine = 14
        Else
            Form1.L14.BackColor = Color.Tomato
            Form1.L14.Font = New Font(Form1.L14.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L15.Text Then
            Form1.L15.BackColor = Color.Yellow
            Form1.L15.Font = New Font(Form1.L15.Font, FontStyle.Bold)
            WeekLine = 15
        Else
            Form1.L15.BackColor = Color.Empty
            Form1.L15.Font = New Font(Form1.L15.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L16.Text Then
            Form1.L16.BackColor = Color.Yellow
            Form1.L16.Font = New Font(Form1.L16.Font, FontStyle.Bold)
            WeekLine = 16
        Else
            Form1.L16.BackColor = Color.Empty
            Form1.L16.Font = New Font(Form1.L16.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L17.Text Then
            Form1.L17.BackColor = Color.Yellow
            Form1.L17.Font = New Font(Form1.L17.Font, FontStyle.Bold)
            WeekLine = 17
        Else
            Form1.L17.BackColor = Color.Empty
            Form1.L17.Font = New Font(Form1.L17.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L18.Text Then
            Form1.L18.BackColor = Color.Yellow
            Form1.L18.Font = New Font(Form1.L18.Font, FontStyle.Bold)
            WeekLine = 18
        Else
            Form1.L18.BackColor = Color.Empty
            Form1.L18.Font = New Font(Form1.L18.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L19.Text Then
            Form1.L19.BackColor = Color.Yellow
            Form1.L19.Font = New Font(Form1.L19.Font, FontStyle.Bold)
            WeekLine = 19
        Else
            Form1.L19.BackColor = Color.Empty
            Form1.L19.Font = New Font(Form1.L19.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L20.Text Then
            Form1.L20.BackColor = Color.Yellow
            Form1.L20.Font = New Font(Form1.L20.Font, FontStyle.Bold)
            WeekLine = 20
        Else
            Form1.L20.BackColor = Color.Tomato
            Form1.L20.Font = New Font(Form1.L20.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L21.Text Then
            Form1.L21.BackColor = Color.Yellow
            Form1.L21.Font = New Font(Form1.L21.Font, FontStyle.Bold)
            WeekLine = 21
        Else
            Form1.L21.BackColor = Color.Tomato
            Form1.L21.Font = New Font(Form1.L21.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L22.Text Then
            Form1.L22.BackColor = Color.Yellow
            Form1.L22.Font = New Font(Form1.L22.Font, FontStyle.Bold)
            WeekLine = 22
        Else
            Form1.L22.BackColor = Color.Empty
            Form1.L22.Font = New Font(Form1.L22.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L23.Text Then
            Form1.L23.BackColor = Color.Yellow
            Form1.L23.Font = New Font(Form1.L23.Font, FontStyle.Bold)
            WeekLine = 23
        Else
            Form1.L23.BackColor = Color.Empty
            Form1.L23.Font = New Font(Form1.L23.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L24.Text Then
            Form1.L24.BackColor = Color.Yellow
            Form1.L24.Font = New Font(Form1.L24.Font, FontStyle.Bold)
            WeekLine = 24
        Else
            Form1.L24.BackColor = Color.Empty
            Form1.L24.Font = New Font(Form1.L24.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L25.Text Then
            Form1.L25.BackColor = Color.Yellow
            Form1.L25.Font = New Font(Form1.L25.Font, FontStyle.Bold)
            WeekLine = 25
        Else
            Form1.L25.BackColor = Color.Empty
            Form1.L25.Font = New Font(Form1.L25.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L26.Text Then
            Form1.L26.BackColor = Color.Yellow
            Form1.L26.Font = New Font(Form1.L26.Font, FontStyle.Bold)
            WeekLine = 26
        Else
            Form1.L26.BackColor = Color.Empty
            Form1.L26.Font = New Font(Form1.L26.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L27.Text Then
            Form1.L27.BackColor = Color.Yellow
            Form1.L27.Font = New Font(Form1.L27.Font, FontStyle.Bold)
            WeekLine = 27
        Else
            Form1.L27.BackColor = Color.Tomato
            Form1.L27.Font = New Font(Form1.L27.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L28.Text Then
            Form1.L28.BackColor = Color.Yellow
            Form1.L28.Font = New Font(Form1.L28.Font, FontStyle.Bold)
            WeekLine = 28
        Else
            Form1.L28.BackColor = Color.Tomato
            Form1.L28.Font = New Font(Form1.L28.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L29.Text Then
            Form1.L29.BackColor = Color.Yellow
            Form1.L29.Font = New Font(Form1.L29.Font, FontStyle.Bold)
            WeekLine = 29
        Else
            Form1.L29.BackColor = Color.Empty
            Form1.L29.Font = New Font(Form1.L29.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L30.Text Then
            Form1.L30.BackColor = Color.Yellow
            Form1.L30.Font = New Font(Form1.L30.Font, FontStyle.Bold)
            WeekLine = 30
        Else
            Form1.L30.BackColor = Color.Empty
            Form1.L30.Font = New Font(Form1.L30.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L31.Text Then
            Form1.L31.BackColor = Color.Yellow
            Form1.L31.Font = New Font(Form1.L31.Font, FontStyle.Bold)
            WeekLine = 31
        Else
            Form1.L31.BackColor = Color.Empty
            Form1.L31.Font = New Font(Form1.L31.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L32.Text Then
            Form1.L32.BackColor = Color.Yellow
            Form1.L32.Font = New Font(Form1.L32.Font, FontStyle.Bold)
            WeekLine = 32
        Else
            Form1.L32.BackColor = Color.Empty
            Form1.L32.Font = New Font(Form1.L32.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L33.Text Then
            Form1.L33.BackColor = Color.Yellow
            Form1.L33.Font = New Font(Form1.L33.Font, FontStyle.Bold)
            WeekLine = 33
        Else
            Form1.L33.BackColor = Color.Empty
            Form1.L33.Font = New Font(Form1.L33.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L34.Text Then
            Form1.L34.BackColor = Color.Yellow
            Form1.L34.Font = New Font(Form1.L34.Font, FontStyle.Bold)
            WeekLine = 34
        Else
            Form1.L34.BackColor = Color.Tomato
            Form1.L34.Font = New Font(Form1.L34.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L35.Text Then
            Form1.L35.BackColor = Color.Yellow
            Form1.L35.Font = New Font(Form1.L35.Font, FontStyle.Bold)
            WeekLine = 35
        Else
            Form1.L35.BackColor = Color.Tomato
            Form1.L35.Font = New Font(Form1.L35.Font, FontStyle.Regular)
        End If

        ' L36 to L38 are Monday to Wednesday of a sixth row, so they never take the weekend
        ' colour.
        If SDay = Form1.L36.Text Then
            Form1.L36.BackColor = Color.Yellow
            Form1.L36.Font = New Font(Form1.L36.Font, FontStyle.Bold)
            WeekLine = 36
        Else
            Form1.L36.BackColor = Color.Empty
            Form1.L36.Font = New Font(Form1.L36.Font, FontStyle.Regular)

        End If

        If SDay = Form1.L37.Text Then
            Form1.L37.BackColor = Color.Yellow
            Form1.L37.Font = New Font(Form1.L37.Font, FontStyle.Bold)
            WeekLine = 37
        Else
            Form1.L37.BackColor = Color.Empty
            Form1.L37.Font = New Font(Form1.L37.Font, FontStyle.Regular)
        End If

        If SDay = Form1.L38.Text Then
            Form1.L38.BackColor = Color.Yellow
            Form1.L38.Font = New Font(Form1.L38.Font, FontStyle.Bold)
            WeekLine = 38
        Else
            Form1.L38.BackColor = Color.Empty
            Form1.L38.Font = New Font(Form1.L38.Font, FontStyle.Regular)
        End If
    End Function
    ''' <summary>
    ''' Rebuilds SDay from the day characters of the last date read, then computes the month data,
    ''' numbers the grid and highlights. It uses whatever SMounth and SYear hold when it is called
    ''' and neither zeroes the grid nor fixes the month end; dnestoday and ToDay run Nulirane before
    ''' it and a month-end fix after it.
    ''' </summary>
    Public Function Navigacia() As Integer
        ' Day and Day2 are set in dnestoday from the system date, so on the 15th every month shown
        ' has its own 15th highlighted.
        SDay = Day & Day2
        Call Iz4islqvaneDen()
        Call Kalend()
        Call PokazvaneData()
    End Function

    ''' <summary>
    ''' Sets all 38 cells to 0, which both marks them empty for SkrivaneNula and removes any 1 that
    ''' would restart Kalend's numbering. Numbers and strings assigned here all become the text 0.
    ''' </summary>
    Public Function Nulirane() As Integer
        Form1.L1.Text = "0"
        Form1.L2.Text = "0"
        Form1.L3.Text = 0
        Form1.L4.Text = 0
        Form1.L5.Text = 0
        Form1.L6.Text = 0
        Form1.L7.Text = 0
        Form1.L8.Text = 0
        Form1.L9.Text = 0
        Form1.L10.Text = 0
        Form1.L11.Text = 0
        Form1.L12.Text = 0
        Form1.L13.Text = 0
        Form1.L14.Text = 0
        Form1.L15.Text = 0
        Form1.L16.Text = 0
        Form1.L17.Text = 0
        Form1.L18.Text = 0
        Form1.L19.Text = 0
        Form1.L20.Text = 0
        Form1.L21.Text = 0
        Form1.L22.Text = 0
        Form1.L23.Text = 0
        Form1.L24.Text = 0
        Form1.L25.Text = 0
        Form1.L26.Text = 0
        Form1.L27.Text = 0
        Form1.L28.Text = 0
        Form1.L29.Text = 0
        Form1.L30.Text = 0
        Form1.L31.Text = 0
        Form1.L32.Text = 0
        Form1.L33.Text = 0
        Form1.L34.Text = 0
        Form1.L35.Text = 0
        Form1.L36.Text = "0"
        Form1.L37.Text = "0"
        Form1.L38.Text = "0"
    End Function

    ''' <summary>
    ''' Redraws the grid for the year in Godin and the month in Mes. Navigacia again runs before
    ''' SMounth is taken from Mes. The title, hidden cells and week labels are not touched here.
    ''' </summary>
    Public Function ToDay() As Integer
        SYear = Form1.Godin.Value
        If SYear >= 2000 Then
            DvaDniG = Form1.Godin.Value - 2000
        Else
            DvaDniG = Form1.Godin.Value - 1900
        End If
        ' Kalend's search for the cell holding 1 needs this zeroed grid.
        Nulirane()
        Navigacia()

        Select Case Form1.Mes.SelectedIndex
            Case 0
                SMounth = 1
                Call Korekcia()
            Case 1
                SMounth = 2
                Call Korekcia2()
            Case 2
                SMounth = 3
                Call Korekcia()
            Case 3
                SMounth = 4
            Case 4
                SMounth = 5
                Call Korekcia()
            Case 5
                SMounth = 6
            Case 6
                SMounth = 7
                Call Korekcia()
            Case 7
                SMounth = 8
                Call Korekcia()
            Case 8
                SMounth = 9
            Case 9
                SMounth = 10
                Call Korekcia()
            Case 10
                SMounth = 11
            Case 11
                SMounth = 12
                Call Korekcia()
        End Select

    End Function

    ''' <summary>
    ''' Writes the window title as weekday, day, month name and year, and the status bar as
    ''' day.month.year. DD is the Iz4islqvaneDen sum with SDay in place of the 1st. Example: 15
    ''' March 2025 gives 6 + 25 + 6 + 3 + 15 = 55, and 55 Mod 7 = 6, so the title reads Събота, 15
    ''' Март, 2025.
    ''' </summary>
    Public Function DenOtSedmicata() As Integer
        ' The year range is the same as for Sbor: outside 1900 to 2099 neither block runs and DD
        ' keeps its last value. Mesec comes from the last Iz4islqvaneDen call.
        If SYear >= 2000 And SYear <= 2099 Then
            DD = God2000_2099_6 + DvaDniG + DvaDniG \ 4 + Mesec + SDay
            DD = DD Mod 7
        End If

        If SYear >= 1900 And SYear <= 1999 Then
            DD = God1900_1999_0 + DvaDniG + DvaDniG \ 4 + Mesec + SDay
            DD = DD Mod 7
        End If


        ' The name comes from SMounth, while the sum above used Mesec from the last Navigacia, so
        ' the title is right when both describe the same month.
        If SMounth = 1 Then
            PokazvaneMesec = "Януари"
        End If

        If SMounth = 2 Then
            PokazvaneMesec = "Февруари"
        End If

        If SMounth = 3 Then
            PokazvaneMesec = "Март"
        End If

        If SMounth = 4 Then
            PokazvaneMesec = "Април"
        End If

        If SMounth = 5 Then
            PokazvaneMesec = "Май"
        End If

        If SMounth = 6 Then
            PokazvaneMesec = "Юни"
        End If

        If SMounth = 7 Then
            PokazvaneMesec = "Юли"
        End If

        If SMounth = 8 Then
            PokazvaneMesec = "Август"
        End If

        If SMounth = 9 Then
            PokazvaneMesec = "Септември"
        End If

        If SMounth = 10 Then
            PokazvaneMesec = "Октомври"
        End If

        If SMounth = 11 Then
            PokazvaneMesec = "Ноември"
        End If

        If SMounth = 12 Then
            PokazvaneMesec = "Декември"
        End If

        ' After Mod 7 the weekday is 0 to 6; both 0 and 7 give Sunday.
        If DD = 1 Then
            Form1.Text = "Понеделник, " & SDay & " " & PokazvaneMesec & ", " & SYear
        End If

        If DD = 2 Then
            Form1.Text = "Вторник, " & SDay & " " & PokazvaneMesec & ", " & SYear
        End If

        If DD = 3 Then
            Form1.Text = "Сряда, " & SDay & " " & PokazvaneMesec & ", " & SYear
        End If

        If DD = 4 Then
            Form1.Text = "Четвъртък, " & SDay & " " & PokazvaneMesec & ", " & SYear
        End If

        If DD = 5 Then
            Form1.Text = "Петък, " & SDay & " " & PokazvaneMesec & ", " & SYear
        End If

        If DD = 6 Then
            Form1.Text = "Събота, " & SDay & " " & PokazvaneMesec & ", " & SYear
        End If

        If DD = 7 Then
            Form1.Text = "Неделя, " & SDay & " " & PokazvaneMesec & ", " & SYear
        End If

        If DD = 0 Then
            Form1.Text = "Неделя, " & SDay & " " & PokazvaneMesec & ", " & SYear
        End If
        ' No padding is added, so 5 March 2025 shows as 5.3.2025.
        Form1.ToolStripStatusLabel1.Text = SDay & "." & SMounth & "." & SYear
    End Function


    ''' <summary>
    ''' Hides every cell whose text is 0 and shows the rest. It tests only L1 to L6 and L29 to L38,
    ''' because after Kalend L7 to L28 hold a day in every month: the 1st sits in L1 to L7 and every
    ''' month has at least 28 days, so with the 1st in L7, L28 holds 22, and with it in L1, L7 holds
    ''' 7.
    ''' </summary>
    Public Function SkrivaneNula() As Integer
        If (Form1.L1.Text) = 0 Then
            Form1.L1.Visible = False
        Else
            Form1.L1.Visible = True
        End If

        If (Form1.L2.Text) = 0 Then
            Form1.L2.Visible = False
        Else
            Form1.L2.Visible = True
        End If

        If (Form1.L3.Text) = 0 Then
            Form1.L3.Visible = False
        Else
            Form1.L3.Visible = True
        End If

        If (Form1.L4.Text) = 0 Then
            Form1.L4.Visible = False
        Else
            Form1.L4.Visible = True
        End If

        If (Form1.L5.Text) = 0 Then
            Form1.L5.Visible = False
        Else
            Form1.L5.Visible = True
        End If

        If (Form1.L6.Text) = 0 Then
            Form1.L6.Visible = False
        Else
            Form1.L6.Visible = True
        End If


        If (Form1.L29.Text) = 0 Then
            Form1.L29.Visible = False
        Else
            Form1.L29.Visible = True
        End If

        If (Form1.L30.Text) = 0 Then
            Form1.L30.Visible = False
        Else
            Form1.L30.Visible = True
        End If

        If (Form1.L31.Text) = 0 Then
            Form1.L31.Visible = False
        Else
            Form1.L31.Visible = True
        End If

        If (Form1.L32.Text) = 0 Then
            Form1.L32.Visible = False
        Else
            Form1.L32.Visible = True
        End If

        If (Form1.L33.Text) = 0 Then
            Form1.L33.Visible = False
        Else
            Form1.L33.Visible = True
        End If

        If (Form1.L34.Text) = 0 Then
            Form1.L34.Visible = False
        Else
            Form1.L34.Visible = True
        End If

        If (Form1.L35.Text) = 0 Then
            Form1.L35.Visible = False
        Else
            Form1.L35.Visible = True
        End If

        ' L36 opens the sixth row, so when it is empty the whole row is, and the row's week label
        ' week06 is hidden with it.
        If (Form1.L36.Text) = 0 Then
            Form1.L36.Visible = False
            Form1.week06.Visible = False
        Else
            Form1.L36.Visible = True
            Form1.week06.Visible = True
        End If

        If (Form1.L37.Text) = 0 Then
            Form1.L37.Visible = False
        Else
            Form1.L37.Visible = True
        End If

        If (Form1.L38.Text) = 0 Then
            Form1.L38.Visible = False
        Else
            Form1.L38.Visible = True
        End If

    End Function

    ''' <summary>
    ''' Day of the year: the days of all months through this one minus the days left in this month,
    ''' which equals the days before the month plus SDay. A leap year uses 29 for February and adds
    ''' 1 from March on. Example: 1 March gives (31 + 28 + 31) - (31 - 1) = 60, or 61 in a leap
    ''' year. The result goes to the label and progress bar, and WeekCount then reads it.
    ''' </summary>
    Public Function DenOtGodinkata() As Integer
        ' Stays 0 when SMounth is not 1 to 12.
        Den_Godinka = 0
        If Visokosna = False Then
            If SMounth = 1 Then
                Den_Godinka = SDay

            End If
            If SMounth = 2 Then
                ' (31 + 28) - (28 - SDay) is 31 + SDay, so 28 February is day 59.
                Den_Godinka = (M1 + M2) - (M2 - SDay)

            End If
            If SMounth = 3 Then
                Den_Godinka = (M1 + M2 + M3) - (M3 - SDay)

            End If
            If SMounth = 4 Then
                Den_Godinka = (M1 + M2 + M3 + M4) - (M4 - SDay)

            End If
            If SMounth = 5 Then
                Den_Godinka = (M1 + M2 + M3 + M4 + M5) - (M5 - SDay)

            End If
            If SMounth = 6 Then
                Den_Godinka = (M1 + M2 + M3 + M4 + M5 + M6) - (M6 - SDay)

            End If
            If SMounth = 7 Then
                Den_Godinka = (M1 + M2 + M3 + M4 + M5 + M6 + M7) - (M7 - SDay)

            End If
            If SMounth = 8 Then
                Den_Godinka = (M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8) - (M8 - SDay)

            End If
            If SMounth = 9 Then
                Den_Godinka = (M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9) - (M9 - SDay)

            End If
            If SMounth = 10 Then
                Den_Godinka = (M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + M10) _
                    - (M10 - SDay)

            End If
            If SMounth = 11 Then
                Den_Godinka = (M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + M10 _
                    + M11) - (M11 - SDay)

            End If
            If SMounth = 12 Then
                ' The twelve months sum to 365, so 31 December is day 365 here, or 366 through the
                ' leap branch.
                Den_Godinka = (M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 _
                    + M10 + M11 + M12) - (M12 - SDay)

            End If
        Else

            If SMounth = 1 Then
                Den_Godinka = SDay

            End If
            If SMounth = 2 Then
                ' (31 + 29) - (29 - SDay) is 31 + SDay, so 29 February is day 60.
                Den_Godinka = (M1 + 29) - (29 - SDay)

            End If
            If SMounth = 3 Then
                ' The + 1 counts 29 February for every date from March on.
                Den_Godinka = ((M1 + M2 + M3) - (M3 - SDay) + 1)

            End If
            If SMounth = 4 Then
                Den_Godinka = ((M1 + M2 + M3 + M4) - (M4 - SDay) + 1)

            End If
            If SMounth = 5 Then
                Den_Godinka = ((M1 + M2 + M3 + M4 + M5) - (M5 - SDay) + 1)

            End If
            If SMounth = 6 Then
                Den_Godinka = ((M1 + M2 + M3 + M4 + M5 + M6) - (M6 - SDay) + 1)

            End If
            If SMounth = 7 Then
                Den_Godinka = ((M1 + M2 + M3 + M4 + M5 + M6 + M7) - (M7 - SDay) + 1)

            End If
            If SMounth = 8 Then
                Den_Godinka = ((M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8) - (M8 - SDay) + 1)

            End If
            If SMounth = 9 Then
                Den_Godinka = ((M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9) _
                    - (M9 - SDay) + 1)

            End If
            If SMounth = 10 Then
                Den_Godinka = ((M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + M10) _
                    - (M10 - SDay) + 1)

            End If
            If SMounth = 11 Then
                Den_Godinka = ((M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + _
                M10 + M11) - (M11 - SDay) + 1)

            End If
            If SMounth = 12 Then
                Den_Godinka = ((M1 + M2 + M3 + M4 + M5 + M6 + M7 + M8 + M9 + _
                M10 + M11 + M12) - (M12 - SDay) + 1)

            End If
        End If

        Form1.Den_Ot_Godina.Text = "Ден от годината: " & Den_Godinka
        ' Assigning a ProgressBar value outside its Minimum to Maximum range throws, so the value,
        ' 1 to 366 here, must fit that range.
        Form1.ProgressBar1.Value = Den_Godinka
        Call WeekCount()
    End Function

    ''' <summary>
    ''' Computes the week number of the shown day and labels the six grid rows with their weeks. The
    ''' number is the whole part of (day of year - weekday + 10) / 7 with Monday as 1, which counts
    ''' weeks from Monday and puts each date in the year that holds its week's Thursday. A result of
    ''' 0 or past the year's last week moves into the neighbouring year, and the row labels are set
    ''' around the highlighted row and then patched at the turn of the year.
    ''' </summary>
    Public Function WeekCount() As Integer

        ' DD has Sunday as 0; mapping it to 7 makes Sunday the last day of the week rather than
        ' the first.
        If DD = 1 Then
            DayOfWeek = 1
        End If

        If DD = 2 Then
            DayOfWeek = 2
        End If

        If DD = 3 Then
            DayOfWeek = 3
        End If

        If DD = 4 Then
            DayOfWeek = 4
        End If

        If DD = 5 Then
            DayOfWeek = 5
        End If

        If DD = 6 Then
            DayOfWeek = 6
        End If

        If DD = 7 Then
            DayOfWeek = 7
        End If

        If DD = 0 Then
            DayOfWeek = 7
        End If

        ' These two steps leave the whole part of x / 7, where x = Den_Godinka - DayOfWeek + 10:
        ' the first takes the fraction and the second subtracts it. x is at least 1 - 7 + 10 = 4,
        ' so it is never negative. Example: 10 January 2021, a Sunday, gives x = 10 - 7 + 10 = 13,
        ' so week 1.
        Week = ((Den_Godinka - DayOfWeek + 10) / 7) - ((Den_Godinka - DayOfWeek + 10) \ 7)
        Week = ((Den_Godinka - DayOfWeek + 10) / 7) - Week
        ' LastWeek is the number of weeks of the year whose turn the month shows: the year before
        ' for January, this year for December. It is 53 when that year's December 31 is a Thursday,
        ' or a Friday in a leap year. So the 1st shown (Sbor, 0 = Sunday) is then a Friday, or a
        ' Saturday after a leap year, in January, and a Tuesday, or a leap Wednesday, in December.
        Dim LastWeek As Integer = 52
        If SMounth = 1 And (Sbor = 5 Or Sbor = 6 And (SYear - 1) Mod 4 = 0) Or SMounth = 12 And (Sbor = 2 Or Sbor = 3 And Visokosna) Then
            LastWeek = 53
        End If
        ' A result of 0 means the date falls in the last week of the previous year. A result past
        ' LastWeek is week 1 of the next year.
        If (Week) < 1 Then
            ' Example: 1 January 2021 is a Friday, so x = 1 - 5 + 10 = 6 and Week is 0; January
            ' 2021 starts with Sbor 5, so LastWeek is 53 and the date is week 53.
            Week = LastWeek
        End If
        If (Week) > LastWeek Then
            ' Example: 31 December 2024, a Tuesday and day 366, gives x = 366 - 2 + 10 = 374 and
            ' week 53; December 2024 starts on a Sunday, Sbor 0, so LastWeek is 52 and the date
            ' becomes week 1.
            Week = 1
        End If


        Form1.labelweek.Text = "Седмица: " & Week


        ' Each block handles one row of seven cells: the row that holds WeekLine turns black and
        ' shows Week, the other labels count away from it by one per row, and rows without
        ' WeekLine turn gray. Example: Week 10 with WeekLine 17, in the third row, gives 8, 9, 10,
        ' 11, 12 and 13. If WeekLine is outside 1 to 38, every label turns gray and keeps its text
        ' until the fix-ups.
        If WeekLine >= 1 And WeekLine <= 7 Then
            Form1.week01.ForeColor = Color.Black
            Form1.week01.Text = Week
            Form1.week02.Text = Week + 1
            Form1.week03.Text = Week + 2
            Form1.week04.Text = Week + 3
            Form1.week05.Text = Week + 4
            Form1.week06.Text = Week + 5
        Else
            Form1.week01.ForeColor = Color.Gray
        End If

        If WeekLine >= 8 And WeekLine <= 14 Then
            Form1.week02.ForeColor = Color.Black
            Form1.week02.Text = Week
            Form1.week01.Text = Week - 1
            Form1.week03.Text = Week + 1
            Form1.week04.Text = Week + 2
            Form1.week05.Text = Week + 3
            Form1.week06.Text = Week + 4
        Else
            Form1.week02.ForeColor = Color.Gray
        End If

        If WeekLine >= 15 And WeekLine <= 21 Then
            Form1.week03.ForeColor = Color.Black
            Form1.week03.Text = Week
            Form1.week01.Text = Week - 2
            Form1.week02.Text = Week - 1
            Form1.week04.Text = Week + 1
            Form1.week05.Text = Week + 2
            Form1.week06.Text = Week + 3

        Else
            Form1.week03.ForeColor = Color.Gray
        End If

        If WeekLine >= 22 And WeekLine <= 28 Then
            Form1.week04.ForeColor = Color.Black
            Form1.week04.Text = Week
            Form1.week01.Text = Week - 3
            Form1.week02.Text = Week - 2
            Form1.week03.Text = Week - 1
            Form1.week05.Text = Week + 1
            Form1.week06.Text = Week + 2
        Else
            Form1.week04.ForeColor = Color.Gray
        End If

        If WeekLine >= 29 And WeekLine <= 35 Then
            Form1.week05.ForeColor = Color.Black
            Form1.week05.Text = Week
            Form1.week01.Text = Week - 4
            Form1.week02.Text = Week - 3
            Form1.week03.Text = Week - 2
            Form1.week04.Text = Week - 1
            Form1.week06.Text = Week + 1
        Else
            Form1.week05.ForeColor = Color.Gray
        End If


        ' The sixth row has only three cells, L36 to L38.
        If WeekLine >= 36 And WeekLine <= 38 Then
            Form1.week06.ForeColor = Color.Black
            Form1.week06.Text = Week
            Form1.week01.Text = Week - 5
            Form1.week02.Text = Week - 4
            Form1.week03.Text = Week - 3
            Form1.week04.Text = Week - 2
            Form1.week05.Text = Week - 1
        Else
            Form1.week06.ForeColor = Color.Gray
        End If


        ' These fix-ups compare label text and run in order, so each test sees the labels already
        ' rewritten by the blocks above it. A first row of 0 is the last week of the previous year,
        ' and set to LastWeek here it also triggers the later week01 = LastWeek block. A fifth row
        ' one past LastWeek is week 1. A December has a sixth row only in a year of 52 weeks, and
        ' there a sixth row of 53 or 1 is week 1. The labels hold the text of a whole-number
        ' Double, for example "52", so plain string equality matches.
        If Form1.week01.Text = "0" Then
            ' Example: 10 January 2021 is week 1 in the second row, so week01 held 0; it becomes
            ' 53 and the rows after it 1 to 5.
            Form1.week01.Text = LastWeek
            Form1.week02.Text = "1"
            Form1.week03.Text = "2"
            Form1.week04.Text = "3"
            Form1.week05.Text = "4"
            Form1.week06.Text = "5"
        End If
        ' Example: 15 December 2025 is week 51 in the third row, so week05 held 53 and week06 54;
        ' these become 1 and 2 and the first four rows 49 to 52.
        If Form1.week05.Text = CStr(LastWeek + 1) Then
            Form1.week05.Text = "1"
            Form1.week06.Text = "2"
            Form1.week04.Text = "52"
            Form1.week03.Text = "51"
            Form1.week02.Text = "50"
            Form1.week01.Text = "49"

        End If


        ' Example: on 31 December 2024 the sixth row holds week 1 after the wrap and the rows
        ' before it held -4 to 0; on 1 December 2024 week06 held 53, which is 48 plus 5. Both end
        ' as 48 to 52 and then 1.
        If Form1.week06.Text = "53" Or Form1.week06.Text = "1" Then
            Form1.week06.Text = "1"
            Form1.week05.Text = "52"
            Form1.week04.Text = "51"
            Form1.week03.Text = "50"
            Form1.week02.Text = "49"
            Form1.week01.Text = "48"
        End If

        ' A sixth row of 52 fixes rows two to five at 48 to 51, and a fifth row of 52 below fixes
        ' rows two to four at 49 to 51, so each row sits one week after the one above it.
        If Form1.week06.Text = "52" Then
            Form1.week02.Text = "48"
            Form1.week03.Text = "49"
            Form1.week04.Text = "50"
            Form1.week05.Text = "51"
        End If

        If Form1.week05.Text = "52" Then
            Form1.week02.Text = "49"
            Form1.week03.Text = "50"
            Form1.week04.Text = "51"
        End If

        ' A first row of week 1, as in January 2025 whose 1st is a Wednesday, gets 2 to 6 in the
        ' rows after it.
        If Form1.week01.Text = "1" Then
            Form1.week02.Text = "2"
            Form1.week03.Text = "3"
            Form1.week04.Text = "4"
            Form1.week05.Text = "5"
            Form1.week06.Text = "6"
        End If

        ' Matches both a first row set to LastWeek by the first fix-up and one that already held
        ' it, as when the highlighted day is in the first row of January 2021.
        If Form1.week01.Text = CStr(LastWeek) Then
            Form1.week02.Text = "1"
            Form1.week03.Text = "2"
            Form1.week04.Text = "3"
            Form1.week05.Text = "4"
            Form1.week06.Text = "5"
        End If

        ' A fifth row of week 1 takes 49 to 52 in the four rows before it, as in December 2025
        ' after the fix-up above.
        If Form1.week05.Text = "1" Then
            Form1.week04.Text = "52"
            Form1.week03.Text = "51"
            Form1.week02.Text = "50"
            Form1.week01.Text = "49"
        End If


        ' A sixth row of 2 means the fifth row is week 1; in December 2025 this row is hidden
        ' anyway, because L36 is empty.
        If Form1.week06.Text = "2" Then
            Form1.week05.Text = "1"
            Form1.week04.Text = "52"
            Form1.week03.Text = "51"
            Form1.week02.Text = "50"
            Form1.week01.Text = "49"
        End If

    End Function
    ''' <summary>
    ''' Redraws for the year in Godin and the month in Mes, then sets the title, hides empty cells,
    ''' sets the day of the year and week labels, runs Navigacia once more and calls ShowInKalend.
    ''' As in ToDay, the first Navigacia uses the SMounth held on entry, and the Select Case then
    ''' takes the month from Mes.
    ''' </summary>
    Public Function IzborGodina() As Integer
        SYear = Form1.Godin.Value
        If SYear >= 2000 Then
            DvaDniG = Form1.Godin.Value - 2000
        Else
            DvaDniG = Form1.Godin.Value - 1900
        End If
        Nulirane()
        Navigacia()
        Select Case Form1.Mes.SelectedIndex
            Case 0
                SMounth = 1
                Call Korekcia()
            Case 1
                SMounth = 2
                Call Korekcia2()

            Case 2
                SMounth = 3
                Call Korekcia()

            Case 3
                SMounth = 4

            Case 4
                SMounth = 5
                Call Korekcia()

            Case 5
                SMounth = 6

            Case 6
                SMounth = 7
                Call Korekcia()

            Case 7
                SMounth = 8
                Call Korekcia()

            Case 8
                SMounth = 9

            Case 9
                SMounth = 10
                Call Korekcia()

            Case 10
                SMounth = 11

            Case 11
                SMounth = 12
                Call Korekcia()
        End Select

        Call DenOtSedmicata()
        Call SkrivaneNula()
        Call DenOtGodinkata()
        ' Recomputes Mesec, Sbor and Visokosna from the SMounth now taken from Mes and highlights
        ' again; Nulirane does not run before it, so Kalend starts from the numbered grid.
        Call Navigacia()
        Call ShowInKalend()
    End Function
    ''' <summary>
    ''' Standard look: no cell images, single-line borders and centred numbers. On Error Resume Next
    ''' skips any statement that fails and continues with the next, so one failing cell leaves the
    ''' others set. Theme and savesettings come before the cell changes, so they run even if a later
    ''' line fails.
    ''' </summary>
    Public Function SetTopic1() As Integer
        On Error Resume Next
        Theme = 1
        Call savesettings()
        Form1.MnuStandartTopicToolStripMenuItemToolStripMenuItem.Checked = True
        Form1.MnuTopic1ToolStripMenuItemToolStripMenuItem.Checked = False
        Form1.MnuTopic2ToolStripMenuItemToolStripMenuItem.Checked = False
        Form1.L1.Image = Nothing
        Form1.L2.Image = Nothing
        Form1.L3.Image = Nothing
        Form1.L4.Image = Nothing
        Form1.L5.Image = Nothing
        Form1.L6.Image = Nothing
        Form1.L7.Image = Nothing
        Form1.L8.Image = Nothing
        Form1.L9.Image = Nothing
        Form1.L10.Image = Nothing
        Form1.L11.Image = Nothing
        Form1.L12.Image = Nothing
        Form1.L13.Image = Nothing
        Form1.L14.Image = Nothing
        Form1.L15.Image = Nothing
        Form1.L16.Image = Nothing
        Form1.L17.Image = Nothing
        Form1.L18.Image = Nothing
        Form1.L19.Image = Nothing
        Form1.L20.Image = Nothing
        Form1.L21.Image = Nothing
        Form1.L22.Image = Nothing
        Form1.L23.Image = Nothing
        Form1.L24.Image = Nothing
        Form1.L25.Image = Nothing
        Form1.L26.Image = Nothing
        Form1.L27.Image = Nothing
        Form1.L28.Image = Nothing
        Form1.L29.Image = Nothing
        Form1.L30.Image = Nothing
        Form1.L31.Image = Nothing
        Form1.L32.Image = Nothing
        Form1.L33.Image = Nothing
        Form1.L34.Image = Nothing
        Form1.L35.Image = Nothing
        Form1.L36.Image = Nothing
        Form1.L37.Image = Nothing
        Form1.L38.Image = Nothing
        Form1.L1.BorderStyle = BorderStyle.FixedSingle
        Form1.L2.BorderStyle = BorderStyle.FixedSingle
        Form1.L3.BorderStyle = BorderStyle.FixedSingle
        Form1.L4.BorderStyle = BorderStyle.FixedSingle
        Form1.L5.BorderStyle = BorderStyle.FixedSingle
        Form1.L6.BorderStyle = BorderStyle.FixedSingle
        Form1.L7.BorderStyle = BorderStyle.FixedSingle
        Form1.L8.BorderStyle = BorderStyle.FixedSingle
        Form1.L9.BorderStyle = BorderStyle.FixedSingle
        Form1.L10.BorderStyle = BorderStyle.FixedSingle
        Form1.L11.BorderStyle = BorderStyle.FixedSingle
        Form1.L12.BorderStyle = BorderStyle.FixedSingle
        Form1.L13.BorderStyle = BorderStyle.FixedSingle
        Form1.L14.BorderStyle = BorderStyle.FixedSingle
        Form1.L15.BorderStyle = BorderStyle.FixedSingle
        Form1.L16.BorderStyle = BorderStyle.FixedSingle
        Form1.L17.BorderStyle = BorderStyle.FixedSingle
        Form1.L18.BorderStyle = BorderStyle.FixedSingle
        Form1.L19.BorderStyle = BorderStyle.FixedSingle
        Form1.L20.BorderStyle = BorderStyle.FixedSingle
        Form1.L21.BorderStyle = BorderStyle.FixedSingle
        Form1.L22.BorderStyle = BorderStyle.FixedSingle
        Form1.L23.BorderStyle = BorderStyle.FixedSingle
        Form1.L24.BorderStyle = BorderStyle.FixedSingle
        Form1.L25.BorderStyle = BorderStyle.FixedSingle
        Form1.L26.BorderStyle = BorderStyle.FixedSingle
        Form1.L27.BorderStyle = BorderStyle.FixedSingle
        Form1.L28.BorderStyle = BorderStyle.FixedSingle
        Form1.L29.BorderStyle = BorderStyle.FixedSingle
        Form1.L30.BorderStyle = BorderStyle.FixedSingle
        Form1.L31.BorderStyle = BorderStyle.FixedSingle
        Form1.L32.BorderStyle = BorderStyle.FixedSingle
        Form1.L33.BorderStyle = BorderStyle.FixedSingle
        Form1.L34.BorderStyle = BorderStyle.FixedSingle
        Form1.L35.BorderStyle = BorderStyle.FixedSingle
        Form1.L36.BorderStyle = BorderStyle.FixedSingle
        Form1.L37.BorderStyle = BorderStyle.FixedSingle
        Form1.L38.BorderStyle = BorderStyle.FixedSingle
        Form1.L1.TextAlign = ContentAlignment.MiddleCenter
        Form1.L2.TextAlign = ContentAlignment.MiddleCenter
        Form1.L3.TextAlign = ContentAlignment.MiddleCenter
        Form1.L4.TextAlign = ContentAlignment.MiddleCenter
        Form1.L5.TextAlign = ContentAlignment.MiddleCenter
        Form1.L6.TextAlign = ContentAlignment.MiddleCenter
        Form1.L7.TextAlign = ContentAlignment.MiddleCenter
        Form1.L8.TextAlign = ContentAlignment.MiddleCenter
        Form1.L9.TextAlign = ContentAlignment.MiddleCenter
        Form1.L10.TextAlign = ContentAlignment.MiddleCenter
        Form1.L11.TextAlign = ContentAlignment.MiddleCenter
        Form1.L12.TextAlign = ContentAlignment.MiddleCenter
        Form1.L13.TextAlign = ContentAlignment.MiddleCenter
        Form1.L14.TextAlign = ContentAlignment.MiddleCenter
        Form1.L15.TextAlign = ContentAlignment.MiddleCenter
        Form1.L16.TextAlign = ContentAlignment.MiddleCenter
        Form1.L17.TextAlign = ContentAlignment.MiddleCenter
        Form1.L18.TextAlign = ContentAlignment.MiddleCenter
        Form1.L19.TextAlign = ContentAlignment.MiddleCenter
        Form1.L20.TextAlign = ContentAlignment.MiddleCenter
        Form1.L21.TextAlign = ContentAlignment.MiddleCenter
        Form1.L22.TextAlign = ContentAlignment.MiddleCenter
        Form1.L23.TextAlign = ContentAlignment.MiddleCenter
        Form1.L24.TextAlign = ContentAlignment.MiddleCenter
        Form1.L25.TextAlign = ContentAlignment.MiddleCenter
        Form1.L26.TextAlign = ContentAlignment.MiddleCenter
        Form1.L27.TextAlign = ContentAlignment.MiddleCenter
        Form1.L28.TextAlign = ContentAlignment.MiddleCenter
        Form1.L29.TextAlign = ContentAlignment.MiddleCenter
        Form1.L30.TextAlign = ContentAlignment.MiddleCenter
        Form1.L31.TextAlign = ContentAlignment.MiddleCenter
        Form1.L32.TextAlign = ContentAlignment.MiddleCenter
        Form1.L33.TextAlign = ContentAlignment.MiddleCenter
        Form1.L34.TextAlign = ContentAlignment.MiddleCenter
        Form1.L35.TextAlign = ContentAlignment.MiddleCenter
        Form1.L36.TextAlign = ContentAlignment.MiddleCenter
        Form1.L37.TextAlign = ContentAlignment.MiddleCenter
        Form1.L38.TextAlign = ContentAlignment.MiddleCenter
    End Function
    ''' <summary>
    ''' Duck look: each cell gets the Animals_Duck_icon resource, no border and its number at the
    ''' top left. Theme 2 checks the menu item named Topic1, one step off from its own number, just
    ''' as SetTopic3 checks the item named Topic2.
    ''' </summary>
    Public Function SetTopic2() As Integer
        On Error Resume Next
        Theme = 2
        Call savesettings()
        Form1.MnuStandartTopicToolStripMenuItemToolStripMenuItem.Checked = False
        Form1.MnuTopic1ToolStripMenuItemToolStripMenuItem.Checked = True
        Form1.MnuTopic2ToolStripMenuItemToolStripMenuItem.Checked = False
        Form1.L1.Image = My.Resources.Animals_Duck_icon
        Form1.L2.Image = My.Resources.Animals_Duck_icon
        Form1.L3.Image = My.Resources.Animals_Duck_icon
        Form1.L4.Image = My.Resources.Animals_Duck_icon
        Form1.L5.Image = My.Resources.Animals_Duck_icon
        Form1.L6.Image = My.Resources.Animals_Duck_icon
        Form1.L7.Image = My.Resources.Animals_Duck_icon
        Form1.L8.Image = My.Resources.Animals_Duck_icon

        Form1.L9.Image = My.Resources.Animals_Duck_icon
        Form1.L10.Image = My.Resources.Animals_Duck_icon
        Form1.L11.Image = My.Resources.Animals_Duck_icon
        Form1.L12.Image = My.Resources.Animals_Duck_icon
        Form1.L13.Image = My.Resources.Animals_Duck_icon
        Form1.L14.Image = My.Resources.Animals_Duck_icon
        Form1.L15.Image = My.Resources.Animals_Duck_icon
        Form1.L16.Image = My.Resources.Animals_Duck_icon
        Form1.L17.Image = My.Resources.Animals_Duck_icon
        Form1.L18.Image = My.Resources.Animals_Duck_icon
        Form1.L19.Image = My.Resources.Animals_Duck_icon
        Form1.L20.Image = My.Resources.Animals_Duck_icon
        Form1.L21.Image = My.Resources.Animals_Duck_icon
        Form1.L22.Image = My.Resources.Animals_Duck_icon
        Form1.L23.Image = My.Resources.Animals_Duck_icon
        Form1.L24.Image = My.Resources.Animals_Duck_icon
        Form1.L25.Image = My.Resources.Animals_Duck_icon
        Form1.L26.Image = My.Resources.Animals_Duck_icon
        Form1.L27.Image = My.Resources.Animals_Duck_icon
        Form1.L28.Image = My.Resources.Animals_Duck_icon
        Form1.L29.Image = My.Resources.Animals_Duck_icon
        Form1.L30.Image = My.Resources.Animals_Duck_icon
        Form1.L31.Image = My.Resources.Animals_Duck_icon
        Form1.L32.Image = My.Resources.Animals_Duck_icon
        Form1.L33.Image = My.Resources.Animals_Duck_icon
        Form1.L34.Image = My.Resources.Animals_Duck_icon
        Form1.L35.Image = My.Resources.Animals_Duck_icon
        Form1.L36.Image = My.Resources.Animals_Duck_icon
        Form1.L37.Image = My.Resources.Animals_Duck_icon
        Form1.L38.Image = My.Resources.Animals_Duck_icon
        Form1.L1.BorderStyle = BorderStyle.None
        Form1.L2.BorderStyle = BorderStyle.None
        Form1.L3.BorderStyle = BorderStyle.None
        Form1.L4.BorderStyle = BorderStyle.None
        Form1.L5.BorderStyle = BorderStyle.None
        Form1.L6.BorderStyle = BorderStyle.None
        Form1.L7.BorderStyle = BorderStyle.None
        Form1.L8.BorderStyle = BorderStyle.None
        Form1.L9.BorderStyle = BorderStyle.None
        Form1.L10.BorderStyle = BorderStyle.None
        Form1.L11.BorderStyle = BorderStyle.None
        Form1.L12.BorderStyle = BorderStyle.None
        Form1.L13.BorderStyle = BorderStyle.None
        Form1.L14.BorderStyle = BorderStyle.None
        Form1.L15.BorderStyle = BorderStyle.None
        Form1.L16.BorderStyle = BorderStyle.None
        Form1.L17.BorderStyle = BorderStyle.None
        Form1.L18.BorderStyle = BorderStyle.None
        Form1.L19.BorderStyle = BorderStyle.None
        Form1.L20.BorderStyle = BorderStyle.None
        Form1.L21.BorderStyle = BorderStyle.None
        Form1.L22.BorderStyle = BorderStyle.None
        Form1.L23.BorderStyle = BorderStyle.None
        Form1.L24.BorderStyle = BorderStyle.None
        Form1.L25.BorderStyle = BorderStyle.None
        Form1.L26.BorderStyle = BorderStyle.None
        Form1.L27.BorderStyle = BorderStyle.None
        Form1.L28.BorderStyle = BorderStyle.None
        Form1.L29.BorderStyle = BorderStyle.None
        Form1.L30.BorderStyle = BorderStyle.None
        Form1.L31.BorderStyle = BorderStyle.None
        Form1.L32.BorderStyle = BorderStyle.None
        Form1.L33.BorderStyle = BorderStyle.None
        Form1.L34.BorderStyle = BorderStyle.None
        Form1.L35.BorderStyle = BorderStyle.None
        Form1.L36.BorderStyle = BorderStyle.None
        Form1.L37.BorderStyle = BorderStyle.None
        Form1.L38.BorderStyle = BorderStyle.None
        Form1.L1.TextAlign = ContentAlignment.TopLeft
        Form1.L2.TextAlign = ContentAlignment.TopLeft
        Form1.L3.TextAlign = ContentAlignment.TopLeft
        Form1.L4.TextAlign = ContentAlignment.TopLeft
        Form1.L5.TextAlign = ContentAlignment.TopLeft
        Form1.L6.TextAlign = ContentAlignment.TopLeft
        Form1.L7.TextAlign = ContentAlignment.TopLeft
        Form1.L8.TextAlign = ContentAlignment.TopLeft
        Form1.L9.TextAlign = ContentAlignment.TopLeft
        Form1.L10.TextAlign = ContentAlignment.TopLeft
        Form1.L11.TextAlign = ContentAlignment.TopLeft
        Form1.L12.TextAlign = ContentAlignment.TopLeft
        Form1.L13.TextAlign = ContentAlignment.TopLeft
        Form1.L14.TextAlign = ContentAlignment.TopLeft
        Form1.L15.TextAlign = ContentAlignment.TopLeft
        Form1.L16.TextAlign = ContentAlignment.TopLeft
        Form1.L17.TextAlign = ContentAlignment.TopLeft
        Form1.L18.TextAlign = ContentAlignment.TopLeft
        Form1.L19.TextAlign = ContentAlignment.TopLeft
        Form1.L20.TextAlign = ContentAlignment.TopLeft
        Form1.L21.TextAlign = ContentAlignment.TopLeft
        Form1.L22.TextAlign = ContentAlignment.TopLeft
        Form1.L23.TextAlign = ContentAlignment.TopLeft
        Form1.L24.TextAlign = ContentAlignment.TopLeft
        Form1.L25.TextAlign = ContentAlignment.TopLeft
        Form1.L26.TextAlign = ContentAlignment.TopLeft
        Form1.L27.TextAlign = ContentAlignment.TopLeft
        Form1.L28.TextAlign = ContentAlignment.TopLeft
        Form1.L29.TextAlign = ContentAlignment.TopLeft
        Form1.L30.TextAlign = ContentAlignment.TopLeft
        Form1.L31.TextAlign = ContentAlignment.TopLeft
        Form1.L32.TextAlign = ContentAlignment.TopLeft
        Form1.L33.TextAlign = ContentAlignment.TopLeft
        Form1.L34.TextAlign = ContentAlignment.TopLeft
        Form1.L35.TextAlign = ContentAlignment.TopLeft
        Form1.L36.TextAlign = ContentAlignment.TopLeft
        Form1.L37.TextAlign = ContentAlignment.TopLeft
        Form1.L38.TextAlign = ContentAlignment.TopLeft
    End Function
    ''' <summary>
    ''' Heart look: each cell gets the Heart_2_icon resource behind a centred number, with no
    ''' border. Theme 3 checks the menu item named Topic2.
    ''' </summary>
    Public Function SetTopic3() As Integer
        On Error Resume Next
        Theme = 3
        Call savesettings()
        Form1.MnuStandartTopicToolStripMenuItemToolStripMenuItem.Checked = False
        Form1.MnuTopic1ToolStripMenuItemToolStripMenuItem.Checked = False
        Form1.MnuTopic2ToolStripMenuItemToolStripMenuItem.Checked = True
        Form1.L1.Image = My.Resources.Heart_2_icon
        Form1.L2.Image = My.Resources.Heart_2_icon
        Form1.L3.Image = My.Resources.Heart_2_icon
        Form1.L4.Image = My.Resources.Heart_2_icon
        Form1.L5.Image = My.Resources.Heart_2_icon
        Form1.L6.Image = My.Resources.Heart_2_icon
        Form1.L7.Image = My.Resources.Heart_2_icon
        Form1.L8.Image = My.Resources.Heart_2_icon
        Form1.L9.Image = My.Resources.Heart_2_icon
        Form1.L10.Image = My.Resources.Heart_2_icon
        Form1.L11.Image = My.Resources.Heart_2_icon
        Form1.L12.Image = My.Resources.Heart_2_icon
        Form1.L13.Image = My.Resources.Heart_2_icon
        Form1.L14.Image = My.Resources.Heart_2_icon
        Form1.L15.Image = My.Resources.Heart_2_icon
        Form1.L16.Image = My.Resources.Heart_2_icon
        Form1.L17.Image = My.Resources.Heart_2_icon
        Form1.L18.Image = My.Resources.Heart_2_icon
        Form1.L19.Image = My.Resources.Heart_2_icon
        Form1.L20.Image = My.Resources.Heart_2_icon
        Form1.L21.Image = My.Resources.Heart_2_icon
        Form1.L22.Image = My.Resources.Heart_2_icon
        Form1.L23.Image = My.Resources.Heart_2_icon
        Form1.L24.Image = My.Resources.Heart_2_icon
        Form1.L25.Image = My.Resources.Heart_2_icon
        Form1.L26.Image = My.Resources.Heart_2_icon
        Form1.L27.Image = My.Resources.Heart_2_icon
        Form1.L28.Image = My.Resources.Heart_2_icon
        Form1.L29.Image = My.Resources.Heart_2_icon
        Form1.L30.Image = My.Resources.Heart_2_icon
        Form1.L31.Image = My.Resources.Heart_2_icon
        Form1.L32.Image = My.Resources.Heart_2_icon
        Form1.L33.Image = My.Resources.Heart_2_icon
        Form1.L34.Image = My.Resources.Heart_2_icon
        Form1.L35.Image = My.Resources.Heart_2_icon
        Form1.L36.Image = My.Resources.Heart_2_icon
        Form1.L37.Image = My.Resources.Heart_2_icon
        Form1.L38.Image = My.Resources.Heart_2_icon
        Form1.L1.BorderStyle = BorderStyle.None
        Form1.L2.BorderStyle = BorderStyle.None
        Form1.L3.BorderStyle = BorderStyle.None
        Form1.L4.BorderStyle = BorderStyle.None
        Form1.L5.BorderStyle = BorderStyle.None
        Form1.L6.BorderStyle = BorderStyle.None
        Form1.L7.BorderStyle = BorderStyle.None
        Form1.L8.BorderStyle = BorderStyle.None
        Form1.L9.BorderStyle = BorderStyle.None
        Form1.L10.BorderStyle = BorderStyle.None
        Form1.L11.BorderStyle = BorderStyle.None
        Form1.L12.BorderStyle = BorderStyle.None
        Form1.L13.BorderStyle = BorderStyle.None
        Form1.L14.BorderStyle = BorderStyle.None
        Form1.L15.BorderStyle = BorderStyle.None
        Form1.L16.BorderStyle = BorderStyle.None
        Form1.L17.BorderStyle = BorderStyle.None
        Form1.L18.BorderStyle = BorderStyle.None
        Form1.L19.BorderStyle = BorderStyle.None
        Form1.L20.BorderStyle = BorderStyle.None
        Form1.L21.BorderStyle = BorderStyle.None
        Form1.L22.BorderStyle = BorderStyle.None
        Form1.L23.BorderStyle = BorderStyle.None
        Form1.L24.BorderStyle = BorderStyle.None
        Form1.L25.BorderStyle = BorderStyle.None
        Form1.L26.BorderStyle = BorderStyle.None
        Form1.L27.BorderStyle = BorderStyle.None
        Form1.L28.BorderStyle = BorderStyle.None
        Form1.L29.BorderStyle = BorderStyle.None
        Form1.L30.BorderStyle = BorderStyle.None
        Form1.L31.BorderStyle = BorderStyle.None
        Form1.L32.BorderStyle = BorderStyle.None
        Form1.L33.BorderStyle = BorderStyle.None
        Form1.L34.BorderStyle = BorderStyle.None
        Form1.L35.BorderStyle = BorderStyle.None
        Form1.L36.BorderStyle = BorderStyle.None
        Form1.L37.BorderStyle = BorderStyle.None
        Form1.L38.BorderStyle = BorderStyle.None
        Form1.L1.TextAlign = ContentAlignment.MiddleCenter
        Form1.L2.TextAlign = ContentAlignment.MiddleCenter
        Form1.L3.TextAlign = ContentAlignment.MiddleCenter
        Form1.L4.TextAlign = ContentAlignment.MiddleCenter
        Form1.L5.TextAlign = ContentAlignment.MiddleCenter
        Form1.L6.TextAlign = ContentAlignment.MiddleCenter
        Form1.L7.TextAlign = ContentAlignment.MiddleCenter
        Form1.L8.TextAlign = ContentAlignment.MiddleCenter
        Form1.L9.TextAlign = ContentAlignment.MiddleCenter
        Form1.L10.TextAlign = ContentAlignment.MiddleCenter
        Form1.L11.TextAlign = ContentAlignment.MiddleCenter
        Form1.L12.TextAlign = ContentAlignment.MiddleCenter
        Form1.L13.TextAlign = ContentAlignment.MiddleCenter
        Form1.L14.TextAlign = ContentAlignment.MiddleCenter
        Form1.L15.TextAlign = ContentAlignment.MiddleCenter
        Form1.L16.TextAlign = ContentAlignment.MiddleCenter
        Form1.L17.TextAlign = ContentAlignment.MiddleCenter
        Form1.L18.TextAlign = ContentAlignment.MiddleCenter
        Form1.L19.TextAlign = ContentAlignment.MiddleCenter
        Form1.L20.TextAlign = ContentAlignment.MiddleCenter
        Form1.L21.TextAlign = ContentAlignment.MiddleCenter
        Form1.L22.TextAlign = ContentAlignment.MiddleCenter
        Form1.L23.TextAlign = ContentAlignment.MiddleCenter
        Form1.L24.TextAlign = ContentAlignment.MiddleCenter
        Form1.L25.TextAlign = ContentAlignment.MiddleCenter
        Form1.L26.TextAlign = ContentAlignment.MiddleCenter
        Form1.L27.TextAlign = ContentAlignment.MiddleCenter
        Form1.L28.TextAlign = ContentAlignment.MiddleCenter
        Form1.L29.TextAlign = ContentAlignment.MiddleCenter
        Form1.L30.TextAlign = ContentAlignment.MiddleCenter
        Form1.L31.TextAlign = ContentAlignment.MiddleCenter
        Form1.L32.TextAlign = ContentAlignment.MiddleCenter
        Form1.L33.TextAlign = ContentAlignment.MiddleCenter
        Form1.L34.TextAlign = ContentAlignment.MiddleCenter
        Form1.L35.TextAlign = ContentAlignment.MiddleCenter
        Form1.L36.TextAlign = ContentAlignment.MiddleCenter
        Form1.L37.TextAlign = ContentAlignment.MiddleCenter
        Form1.L38.TextAlign = ContentAlignment.MiddleCenter
    End Function

    ''' <summary>
    ''' Shows in TimeZone1 the time at UTC plus utc1 as HH:MM:SS. The hour wraps past midnight, so
    ''' +12 at 13:00 UTC gives 01:00 and -12 at 05:00 UTC gives 17:00.
    ''' </summary>
    Public Function zoneshow() As Integer
        ' GMTTime also refreshes the minute and second, and it runs here before the next line
        ' formats them. The + 24 keeps the sum at or above 0 for offsets down to -24, because Mod
        ' keeps the sign of its left side: 5 - 12 alone would give -7 Mod 24 = -7.
        Shour1 = (GMTTime() + utc1 + 24) Mod 24
        ' The 00 format pads each part to two digits, so 7 shows as 07.
        Form1.TimeZone1.Text = Format(Shour1, "00") & ":" & Format(Smin1, "00") & ":" & Format(Second1, "00")
    End Function

    ''' <summary>
    ''' The same as zoneshow, for utc2 and TimeZone2.
    ''' </summary>
    Public Function zoneshow2() As Integer
        ' GMTTime is called again here, so this clock reads its own moment and can show a second
        ' different from TimeZone1.
        Shour2 = (GMTTime() + utc2 + 24) Mod 24
        Form1.TimeZone2.Text = Format(Shour2, "00") & ":" & Format(Smin2, "00") & ":" & Format(Second2, "00")
    End Function

    ''' <summary>
    ''' Fills CityList1 and CityList2 with the same cities. The order is that of the offset tables
    ''' in CityList1_SelectedIndexChanged and CityList2_SelectedIndexChanged: the city at index i
    ''' has the standard whole-hour offset from UTC that both tables give index i.
    ''' </summary>
    Public Function LoadCity() As Integer
        Dim Gradove() As String = { _
            "Москва", "Хонолулу", "София", "Понта Делгада", "Дубай", "Денвър", "Пловдив", "Хило", _
            "Остров Бейкър", "Берлин", "Варна", "Окланд", "Бургас", "Паго Паго", "Ташкент", "Ню Йорк", _
            "Русе", "Вашингтон", "Абу Даби", "Мускат", "Дака", "Бостън", "Санкт Петербург", "Баку", _
            "Ангра ду Ероижму", "Париж", "Филаделфия", "Рим", "Мадрид", "Виена", "Банкок", "Стара Загора", _
            "Каракас", "Остров Хауленд", "Финикс", "Карачи", "Тбилиси", "Атланта", "Маями", "Токио", _
            "Ла Пас", "Прага", "Варшава", "Плевен", "Сантяго", "Будапеща", "Белград", "Лос Анджелис", _
            "Детройт", "Загреб", "Любляна", "Сан Франциско", "Братислава", "Истанбул", "Кливланд", _
            "Велико Търново", "Сидни", "Анкара", "Чикаго", "Хюстън", "Пекин", "Орта", "Джакарта", _
            "Атина", "Солт Лейк Сити", "Далас", "Питсбърг", "Балтимор", "Мексико", "Читагонг", _
            "Прая", "Ереван", "Лондон", "Екатеринбург", "Самара", "Албакърки", "Калгари", "Едмънтън", _
            "Амстердам", "Шарлът", "Порт Луи", "Солун", "Бойси", "Брюксел", "Букурещ", "Хелзинки", _
            "Виктория (Сейшели)", "Гватемала", "Минделу", "Индианаполис", "Сен Дени", "Тусон", _
            "Киев", "Ижевск", "Сиатъл", "Копенхаген", "Одеса", "Кишинев", "Кълъмбъс", "Синсинати", _
            "Стокхолм", "Тампа", "Сао Филипе", "Ел Пасо", "Ханой", "Рига", "Ванкувър", "Орландо", _
            "Торонто", "Лисабон", "Сан Салвадор", "Рейкявик", "Портланд", "Осло", "Владивосток", _
            "Цюрих", "Хошимин", "Талин", "Монреал", "Новосибирск", "Отава", "Женева", "Рияд", "Квебек", _
            "Тегусигалпа", "Сан Диего", "Сеул", "Манагуа", "Сан Хосе (Коста Рика)", "Вилнюс", "Алофи", _
            "Белмопан", "Йерусалим", "Багдад", "Богота", "Еспаргуш", "Сан Хуан", "Уинипег", "Реджайна", _
            "Меделин", "Шанхай", "Кайро", "Сан Антонио", "Александрия", "Бишкек", "Кали", "Ню Орлиънс", _
            "Саратов", "Буенос Айрес", "Лас Вегас", "Мемфис", "Ош", "Канзас Сити", "Минеаполис", _
            "Магадан", "Хонконг", "Милано", "Линия на датата (запад)", "Анкъридж", "Папеете", "Барселона", _
            "Санто Доминго", "Мидуей", "Аваруа", "Кувейт", "Омск", "Сакраменто", "Халифакс", "Доха", _
            "Лима", "Мюнхен", "Франкфурт", "Лагос", "Кито", "Красноярск", "Милуоки", "Порту Нову", _
            "Йоханесбург", "Киншаса", "Манаус", "Гуаякил", "Кейптаун", "Панама", "Алжир", "Хараре", _
            "Уляновск", "Кингстън", "Тихуана", "Виктория (Канада)", "Рино", "Ермосильо", "Хавана", _
            "Порт о Пренс", "Тунис", "Порт ъф Спейн", "Фресно", "Масатлан", "Бриджтаун", "Лонг Бийч", _
            "Найроби", "Насау", "Сейнт Луис", "Сингапур", "Пном Пен", "Оклахома Сити", "Скопие", _
            "Осака", "Оукланд", "Сараево", "Канкун", "Астрахан", "Виентян", "Лусака", "Якутск", _
            "Шарджа", "Адис Абеба", "Триполи", "Бейрут", "Подгорица", "Адамстаун", "Пърт", "Гуадалахара", _
            "Джорджтаун (Кайманови о-ви)", "Тирана", "Шайен", "Монтерей", "Споукан", "Остин", "Рио Бранко", _
            "Томск", "Нашвил", "Хелена", "Икитос", "Кастри", "Ричмънд", "Хамилтън (Бермуди)", "Бъфало", _
            "Уилемстад", "Джаксънвил", "Тхимпху", "Люксембург", "Никозия", "Роли", "Калининград", _
            "Адак", "Сурабая", "Омаха", "Хартфорд", "Бандунг", "Галапагос", "Санта Фе", "Кемерово", _
            "Провидънс", "Уайтхорс", "Валета" _
        }
        ' AddRange appends, so a second call adds every city again after the first set; both lists
        ' get the same array in the same order, so an index means the same city in each.
        Form1.CityList1.Items.AddRange(Gradove)
        Form1.CityList2.Items.AddRange(Gradove)
    End Function

End Module
