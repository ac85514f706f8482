' Reacts to choices on the form and writes the results into form-level fields that the handlers
' share instead of passing values. Picking an entry in CityList2 stores a whole-number offset in
' utc2, sets zoneGMT2 and then calls zoneshow2. Picking a month in SetMonth sets MaxDays, rebuilds
' the SetDay list around SDay and stores a zero-padded month code in SelectMounth. Right-clicking
' a day label from L1 to L14 attaches ContextMenuStrip2, writes the menu caption from the label
' text and PokazvaneMesec, and stores a two-character day in GetDay. Each value is current only
' after its control's event has fired.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the position of the chosen entry to a fixed offset, with one Case for each position
    ''' from 0 to 254. The offsets are whole numbers from -12 to 12, and many positions share a
    ''' value: indexes 2, 6 and 10 all give 2, and indexes 8, 33 and 157 all give -12.
    ''' </summary>
    Private Sub CityList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CityList2.SelectedIndexChanged
        ' This is set before the Select, so it becomes True even when SelectedIndex is -1 after
        ' the selection is cleared. In that case no Case matches, utc2 keeps its previous value
        ' and zoneshow2 is not called.
        zoneGMT2 = True
        ' The Case numbers are list positions, not keys. Inserting, removing or sorting items in
        ' CityList2 moves every later entry onto another entry's offset, so the list must keep
        ' exactly the order these cases assume.
        Select Case CityList2.SelectedIndex
            Case 0
                ' Every arm assigns utc2 first and then calls zoneshow2, so anything zoneshow2
                ' reads from utc2 already holds the new value. For example, selecting index 0
                ' leaves utc2 = 3 before the call.
                utc2 = 3 : zoneshow2()
            Case 1
                utc2 = -10 : zoneshow2()
            Case 2
                utc2 = 2 : zoneshow2()
            Case 3
                utc2 = -1 : zoneshow2()
            Case 4
                utc2 = 4 : zoneshow2()
            Case 5
                utc2 = -7 : zoneshow2()
            Case 6
                utc2 = 2 : zoneshow2()
            Case 7
                utc2 = -10 : zoneshow2()
            Case 8
                utc2 = -12 : zoneshow2()
            Case 9
                utc2 = 1 : zoneshow2()
            Case 10
                utc2 = 2 : zoneshow2()
            Case 11
                utc2 = 12 : zoneshow2()
            Case 12
                utc2 = 2 : zoneshow2()
            Case 13
                utc2 = -11 : zoneshow2()
            Case 14
                utc2 = 5 : zoneshow2()
            Case 15
                utc2 = -5 : zoneshow2()
            Case 16
                utc2 = 2 : zoneshow2()
            Case 17
                utc2 = -5 : zoneshow2()
            Case 18
                utc2 = 4 : zoneshow2()
            Case 19
                utc2 = 4 : zoneshow2()
            Case 20
                utc2 = 6 : zoneshow2()
            Case 21
                utc2 = -5 : zoneshow2()
            Case 22
                utc2 = 3 : zoneshow2()
            Case 23
                utc2 = 4 : zoneshow2()
            Case 24
                utc2 = -1 : zoneshow2()
            Case 25
                utc2 = 1 : zoneshow2()
            Case 26
                utc2 = -5 : zoneshow2()
            Case 27
                utc2 = 1 : zoneshow2()
            Case 28
                utc2 = 1 : zoneshow2()
            Case 29
                utc2 = 1 : zoneshow2()
            Case 30
                utc2 = 7 : zoneshow2()
            Case 31
                utc2 = 2 : zoneshow2()
            Case 32
                utc2 = -4 : zoneshow2()
            Case 33
                utc2 = -12 : zoneshow2()
            Case 34
                utc2 = -7 : zoneshow2()
            Case 35
                utc2 = 5 : zoneshow2()
            Case 36
                utc2 = 4 : zoneshow2()
            Case 37
                utc2 = -5 : zoneshow2()
            Case 38
                utc2 = -5 : zoneshow2()
            Case 39
                utc2 = 9 : zoneshow2()
            Case 40
                utc2 = -4 : zoneshow2()
            Case 41
                utc2 = 1 : zoneshow2()
            Case 42
                utc2 = 1 : zoneshow2()
            Case 43
                utc2 = 2 : zoneshow2()
            Case 44
                utc2 = -4 : zoneshow2()
            Case 45
                utc2 = 1 : zoneshow2()
            Case 46
                utc2 = 1 : zoneshow2()
            Case 47
                utc2 = -8 : zoneshow2()
            Case 48
                utc2 = -5 : zoneshow2()
            Case 49
                utc2 = 1 : zoneshow2()
            Case 50
                utc2 = 1 : zoneshow2()
            Case 51
                utc2 = -8 : zoneshow2()
            Case 52
                utc2 = 1 : zoneshow2()
            Case 53
                utc2 = 3 : zoneshow2()
            Case 54
                utc2 = -5 : zoneshow2()
            Case 55
                utc2 = 2 : zoneshow2()
            Case 56
                utc2 = 10 : zoneshow2()
            Case 57
                utc2 = 3 : zoneshow2()
            Case 58
                utc2 = -6 : zoneshow2()
            Case 59
                utc2 = -6 : zoneshow2()
            Case 60
                utc2 = 8 : zoneshow2()
            Case 61
                utc2 = -1 : zoneshow2()
            Case 62
                utc2 = 7 : zoneshow2()
            Case 63
                utc2 = 2 : zoneshow2()
            Case 64
                utc2 = -7 : zoneshow2()
            Case 65
                utc2 = -6 : zoneshow2()
            Case 66
                utc2 = -5 : zoneshow2()
            Case 67
                utc2 = -5 : zoneshow2()
            Case 68
                utc2 = -6 : zoneshow2()
            Case 69
                utc2 = 6 : zoneshow2()
            Case 70
                utc2 = -1 : zoneshow2()
            Case 71
                utc2 = 4 : zoneshow2()
            Case 72
                ' Index 72 is one of the three positions, together with 109 and 111, that set an
                ' offset of 0.
                utc2 = 0 : zoneshow2()
            Case 73
                utc2 = 5 : zoneshow2()
            Case 74
                utc2 = 4 : zoneshow2()
            Case 75
                utc2 = -7 : zoneshow2()
            Case 76
                utc2 = -7 : zoneshow2()
            Case 77
                utc2 = -7 : zoneshow2()
            Case 78
                utc2 = 1 : zoneshow2()
            Case 79
                utc2 = -5 : zoneshow2()
            Case 80
                utc2 = 4 : zoneshow2()
            Case 81
                utc2 = 2 : zoneshow2()
            Case 82
                utc2 = -7 : zoneshow2()
            Case 83
                utc2 = 1 : zoneshow2()
            Case 84
                utc2 = 2 : zoneshow2()
            Case 85
                utc2 = 2 : zoneshow2()
            Case 86
                utc2 = 4 : zoneshow2()
            Case 87
                utc2 = -6 : zoneshow2()
            Case 88
                utc2 = -1 : zoneshow2()
            Case 89
                utc2 = -5 : zoneshow2()
            Case 90
                utc2 = 4 : zoneshow2()
            Case 91
                utc2 = -7 : zoneshow2()
            Case 92
                utc2 = 2 : zoneshow2()
            Case 93
                utc2 = 4 : zoneshow2()
            Case 94
                utc2 = -8 : zoneshow2()
            Case 95
                utc2 = 1 : zoneshow2()
            Case 96
                utc2 = 2 : zoneshow2()
            Case 97
                utc2 = 2 : zoneshow2()
            Case 98
                utc2 = -5 : zoneshow2()
            Case 99
                utc2 = -5 : zoneshow2()
            Case 100
                utc2 = 1 : zoneshow2()
            Case 101
                utc2 = -5 : zoneshow2()
            Case 102
                utc2 = -1 : zoneshow2()
            Case 103
                utc2 = -7 : zoneshow2()
            Case 104
                utc2 = 7 : zoneshow2()
            Case 105
                utc2 = 2 : zoneshow2()
            Case 106
                utc2 = -8 : zoneshow2()
            Case 107
                utc2 = -5 : zoneshow2()
            Case 108
                utc2 = -5 : zoneshow2()
            Case 109
                utc2 = 0 : zoneshow2()
            Case 110
                utc2 = -6 : zoneshow2()
            Case 111
                utc2 = 0 : zoneshow2()
            Case 112
                utc2 = -8 : zoneshow2()
            Case 113
                utc2 = 1 : zoneshow2()
            Case 114
                utc2 = 10 : zoneshow2()
            Case 115
                utc2 = 1 : zoneshow2()
            Case 116
                utc2 = 7 : zoneshow2()
            Case 117
                utc2 = 2 : zoneshow2()
            Case 118
                utc2 = -5 : zoneshow2()
            Case 119
                utc2 = 7 : zoneshow2()
            Case 120
                utc2 = -5 : zoneshow2()
            Case 121
                utc2 = 1 : zoneshow2()
            Case 122
                utc2 = 3 : zoneshow2()
            Case 123
                utc2 = -5 : zoneshow2()
            Case 124
                utc2 = -6 : zoneshow2()
            Case 125
                utc2 = -8 : zoneshow2()
            Case 126
                utc2 = 9 : zoneshow2()
            Case 127
                utc2 = -6 : zoneshow2()
            Case 128
                utc2 = -6 : zoneshow2()
            Case 129
                utc2 = 2 : zoneshow2()
            Case 130
                utc2 = -11 : zoneshow2()
            Case 131
                utc2 = -6 : zoneshow2()
            Case 132
                utc2 = 2 : zoneshow2()
            Case 133
                utc2 = 3 : zoneshow2()
            Case 134
                utc2 = -5 : zoneshow2()
            Case 135
                utc2 = -1 : zoneshow2()
            Case 136
                utc2 = -4 : zoneshow2()
            Case 137
                utc2 = -6 : zoneshow2()
            Case 138
                utc2 = -6 : zoneshow2()
            Case 139
                utc2 = -5 : zoneshow2()
            Case 140
                utc2 = 8 : zoneshow2()
            Case 141
                utc2 = 2 : zoneshow2()
            Case 142
                utc2 = -6 : zoneshow2()
            Case 143
                utc2 = 2 : zoneshow2()
            Case 144
                utc2 = 6 : zoneshow2()
            Case 145
                utc2 = -5 : zoneshow2()
            Case 146
                utc2 = -6 : zoneshow2()
            Case 147
                utc2 = 4 : zoneshow2()
            Case 148
                utc2 = -3 : zoneshow2()
            Case 149
                utc2 = -8 : zoneshow2()
            Case 150
                utc2 = -6 : zoneshow2()
            Case 151
                utc2 = 6 : zoneshow2()
            Case 152
                utc2 = -6 : zoneshow2()
            Case 153
                utc2 = -6 : zoneshow2()
            Case 154
                utc2 = 11 : zoneshow2()
            Case 155
                utc2 = 8 : zoneshow2()
            Case 156
                utc2 = 1 : zoneshow2()
            Case 157
                utc2 = -12 : zoneshow2()
            Case 158
                utc2 = -9 : zoneshow2()
            Case 159
                utc2 = -10 : zoneshow2()
            Case 160
                utc2 = 1 : zoneshow2()
            Case 161
                utc2 = -4 : zoneshow2()
            Case 162
                utc2 = -11 : zoneshow2()
            Case 163
                utc2 = -10 : zoneshow2()
            Case 164
                utc2 = 3 : zoneshow2()
            Case 165
                utc2 = 6 : zoneshow2()
            Case 166
                utc2 = -8 : zoneshow2()
            Case 167
                utc2 = -4 : zoneshow2()
            Case 168
                utc2 = 3 : zoneshow2()
            Case 169
                utc2 = -5 : zoneshow2()
            Case 170
                utc2 = 1 : zoneshow2()
            Case 171
                utc2 = 1 : zoneshow2()
            Case 172
                utc2 = 1 : zoneshow2()
            Case 173
                utc2 = -5 : zoneshow2()
            Case 174
                utc2 = 7 : zoneshow2()
            Case 175
                utc2 = -6 : zoneshow2()
            Case 176
                utc2 = -1 : zoneshow2()
            Case 177
                utc2 = 2 : zoneshow2()
            Case 178
                utc2 = 1 : zoneshow2()
            Case 179
                utc2 = -4 : zoneshow2()
            Case 180
                utc2 = -5 : zoneshow2()
            Case 181
                utc2 = 2 : zoneshow2()
            Case 182
                utc2 = -5 : zoneshow2()
            Case 183
                utc2 = 1 : zoneshow2()
            Case 184
                utc2 = 2 : zoneshow2()
            Case 185
                utc2 = 4 : zoneshow2()
            Case 186
                utc2 = -5 : zoneshow2()
            Case 187
                utc2 = -8 : zoneshow2()
            Case 188
                utc2 = -8 : zoneshow2()
            Case 189
                utc2 = -8 : zoneshow2()
            Case 190
                utc2 = -7 : zoneshow2()
            Case 191
                utc2 = -5 : zoneshow2()
            Case 192
                utc2 = -5 : zoneshow2()
            Case 193
                utc2 = 1 : zoneshow2()
            Case 194
                utc2 = -4 : zoneshow2()
            Case 195
                utc2 = -8 : zoneshow2()
            Case 196
                utc2 = -7 : zoneshow2()
            Case 197
                utc2 = -4 : zoneshow2()
            Case 198
                utc2 = -8 : zoneshow2()
            Case 199
                utc2 = 3 : zoneshow2()
            Case 200
                utc2 = -5 : zoneshow2()
            Case 201
                utc2 = -6 : zoneshow2()
            Case 202
                utc2 = 8 : zoneshow2()
            Case 203
                utc2 = 7 : zoneshow2()
            Case 204
                utc2 = -6 : zoneshow2()
            Case 205
                utc2 = 1 : zoneshow2()
            Case 206
                utc2 = 9 : zoneshow2()
            Case 207
                utc2 = -8 : zoneshow2()
            Case 208
                utc2 = 1 : zoneshow2()
            Case 209
                utc2 = -5 : zoneshow2()
            Case 210
                utc2 = 4 : zoneshow2()
            Case 211
                utc2 = 7 : zoneshow2()
            Case 212
                utc2 = 2 : zoneshow2()
            Case 213
                utc2 = 9 : zoneshow2()
            Case 214
                utc2 = 4 : zoneshow2()
            Case 215
                utc2 = 3 : zoneshow2()
            Case 216
                utc2 = 2 : zoneshow2()
            Case 217
                utc2 = 2 : zoneshow2()
            Case 218
                utc2 = 1 : zoneshow2()
            Case 219
                utc2 = -8 : zoneshow2()
            Case 220
                utc2 = 8 : zoneshow2()
            Case 221
                utc2 = -6 : zoneshow2()
            Case 222
                utc2 = -5 : zoneshow2()
            Case 223
                utc2 = 1 : zoneshow2()
            Case 224
                utc2 = -7 : zoneshow2()
            Case 225
                utc2 = -6 : zoneshow2()
            Case 226
                utc2 = -8 : zoneshow2()
            Case 227
                utc2 = -6 : zoneshow2()
            Case 228
                utc2 = -5 : zoneshow2()
            Case 229
                utc2 = 7 : zoneshow2()
            Case 230
                utc2 = -6 : zoneshow2()
            Case 231
                utc2 = -7 : zoneshow2()
            Case 232
                utc2 = -5 : zoneshow2()
            Case 233
                utc2 = -4 : zoneshow2()
            Case 234
                utc2 = -5 : zoneshow2()
            Case 235
                utc2 = -4 : zoneshow2()
            Case 236
                utc2 = -5 : zoneshow2()
            Case 237
                utc2 = -4 : zoneshow2()
            Case 238
                utc2 = -5 : zoneshow2()
            Case 239
                utc2 = 6 : zoneshow2()
            Case 240
                utc2 = 1 : zoneshow2()
            Case 241
                utc2 = 2 : zoneshow2()
            Case 242
                utc2 = -5 : zoneshow2()
            Case 243
                utc2 = 2 : zoneshow2()
            Case 244
                utc2 = -10 : zoneshow2()
            Case 245
                utc2 = 7 : zoneshow2()
            Case 246
                utc2 = -6 : zoneshow2()
            Case 247
                utc2 = -5 : zoneshow2()
            Case 248
                utc2 = 7 : zoneshow2()
            Case 249
                utc2 = -6 : zoneshow2()
            Case 250
                utc2 = -7 : zoneshow2()
            Case 251
                utc2 = 7 : zoneshow2()
            Case 252
                utc2 = -5 : zoneshow2()
            Case 253
                utc2 = -7 : zoneshow2()
            Case 254
                ' Index 254 is the highest position handled. An item added beyond it would match
                ' no Case and would change nothing except the zoneGMT2 flag.
                utc2 = 1 : zoneshow2()
        End Select

    End Sub
    ''' <summary>
    ''' Chooses the number of days for the selected month, refills SetDay with one entry per day and
    ''' builds SelectMounth. The day list depends on SDay and Visokosna, so both must already be set
    ''' when the month changes, or the list is built from stale values.
    ''' </summary>
    Private Sub SetMonth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetMonth.SelectedIndexChanged

        ' Index 0 to 11 selects M1 to M12 in order. For index -1 no case runs, so MaxDays keeps
        ' the length of the previously chosen month and the list below is rebuilt with that
        ' length.
        Select Case SetMonth.SelectedIndex
            Case 0
                MaxDays = M1
            Case 1
                ' Only index 1 reads Visokosna. When it is False, M2 is used, and when it is True,
                ' the length is forced to "29", so the leap-year choice rests entirely on that
                ' flag.
                If Visokosna = False Then
                    MaxDays = M2
                End If
                If Visokosna = True Then
                    ' The literal is text, while MaxDays is later the upper bound of an Integer
                    ' For loop and goes through CInt. Whatever MaxDays holds, including M1 to M12,
                    ' must therefore be text or a value that converts to a whole number.
                    MaxDays = "29"
                End If
            Case 2
                MaxDays = M3
            Case 3
                MaxDays = M4
            Case 4
                MaxDays = M5
            Case 5
                MaxDays = M6
            Case 6
                MaxDays = M7
            Case 7
                MaxDays = M8
            Case 8
                MaxDays = M9
            Case 9
                MaxDays = M10
            Case 10
                MaxDays = M11
            Case 11
                MaxDays = M12
        End Select
        ' =============== Reload Dey list
        SetDay.Items.Clear()
        ' Builds MaxDays entries. Days below 10 are added as strings with a leading zero, and days
        ' from 10 up are added as Integer objects, so SetDay shows "07" or "15" either way but the
        ' stored item types differ.
        For DayNumber As Integer = 1 To MaxDays
            ' When the loop reaches SDay, "Днес" takes that day's place. DayNumber is then bumped
            ' so the next line adds the following day in the same pass, and Next continues from
            ' the day after that. With MaxDays 30 and SDay 5 the items are 01, 02, 03, 04, Днес,
            ' 06 … 30, which is still 30 entries. The match uses the day number only, so "Днес"
            ' appears at the same position whichever month is chosen. It does not appear if SDay
            ' is 0 or larger than MaxDays.
            If DayNumber = SDay Then
                SetDay.Items.Add("Днес") : DayNumber += 1
            End If
            ' The two Ifs cover every value without overlap. DayNumber 9 goes to the first
            ' Else-less branch as "09", and DayNumber 10 goes to the second as the Integer 10.
            If DayNumber < 10 Then : SetDay.Items.Add("0" & DayNumber) : End If : If DayNumber >= 10 Then : SetDay.Items.Add(DayNumber) : End If

            ' This runs only once the list passes MaxDays entries. That happens when SDay is the
            ' last day of the chosen month: the step past "Днес" then adds an Integer MaxDays + 1.
            ' Remove matches that item by value, and it works only because numbers of 10 and up
            ' are stored as Integers, not strings.
            If SetDay.Items.Count > MaxDays Then : SetDay.Items.Remove(CInt(MaxDays) + 1) : End If

        Next DayNumber
        ' Indexes 0 to 8 are the first nine entries and get a leading zero, while entries from
        ' index 9 on are taken as they are. If the item texts are plain numbers, index 2 with text
        ' "3" gives "03" and index 10 with text "11" gives "11".
        If SetMonth.SelectedIndex < 9 Then
            SelectMounth = "0" & SetMonth.Text
        Else
            SelectMounth = SetMonth.Text
        End If
    End Sub
    ''' <summary>
    ''' Only a right click does anything. The shared menu is attached here rather than in advance,
    ''' and because a context menu opens after the right button is released, the same click shows it
    ''' with the caption that was just written.
    ''' </summary>
    Private Sub L1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L1.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L1.ContextMenuStrip = Me.ContextMenuStrip2
            ' The caption joins the label's day text and PokazvaneMesec with a space. It is
            ' rewritten on every right click because all fourteen handlers write into this one
            ' menu item, so it must match the label that was clicked.
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L1.Text & " " & PokazvaneMesec
            ' L1 to L9 always put "0" in front without checking the value, so their text is
            ' expected to be a single digit: "4" gives "04", and a two-digit text would become
            ' three characters. GetDay keeps this value until another label is right-clicked.
            GetDay = "0" & L1.Text
        End If

    End Sub
    ''' <summary>
    ''' Same steps as L1. Whichever label received the most recent right click decides both the menu
    ''' caption and GetDay, because both are form-level and shared by all fourteen handlers.
    ''' </summary>
    Private Sub L2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L2.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L2.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L2.Text & " " & PokazvaneMesec
            ' For example, text "8" in L2 gives GetDay "08".
            GetDay = "0" & L2.Text
        End If

    End Sub
    Private Sub L3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L3.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L3.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L3.Text & " " & PokazvaneMesec
            ' This assumes a single-digit text, as in L1 and L2: "2" gives "02".
            GetDay = "0" & L3.Text
        End If

    End Sub
    ''' <summary>
    ''' Same as the handlers above. Assigning the same ContextMenuStrip2 on each right click moves
    ''' nothing from other labels; it only makes sure this label has it before the menu opens.
    ''' </summary>
    Private Sub L4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L4.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L4.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L4.Text & " " & PokazvaneMesec
            ' The padding is unconditional, so text "6" gives "06".
            GetDay = "0" & L4.Text
        End If
    End Sub
    ''' <summary>
    ''' Same as L1; any click other than the right button leaves the caption and GetDay as they
    ''' were.
    ''' </summary>
    Private Sub L5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L5.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L5.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L5.Text & " " & PokazvaneMesec
            GetDay = "0" & L5.Text
        End If
    End Sub
    ''' <summary>
    ''' Same as L1, using the label's own text for both the caption and GetDay.
    ''' </summary>
    Private Sub L6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L6.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L6.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L6.Text & " " & PokazvaneMesec
            GetDay = "0" & L6.Text
        End If
    End Sub
    ''' <summary>
    ''' Same as L1; L7 text "5" gives the caption day "5" but GetDay "05".
    ''' </summary>
    Private Sub L7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L7.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L7.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L7.Text & " " & PokazvaneMesec
            GetDay = "0" & L7.Text
        End If
    End Sub
    ''' <summary>
    ''' Same as L1 with the prefix always added.
    ''' </summary>
    Private Sub L8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L8.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L8.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L8.Text & " " & PokazvaneMesec
            GetDay = "0" & L8.Text
        End If
    End Sub
    ''' <summary>
    ''' L9 is the last label with unconditional padding; from L10 on, the value decides it.
    ''' </summary>
    Private Sub L9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L9.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L9.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L9.Text & " " & PokazvaneMesec
            GetDay = "0" & L9.Text
        End If
    End Sub
    ''' <summary>
    ''' From L10 on, a label can show either one or two digits, so the prefix is added only for
    ''' values below 10 instead of always.
    ''' </summary>
    Private Sub L10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L10.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L10.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L10.Text & " " & PokazvaneMesec
            ' The comparison converts L10.Text to a number under late binding. "9" gives "09", and
            ' "12" stays "12". The text must be numeric, because empty or non-numeric text makes
            ' that conversion throw an InvalidCastException.
            If L10.Text < 10 Then : GetDay = "0" & L10.Text : Else : GetDay = L10.Text : End If


        End If
    End Sub
    ''' <summary>
    ''' Same as L10, with the padding decided by the numeric value of the label text.
    ''' </summary>
    Private Sub L11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L11.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L11.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L11.Text & " " & PokazvaneMesec
            ' For example, text "3" gives GetDay "03", and text "27" gives "27" unchanged.
            If L11.Text < 10 Then : GetDay = "0" & L11.Text : Else : GetDay = L11.Text : End If
        End If
    End Sub
    ''' <summary>
    ''' Same as L10; GetDay always ends up with two characters for numeric texts from 1 to 99.
    ''' </summary>
    Private Sub L12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L12.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L12.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L12.Text & " " & PokazvaneMesec
            If L12.Text < 10 Then : GetDay = "0" & L12.Text : Else : GetDay = L12.Text : End If
        End If
    End Sub
    ''' <summary>
    ''' Same as L10, using L13's text for the caption, the comparison and GetDay.
    ''' </summary>
    Private Sub L13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L13.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L13.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L13.Text & " " & PokazvaneMesec
            If L13.Text < 10 Then : GetDay = "0" & L13.Text : Else : GetDay = L13.Text : End If
        End If
    End Sub
    ''' <summary>
    ''' Same as L10. L14 is the last day label handled in this part of the class, so it sets the
    ''' caption and GetDay the same way as L10 to L13.
    ''' </summary>
    Private Sub L14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L14.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.L14.ContextMenuStrip = Me.ContextMenuStrip2
            Me.MnuShowThisSaveToolStripMenuItem.Text = "Отвори Записки За: " & L14.Text & " " & PokazvaneMesec
            If L14.Text < 10 Then : GetDay = "0" & L14.Text : Else : GetDay = L14.Text : End If
        End If
    End Sub
End Class
