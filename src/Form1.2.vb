' Runs the main calendar window: it fills the month list, moves the view to today's date, applies
' the saved theme, adds the clock panel and drives the note list. The month-change handlers,
' Button2 and the load routine share one recalculation sequence over shared fields (SMounth,
' SYear, DvaDniG), and they call its steps in a fixed order. Note handlers pass list selections to
' PreviewZapiski2 and DeleteSaves, and they keep Button7 enabled only while a note is selected.
Imports System.Drawing.Drawing2D
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The close box never closes this window: the close is cancelled and the window is only
    ''' minimized, so exiting has to happen some other way.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Me.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The notes folder and its Settings folder must exist before a note or the theme is
        ' saved, and the saved theme is read before it is applied below.
        IO.Directory.CreateDirectory(ZapiskiPath & "Settings")
        setsettings()
        ' Months are added January first, so a list index is always the month number minus one.
        Mes.Items.Add("Януари")
        Mes.Items.Add("Февруари")
        Mes.Items.Add("Март")
        Mes.Items.Add("Април")
        Mes.Items.Add("Май")
        Mes.Items.Add("Юни")
        Mes.Items.Add("Юли")
        Mes.Items.Add("Август")
        Mes.Items.Add("Септември")
        Mes.Items.Add("Октомври")
        Mes.Items.Add("Ноември")
        Mes.Items.Add("Декември")
        ' DateString is formatted MM-dd-yyyy, so characters 0-1 give the month, 3-4 the day and
        ' 6-9 the year.
        Mounth = DateString(0)
        Mounth2 = DateString(1)
        Day = DateString(3)
        Day2 = DateString(4)
        Year = DateString(6)
        Year2 = DateString(7)
        Year3 = DateString(8)
        Year4 = DateString(9)
        SDay = Day + Day2
        SMounth = Mounth + Mounth2
        SYear = Year + Year2 + Year3 + Year4
        Godin.Value = SYear
        ' For a March date SMounth is 3, which selects index 2. Setting the index raises the
        ' month-change handlers, and they lay out that month.
        Mes.SelectedIndex = SMounth - 1
        SkrivaneNula()
        DenOtGodinkata()
        Form3.NotifyIcon1.Text = Me.Text
        ' Button7 stays disabled until a note is picked in ListBox1.
        Button7.Enabled = False
        Timer1.Enabled = True
        LoadDaysZapiski()
        LoadCity()
        CheckBox1.Checked = True
        Button7.Enabled = False
        Labelfile.Text = ""

        ' Only the values "1", "2", "3" and empty apply a theme, and an empty value falls back to
        ' the first. Any other value leaves the form unthemed.
        If Theme = "1" Then
            SetTopic1()
        End If
        If Theme = "2" Then
            SetTopic2()
        End If
        If Theme = "3" Then
            SetTopic3()
        End If
        If Theme = "" Then
            SetTopic1()
        End If

        ' The clock is sized and placed by hand because it is created at run time rather than in
        ' the designer.
        clock = New ClockPanel
        clock.Name = "newpanel"
        clock.Width = 290
        clock.Height = 290
        clock.Left = 41
        clock.Top = 6
        TabPage5.Controls.Add(clock)
        TabClock = False
        ' Under Mono a click on Godin's arrows or box raises Click on that part only, not on
        ' Godin, so each part's Click is handed on to Godin_Click too.
        For Each part As Control In Godin.Controls
            AddHandler part.Click, AddressOf Godin_Click
        Next
        ' Mono raises Load again each time the window is made anew, as after a change of
        ' ShowInTaskbar, and a second run would fill the lists twice: it runs once.
        RemoveHandler Me.Load, AddressOf Form1_Load
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub

    Private Sub Mes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mes.SelectedIndexChanged

        ' DvaDniG is the year within its century, for example 2024 gives 24 and 1987 gives 87. The
        ' century is chosen from SYear, not from Godin.
        If SYear >= 2000 Then
            DvaDniG = Godin.Value - 2000
        Else : DvaDniG = Godin.Value - 1900
        End If

        ' Nulirane and Navigacia run before SMounth is set, and the day and display steps run
        ' after it, so changes to this order affect every caller that repeats it.
        Nulirane()
        Navigacia()

        ' Korekcia runs for the seven 31-day months, Korekcia2 only for February, and neither runs
        ' for April, June, September or November.
        Select Case Mes.SelectedIndex
            Case 0 : SMounth = 1
                Korekcia()
            Case 1 : SMounth = 2
                Korekcia2()
            Case 2 : SMounth = 3
                Korekcia()
            Case 3 : SMounth = 4
            Case 4 : SMounth = 5
                Korekcia()
            Case 5 : SMounth = 6
            Case 6 : SMounth = 7
                Korekcia()
            Case 7 : SMounth = 8
                Korekcia()
            Case 8 : SMounth = 9
            Case 9 : SMounth = 10
                Korekcia()
            Case 10 : SMounth = 11
            Case 11 : SMounth = 12
                Korekcia()
        End Select

        DenOtSedmicata()
        SkrivaneNula()
        DenOtGodinkata()
        ' ShowInKalend has to follow PokazvaneData, because PokazvaneData clears the marks it
        ' sets.
        PokazvaneData()
        ShowInKalend()
    End Sub

    ''' <summary>
    ''' This handler is also bound to SelectedIndexChanged, so every month change runs the
    ''' recalculation twice. It runs second, and its PokazvaneData clears the marks that the
    ''' first handler's ShowInKalend set, so it calls ShowInKalend as well.
    ''' </summary>
    Private Sub Mes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mes.SelectedIndexChanged

        If SYear >= 2000 Then
            DvaDniG = Godin.Value - 2000
        Else : DvaDniG = Godin.Value - 1900
        End If

        Nulirane()
        Navigacia()

        Select Case Mes.SelectedIndex
            Case 0 : SMounth = 1
                Korekcia()
            Case 1 : SMounth = 2
                Korekcia2()
            Case 2 : SMounth = 3
                Korekcia()
            Case 3 : SMounth = 4
            Case 4 : SMounth = 5
                Korekcia()
            Case 5 : SMounth = 6
            Case 6 : SMounth = 7
                Korekcia()
            Case 7 : SMounth = 8
                Korekcia()
            Case 8 : SMounth = 9
            Case 9 : SMounth = 10
                Korekcia()
            Case 10 : SMounth = 11
            Case 11 : SMounth = 12
                Korekcia()
        End Select

        DenOtSedmicata()
        SkrivaneNula()
        DenOtGodinkata()
        PokazvaneData()
        ShowInKalend()
    End Sub

    ''' <summary>
    ''' Also reached from the clicks on Godin's child controls that the load routine wires up.
    ''' </summary>
    Private Sub Godin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Godin.Click
        IzborGodina()
    End Sub

    ''' <summary>
    ''' Resets the view to today using the same date parsing as the load routine.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Mounth = DateString(0)
        Mounth2 = DateString(1)
        Day = DateString(3)
        Day2 = DateString(4)
        Year = DateString(6)
        Year2 = DateString(7)
        Year3 = DateString(8)
        Year4 = DateString(9)
        SDay = Day + Day2
        SMounth = Mounth + Mounth2
        SYear = Year + Year2 + Year3 + Year4
        Godin.Value = SYear
        ' If today's month is already selected, this assignment raises no SelectedIndexChanged.
        ' The full recalculation below therefore runs explicitly, so the view is refreshed either
        ' way.
        Mes.SelectedIndex = SMounth - 1
        ' SYear is read back from Godin so the century test below uses the value the control
        ' holds.
        SYear = Godin.Value

        If SYear >= 2000 Then
            DvaDniG = Godin.Value - 2000
        Else : DvaDniG = Godin.Value - 1900
        End If

        Nulirane()
        Navigacia()

        Select Case Mes.SelectedIndex
            Case 0 : SMounth = 1
                Korekcia()
            Case 1 : SMounth = 2
                Korekcia2()
            Case 2 : SMounth = 3
                Korekcia()
            Case 3 : SMounth = 4
            Case 4 : SMounth = 5
                Korekcia()
            Case 5 : SMounth = 6
            Case 6 : SMounth = 7
                Korekcia()
            Case 7 : SMounth = 8
                Korekcia()
            Case 8 : SMounth = 9
            Case 9 : SMounth = 10
                Korekcia()
            Case 10 : SMounth = 11
            Case 11 : SMounth = 12
                Korekcia()
        End Select
        DenOtSedmicata()
        SkrivaneNula()
        DenOtGodinkata()
        PokazvaneData()
        ShowInKalend()
        ' The tray icon tooltip is copied from the window title after the recalculation has run.
        Form3.NotifyIcon1.Text = Me.Text
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MsgBox("Календар v5.2" & vbCrLf & vbCrLf & "Иван Петров" & vbCrLf & "E-mail: author@calendar-author.example" & vbCrLf & "www.calendar-author.example", MsgBoxStyle.Information, "Календар")
        ' Errors from here on are ignored, so failing to open the web page gives no message.
        On Error Resume Next
        Process.Start("http://www.calendar-author.example/")
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 is enabled in the load routine, so RGBclock runs on every tick from startup.
        RGBclock()
    End Sub

    Private Sub EraseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseButton.Click
        TextBox1.Text = ""
    End Sub

    Private Sub AppButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppButton.Click
        ' All four of month, day, hour and minute must be filled in before a note is saved.
        If SetMonth.Text <> "" And SetDay.Text <> "" And SetHour.Text <> "" And SetMin.Text <> "" Then
            ' CR and LF are replaced separately, so a note is saved on one line. For example "a",
            ' CRLF, "b" becomes "a |  | b" with two separators.
            TextBox1.Text = TextBox1.Text.Replace(vbCr, " | ")
            TextBox1.Text = TextBox1.Text.Replace(vbLf, " | ")
            zapiski()
        Else : MsgBox("Не сте задали Ден, Месец, Час или Минути", MsgBoxStyle.Exclamation, "Календар")

        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' MessageTimer is set before Form2 opens so the value is already there when Form2 shows.
        MessageTimer = TextBox2.Text
        Form2.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        TextBox2.Text = ""
    End Sub

    Private Sub PraznicibgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PraznicibgToolStripMenuItem.Click
        MsgBox("Национални празници на Република България" & vbCrLf & _
               vbCrLf & _
               "3 Март - Освобождението на България" & vbCrLf & _
               "1 Май - Ден на труда" & vbCrLf & _
               "6 Май - Гергьовден, Ден на храбростта и Българската армия" & vbCrLf & _
               "24 Май - Ден на Българската просвета и култура и на славянската писменост" & vbCrLf & _
               "6 Септември - Ден на Съединението на България" & vbCrLf & _
               "22 Септември - Ден на Независимостта на България" & vbCrLf & _
               "1 Ноември - Ден на Народните будители" & vbCrLf & _
               "24 Декември - Бъдни вечер" & vbCrLf & _
               "25, 26 Декември - КОледа, Рождество Христово", MsgBoxStyle.Information, "Календар")
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if a handler is attached to it somewhere. It only
    ''' raises the oncetime flag.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        oncetime = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        getzapiski()
    End Sub

    ''' <summary>
    ''' A double click does the same as changing the selection: it previews the note, shows its file
    ''' path and enables deletion.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.Text <> "" Then
            PreviewZapiski2()
            ' The label reads Form3.saveslist.Text after PreviewZapiski2 has run, and shows it as
            ' a path under the notes folder, ZapiskiPath.
            Labelfile.Text = "Файл: " & ZapiskiPath & Form3.saveslist.Text
            Button7.Enabled = True
        Else : Button7.Enabled = False
            Labelfile.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Keeps Labelfile and Button7 in step with the current selection of ListBox1.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.Text <> "" Then
            PreviewZapiski2()
            Labelfile.Text = "Файл: " & ZapiskiPath & Form3.saveslist.Text
            Button7.Enabled = True
        Else : Button7.Enabled = False
            Labelfile.Text = ""
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Checked again here because Button7 can stay enabled after the list loses its selection
        ' without raising either ListBox1 event.
        If ListBox1.Text <> "" Then
            DeleteSaves()
        Else : MsgBox("Няма избран запис!", MsgBoxStyle.Critical, "Календар - записки")
        End If
    End Sub
End Class
