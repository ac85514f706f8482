''' <summary>
''' Keeps calendar notes as small text files in the notes folder, and drives the forms that list,
''' preview, alert on and highlight them. Every read goes through Form3.txtOpenFiles as a shared
''' buffer: a method selects a file name in Form3.saveslist, loads that file into the buffer, and
''' then reads Lines(0) (the show time as hour:minute-day.month), Lines(1) (the creation stamp),
''' Lines(2) (the note's first text line) or fixed character offsets within the first line. Saving
''' runs zapiski, which builds stamps with getvreme, picks a free name with GenerateName and lets
''' CheckOnce reject a duplicate show time before writing. getzapiski then refills the file list,
''' and ShowAll refills the visible list, whose rows line up with saveslist by index. Module-level
''' fields carry state between these calls, so their order matters.
''' </summary>
Module Module3
    ''' <summary>
    ''' Number of listed files whose show time differs from the new note's; CheckOnce saves only
    ''' when this equals the list's item count.
    ''' </summary>
    Public machcount As Double = 0
    ''' <summary>
    ''' Name of the new note file, without extension: 14 digits and lowercase letters built by
    ''' GenerateName.
    ''' </summary>
    Public symbolchr As String
    ''' <summary>
    ''' Candidate character code from GenerateName, held as text and compared as a number.
    ''' </summary>
    Public simvol As String
    Public SaveNote As String
    ''' <summary>
    ''' Show time of the note being saved, as hour:minute-day.month; it is written as the file's
    ''' first line and matched against the first lines of existing files.
    ''' </summary>
    Public SetTimeSh As String
    ''' <summary>
    ''' In ShowInKalend, the two day digits from a show time, with a leading zero dropped so that
    ''' "07" compares equal to a label reading "7".
    ''' </summary>
    Public SetColour As String
    ''' <summary>
    ''' Month digits (characters 9 and 10 of a show-time line), compared with SMounth.
    ''' </summary>
    Public GetMounth As String
    ''' <summary>
    ''' Day text that PreviewZapiski3 compares, as text, with characters 6 and 7 of each show time,
    ''' so it must use the same two-digit form.
    ''' </summary>
    Public GetDay As String
    Public SelectDay As String
    Public SelectMounth As String
    ''' <summary>
    ''' First line of kset.dat; savesettings writes it as True or False text, and setsettings
    ''' converts it back.
    ''' </summary>
    Public startkalendar As Boolean
    Public StartTF As String
    ''' <summary>
    ''' Second line of kset.dat.
    ''' </summary>
    Public Theme As String
    ''' <summary>
    ''' R, G and B are channel values for RGBclock, kept as text and used as numbers; each should
    ''' stay between 0 and 255.
    ''' </summary>
    Public R As String
    Public G As String
    Public B As String
    ''' <summary>
    ''' Message0 and Message1 are the title and body, set just before FormNotification is shown.
    ''' </summary>
    Public Message0 As String
    Public Message1 As String
    ''' <summary>
    ''' The notes folder, ending in its separator: C:\Kalendar_zapiski\ on Windows and Kalendar_zapiski
    ''' in the user's home elsewhere. The settings file kset.dat sits in its Settings folder.
    ''' </summary>
    Public ZapiskiPath As String = If(IO.Path.DirectorySeparatorChar = "\"c, "C:\Kalendar_zapiski\",
        IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Kalendar_zapiski") & "/")


    ''' <summary>
    ''' Loads kset.dat into the buffer and copies its first two lines into startkalendar and Theme.
    ''' With no file, the current values stay, and On Error Resume Next lets a read or conversion
    ''' failure pass silently.
    ''' </summary>
    Function setsettings() As Integer
        On Error Resume Next
        If System.IO.File.Exists(ZapiskiPath & "Settings/kset.dat") = True Then

            Dim readertxtsettings As IO.StreamReader = New IO.StreamReader(ZapiskiPath & "Settings/kset.dat")
            Form3.txtOpenFiles.Text = readertxtsettings.ReadToEnd
            readertxtsettings.Close()
            Form3.txtOpenFiles.Select(0, 0)
            startkalendar = Form3.txtOpenFiles.Lines(0)
            Theme = Form3.txtOpenFiles.Lines(1)
        End If
    End Function
    ''' <summary>
    ''' Overwrites kset.dat with startkalendar and Theme on two lines, in the order setsettings
    ''' reads them back; errors such as a missing Settings folder are skipped.
    ''' </summary>
    Function savesettings() As Integer
        On Error Resume Next
        StartTF = ""
        StartTF = startkalendar & vbCrLf
        StartTF = StartTF & Theme
        Dim writertxtsettings As IO.StreamWriter = New IO.StreamWriter(ZapiskiPath & "Settings/kset.dat")
        writertxtsettings.WriteLine(StartTF)
        writertxtsettings.Close()
    End Function
    ''' <summary>
    ''' getvreme must run first so that setzapisi holds the current creation stamp, and GenerateName
    ''' must set symbolchr, which CheckOnce uses as the file name.
    ''' </summary>
    Function zapiski() As Integer
        getvreme()
        GenerateName()
        SetTimeSh = Form1.SetHour.Text & ":" & Form1.SetMin.Text & "-" & SelectDay & "." & SelectMounth
        CheckOnce()
    End Function
    ''' <summary>
    ''' Loads each listed file and counts those whose first line differs from SetTimeSh. The first
    ''' exact match stops the loop with a warning, so the count falls short and nothing is written.
    ''' With an empty list, the count 0 equals the item count 0 and the note is saved.
    ''' </summary>
    Function CheckOnce() As Integer
        machcount = 0
        For i = 0 To Form3.saveslist.Items.Count - 1
            Form3.saveslist.SelectedIndex = i
            On Error Resume Next
            If System.IO.File.Exists(ZapiskiPath & Form3.saveslist.Text) = True Then
                Dim readertxt As IO.StreamReader = New IO.StreamReader(ZapiskiPath & Form3.saveslist.Text)
                Form3.txtOpenFiles.Text = readertxt.ReadToEnd
                readertxt.Close()
                Form3.txtOpenFiles.Select(0, 0)
            End If
            If SetTimeSh <> Form3.txtOpenFiles.Lines(0) Then
                machcount = machcount + 1
            Else
                MsgBox("Вече съществува запис за тази дата и час!" & vbCr & "Промени час или минути за показване!", MsgBoxStyle.Critical, "Календар")
                Exit For
            End If
        Next i
        ' The file holds the show time, then the creation stamp from getvreme, then the note text;
        ' WriteLine adds a trailing line break.
        If machcount = Form3.saveslist.Items.Count Then
            SaveNote = SetTimeSh & vbCrLf
            SaveNote = SaveNote & setzapisi & vbCrLf
            SaveNote = SaveNote & Form1.TextBox1.Text
            Dim txtw As System.IO.StreamWriter = New System.IO.StreamWriter(ZapiskiPath & symbolchr & ".dat")
            txtw.WriteLine(SaveNote)
            txtw.Close()
            ' Rebuilds both lists and the day highlights so the new note appears at once.
            getzapiski()
            ShowInKalend()
            MsgBox("Записките за записани!", MsgBoxStyle.Information, "Календар")
        End If
    End Function
    Function openzapiski() As Integer
        On Error Resume Next
        If System.IO.File.Exists(ZapiskiPath & Form3.saveslist.Text) = True Then
            Dim readertxt As IO.StreamReader = New IO.StreamReader(ZapiskiPath & Form3.saveslist.Text)
            Form3.txtOpenFiles.Text = readertxt.ReadToEnd
            readertxt.Close()
            Form3.txtOpenFiles.Select(0, 0)
        End If

    End Function
    ''' <summary>
    ''' Rebuilds saveslist from the *.dat names in the notes folder itself. GetFiles with a pattern
    ''' searches only the top directory, so Settings\kset.dat is not listed. ShowAll then rebuilds
    ''' ListBox1 from the new list.
    ''' </summary>
    Function getzapiski() As Integer
        On Error Resume Next
        Form3.saveslist.Items.Clear()
        Dim Folderpath = New System.IO.DirectoryInfo(ZapiskiPath)
        Dim files As IO.FileInfo()

        files = Folderpath.GetFiles("*.dat")
        For Each aFile In files
            Form3.saveslist.Items.Add(aFile.Name)
        Next
        ShowAll()
    End Function
    ''' <summary>
    ''' Adds one row per listed file: the note text line when ComboBox1's index is 0, or the show
    ''' time when it is 1. Row i of ListBox1 therefore matches item i of saveslist, and
    ''' PreviewZapiski2 and DeleteSaves rely on that. Label14 gets the running row count.
    ''' </summary>
    Function ShowAll() As Integer
        Form1.ListBox1.Items.Clear()
        For i = 0 To Form3.saveslist.Items.Count - 1
            Form3.saveslist.SelectedIndex = i
            openzapiski()
            If Form1.ComboBox1.SelectedIndex = 0 Then
                Form1.ListBox1.Items.Add(Form3.txtOpenFiles.Lines(2))
            End If
            If Form1.ComboBox1.SelectedIndex = 1 Then
                Form1.ListBox1.Items.Add(Form3.txtOpenFiles.Lines(0))
            End If
            Form1.Label14.Text = "Всичко записки: " & Form1.ListBox1.Items.Count
        Next i


    End Function
    ''' <summary>
    ''' Refreshes the current stamp, then compares it with the first line of the file selected in
    ''' saveslist. A match while oncetime is set shows the notification once and remembers the stamp
    ''' in setzapisi2; oncetime is set again only after setzapisi moves on. For example, a note for
    ''' 09:05 alerts once during 09:05 and re-arms at 09:06.
    ''' </summary>
    Function PreviewZapiski() As Integer
        getvreme()
        If System.IO.File.Exists(ZapiskiPath & Form3.saveslist.Text) = True Then
            Dim readertxt As IO.StreamReader = New IO.StreamReader(ZapiskiPath & Form3.saveslist.Text)
            Form3.txtOpenFiles.Text = readertxt.ReadToEnd
            readertxt.Close()
            Form3.txtOpenFiles.Select(0, 0)
            If setzapisi = Form3.txtOpenFiles.Lines(0) And oncetime = True Then
                setzapisi2 = setzapisi
                oncetime = False
                Message0 = "Календар - записки"
                Message1 = Form3.txtOpenFiles.Lines(2)
                FormNotification.Show()
                FormNotification.BackColor = Color.Green
                FormNotification.Button1.BackColor = Color.LawnGreen
            Else
                If setzapisi2 <> setzapisi Then
                    oncetime = True
                End If
            End If
        End If

    End Function
    ''' <summary>
    ''' Selects the file matching ListBox1's row through the index alignment that ShowAll sets up,
    ''' then shows its show time, creation stamp and note text line.
    ''' </summary>
    Function PreviewZapiski2() As Integer
        Form3.saveslist.SelectedIndex = Form1.ListBox1.SelectedIndex
        If System.IO.File.Exists(ZapiskiPath & Form3.saveslist.Text) = True Then
            Dim readertxt As IO.StreamReader = New IO.StreamReader(ZapiskiPath & Form3.saveslist.Text)
            Form3.txtOpenFiles.Text = readertxt.ReadToEnd
            readertxt.Close()
            Form3.txtOpenFiles.Select(0, 0)
            Form1.txtShowIn.Text = Form3.txtOpenFiles.Lines(0)
            Form1.txtDateCreate.Text = Form3.txtOpenFiles.Lines(1)
            Form1.TextBox4.Text = Form3.txtOpenFiles.Lines(2)

        End If

    End Function
    ''' <summary>
    ''' For every file, reads the month from characters 9–10 and the day from characters 6–7 of the
    ''' buffer, which is that file's first line. Each note whose day equals GetDay and whose month
    ''' equals SMounth opens its own message box.
    ''' </summary>
    Function PreviewZapiski3() As Integer
        For i = 0 To Form3.saveslist.Items.Count - 1
            Form3.saveslist.SelectedIndex = i
            If System.IO.File.Exists(ZapiskiPath & Form3.saveslist.Text) = True Then
                Dim readertxt As IO.StreamReader = New IO.StreamReader(ZapiskiPath & Form3.saveslist.Text)
                Form3.txtOpenFiles.Text = readertxt.ReadToEnd
                readertxt.Close()
                Form3.txtOpenFiles.Select(0, 0)
            End If


            ' Offsets into hour:minute-day.month with two digits per field: 0–1 hour, 2 colon, 3–4
            ' minute, 5 hyphen, 6–7 day, 8 dot, 9–10 month.
            Form3.txtOpenFiles.SelectionStart = 9
            Form3.txtOpenFiles.SelectionLength = 2
            Dim mn = Form3.txtOpenFiles.SelectedText

            Form3.txtOpenFiles.SelectionStart = 6
            Form3.txtOpenFiles.SelectionLength = 2
            If GetDay = Form3.txtOpenFiles.SelectedText And mn = SMounth Then
                MsgBox(Form3.txtOpenFiles.Lines(2) & vbCrLf & "* * *" & vbCrLf & "Дата и час на показване: " & Form3.txtOpenFiles.Lines(0), MsgBoxStyle.Information, "Календар - преглед на записки")

            End If
        Next i
    End Function
    ''' <summary>
    ''' The empty check looks at Form3's current selection, but the file deleted is the one matching
    ''' ListBox1's selected row. Answering No returns before anything changes.
    ''' </summary>
    Function DeleteSaves() As Integer

        If Form3.saveslist.Text <> "" Then
            Select Case MsgBox("Наистина ли искате да изтриете запис " & Form1.ListBox1.Text & " ?", MsgBoxStyle.YesNo)
                Case = vbYes
                Case = vbNo
                    Exit Function
            End Select
            ' Form3.Timer1 stays off while the file is deleted and the lists, date display and
            ' highlights are rebuilt; it is switched on again even if the file was already gone.
            Form3.Timer1.Enabled = False
            Form3.saveslist.SelectedIndex = Form1.ListBox1.SelectedIndex
            If System.IO.File.Exists(ZapiskiPath & Form3.saveslist.Text) = True Then
                My.Computer.FileSystem.DeleteFile(ZapiskiPath & Form3.saveslist.Text)
                Form1.TextBox4.Text = ""
                Form1.txtShowIn.Text = ""
                Form1.txtDateCreate.Text = ""
                Form1.Labelfile.Text = ""

                getzapiski()
                PokazvaneData()
                ShowInKalend()
            End If
            Form3.Timer1.Enabled = True
        End If
    End Function
    ''' <summary>
    ''' Runs only while CheckBox1 is checked. Each listed file's show time is read at fixed offsets,
    ''' and for notes in month SMounth every Form1 label from L1 to L38 whose Text equals the day
    ''' turns GreenYellow. It only sets that colour and never restores other labels.
    ''' </summary>
    Function ShowInKalend() As Integer
        On Error Resume Next
        If Form1.CheckBox1.Checked = True Then
            SetColour = ""
            Form3.txtOpenFiles.Text = ""
            For i = 0 To Form3.saveslist.Items.Count
                Form3.saveslist.SelectedIndex = i
                If System.IO.File.Exists(ZapiskiPath & Form3.saveslist.Text) = True Then
                    Dim readertxt As IO.StreamReader = New IO.StreamReader(ZapiskiPath & Form3.saveslist.Text)
                    Form3.txtOpenFiles.Text = readertxt.ReadToEnd
                    readertxt.Close()
                    Form3.txtOpenFiles.Select(0, 0)
                End If
                Form3.txtOpenFiles.SelectionStart = 9
                Form3.txtOpenFiles.SelectionLength = 2
                GetMounth = Form3.txtOpenFiles.SelectedText
                If GetMounth = SMounth Then
                    Form3.txtOpenFiles.SelectionStart = 6
                    Form3.txtOpenFiles.SelectionLength = 2
                    SetColour = Form3.txtOpenFiles.SelectedText
                    ' Label texts carry no leading zero, so "07" becomes "7" before the
                    ' comparison; "10" to "31" pass through unchanged.
                    If SetColour = "01" Then SetColour = "1"
                    If SetColour = "02" Then SetColour = "2"
                    If SetColour = "03" Then SetColour = "3"
                    If SetColour = "04" Then SetColour = "4"
                    If SetColour = "05" Then SetColour = "5"
                    If SetColour = "06" Then SetColour = "6"
                    If SetColour = "07" Then SetColour = "7"
                    If SetColour = "08" Then SetColour = "8"
                    If SetColour = "09" Then SetColour = "9"

                    If SetColour = Form1.L1.Text Then Form1.L1.BackColor = Color.GreenYellow
                    If SetColour = Form1.L2.Text Then Form1.L2.BackColor = Color.GreenYellow
                    If SetColour = Form1.L3.Text Then Form1.L3.BackColor = Color.GreenYellow
                    If SetColour = Form1.L4.Text Then Form1.L4.BackColor = Color.GreenYellow
                    If SetColour = Form1.L5.Text Then Form1.L5.BackColor = Color.GreenYellow
                    If SetColour = Form1.L6.Text Then Form1.L6.BackColor = Color.GreenYellow
                    If SetColour = Form1.L7.Text Then Form1.L7.BackColor = Color.GreenYellow

                    If SetColour = Form1.L8.Text Then Form1.L8.BackColor = Color.GreenYellow
                    If SetColour = Form1.L9.Text Then Form1.L9.BackColor = Color.GreenYellow
                    If SetColour = Form1.L10.Text Then Form1.L10.BackColor = Color.GreenYellow
                    If SetColour = Form1.L11.Text Then Form1.L11.BackColor = Color.GreenYellow
                    If SetColour = Form1.L12.Text Then Form1.L12.BackColor = Color.GreenYellow
                    If SetColour = Form1.L13.Text Then Form1.L13.BackColor = Color.GreenYellow
                    If SetColour = Form1.L14.Text Then Form1.L14.BackColor = Color.GreenYellow

                    If SetColour = Form1.L15.Text Then Form1.L15.BackColor = Color.GreenYellow
                    If SetColour = Form1.L16.Text Then Form1.L16.BackColor = Color.GreenYellow
                    If SetColour = Form1.L17.Text Then Form1.L17.BackColor = Color.GreenYellow
                    If SetColour = Form1.L18.Text Then Form1.L18.BackColor = Color.GreenYellow
                    If SetColour = Form1.L19.Text Then Form1.L19.BackColor = Color.GreenYellow
                    If SetColour = Form1.L20.Text Then Form1.L20.BackColor = Color.GreenYellow
                    If SetColour = Form1.L21.Text Then Form1.L21.BackColor = Color.GreenYellow

                    If SetColour = Form1.L22.Text Then Form1.L22.BackColor = Color.GreenYellow
                    If SetColour = Form1.L23.Text Then Form1.L23.BackColor = Color.GreenYellow
                    If SetColour = Form1.L24.Text Then Form1.L24.BackColor = Color.GreenYellow
                    If SetColour = Form1.L25.Text Then Form1.L25.BackColor = Color.GreenYellow
                    If SetColour = Form1.L26.Text Then Form1.L26.BackColor = Color.GreenYellow
                    If SetColour = Form1.L27.Text Then Form1.L27.BackColor = Color.GreenYellow
                    If SetColour = Form1.L28.Text Then Form1.L28.BackColor = Color.GreenYellow

                    If SetColour = Form1.L29.Text Then Form1.L29.BackColor = Color.GreenYellow
                    If SetColour = Form1.L30.Text Then Form1.L30.BackColor = Color.GreenYellow
                    If SetColour = Form1.L31.Text Then Form1.L31.BackColor = Color.GreenYellow
                    If SetColour = Form1.L32.Text Then Form1.L32.BackColor = Color.GreenYellow
                    If SetColour = Form1.L33.Text Then Form1.L33.BackColor = Color.GreenYellow
                    If SetColour = Form1.L34.Text Then Form1.L34.BackColor = Color.GreenYellow
                    If SetColour = Form1.L35.Text Then Form1.L35.BackColor = Color.GreenYellow

                    If SetColour = Form1.L36.Text Then Form1.L36.BackColor = Color.GreenYellow
                    If SetColour = Form1.L37.Text Then Form1.L37.BackColor = Color.GreenYellow
                    If SetColour = Form1.L38.Text Then Form1.L38.BackColor = Color.GreenYellow


                End If
            Next i
        End If


    End Function

    ''' <summary>
    ''' Builds stamps digit by digit from TimeString (hh:mm:ss) and DateString (MM-dd-yyyy). Val of
    ''' a single digit character gives that digit, and &amp; joins the digits as text. setzapisi has
    ''' the same hour:minute-day.month layout as a show time, so it can be compared with first
    ''' lines. At 09:05:07, setzapisi begins "09:05-" and settimerstart is "09:05:07".
    ''' </summary>
    Function getvreme() As Integer
        Shour = Val(TimeString(0))
        Shour = Shour & Val(TimeString(1))

        Smin = Val(TimeString(3))
        Smin = Smin & Val(TimeString(4))

        Secondt = Val(TimeString(6))
        Secondt = Secondt & Val(TimeString(7))

        setzapisi = Val(TimeString(0)) & Val(TimeString(1)) & ":" & Val(TimeString(3)) & Val(TimeString(4)) & "-" & DateString(3) & DateString(4) & "." & DateString(0) & DateString(1)
        settimerstart = Val(TimeString(0)) & Val(TimeString(1)) & ":" & Val(TimeString(3)) & Val(TimeString(4)) & ":" & Val(TimeString(6)) & Val(TimeString(7))
    End Function
    ''' <summary>
    ''' Because i is decremented on each pass, the For loop never ends by count; only reaching 14
    ''' characters exits it. Each draw is Int(125*Rnd() plus the last digit of the seconds) and is
    ''' kept only if it is a digit code (48–57) or a lowercase letter code (97–122). Whenever a file
    ''' already exists for the name so far, a recursive call clears symbolchr and builds a complete
    ''' name; on return the length is 14, so this loop exits too.
    ''' </summary>
    Function GenerateName() As Integer
        symbolchr = ""
        For i = 0 To 14
            i = i - 1
            simvol = Int((125 * Rnd()) + Val(TimeString(7)))
            If simvol >= 48 And simvol <= 57 Then
                symbolchr = symbolchr & Chr(simvol)
            End If
            If simvol >= 97 And simvol <= 122 Then
                symbolchr = symbolchr & Chr(simvol)
            End If
            If System.IO.File.Exists(ZapiskiPath & symbolchr & ".dat") = True Then
                GenerateName()
            End If
            If symbolchr.Length = 14 Then
                Exit For
            End If
        Next i
    End Function
    ''' <summary>
    ''' Replaces ListBox1's rows with the items of Form3.ListName, in order.
    ''' </summary>
    Function LoadZapiski() As Integer
        Form1.ListBox1.Items.Clear()
        For i = 0 To Form3.ListName.Items.Count - 1
            Form1.ListBox1.Items.Add(Form3.ListName.Items(i))
        Next i


    End Function
    ''' <summary>
    ''' Advances the colour one step per call around a hue ring: red to yellow by raising G, to
    ''' green by lowering R, to cyan by raising B, to blue by lowering G, to magenta by raising R,
    ''' and back to red by lowering B. The checks run in sequence, so at a corner two can fire in
    ''' one call: from 255,254,0, G reaches 255 and then R drops to 254. A start off the ring, such
    ''' as 128,128,128, matches no branch and never changes.
    ''' </summary>
    Function RGBclock() As Integer
        If R = 255 And G <> 255 And B = 0 Then
            If G <= 255 Then
                G = G + 1
            End If
        End If
        If R <> 0 And G = 255 And B = 0 Then
            If R >= 0 Then
                R = R - 1
            End If
        End If
        If R = 0 And G = 255 And B <> 255 Then
            If B <= 255 Then
                B = B + 1
            End If
        End If
        If R = 0 And G <> 0 And B = 255 Then
            If G >= 0 Then
                G = G - 1
            End If
        End If
        If R <> 255 And G = 0 And B = 255 Then
            If R <= 255 Then
                R = R + 1
            End If
        End If
        If R = 255 And G = 0 And B <> 0 Then
            If B >= 0 Then
                B = B - 1
            End If
        End If
        ' Copies Form1's status text into Form4.Label1 and colours it; RGB packs the three
        ' channels, and FromOle turns that value into a Color.
        Form4.Label1.Text = Form1.ToolStripStatusLabel2.Text

        Form4.Label1.ForeColor = ColorTranslator.FromOle(RGB(R, G, B))

    End Function
End Module
