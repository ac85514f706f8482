' Maps the item picked in CityList1 to a signed whole number stored in utc1, then calls zoneshow.
' It reads and writes two form-level fields, zoneGMT and utc1. Control flows from the list's
' SelectedIndexChanged event into a single Select Case keyed on the item's position, so the order
' of the list's items and the order of these cases must match. Each matched case writes utc1 first
' and then calls zoneshow, so zoneshow runs with the value for the item just picked.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the selected position of CityList1 changes, whether the user picks a new item
    ''' or code assigns SelectedIndex. The sender and e arguments are never read. The handler keeps
    ''' no local state, so its only effects are the write to zoneGMT, the write to utc1 and the
    ''' zoneshow call.
    ''' </summary>
    Private Sub CityList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CityList1.SelectedIndexChanged
        ' Set before the Select Case, so zoneGMT becomes True on every change. This holds even
        ' when the new index matches no case and neither utc1 nor zoneshow is touched.
        zoneGMT = True
        ' Matches on position, not on the item's text: the item at index n gets the value written
        ' in Case n. There is no Case Else. A SelectedIndex of -1, which list controls report when
        ' nothing is selected, falls through without effect, as does any index above 254; utc1
        ' keeps its previous value and zoneshow is skipped.
        Select Case CityList1.SelectedIndex
            ' Worked example: picking the first item gives SelectedIndex 0, so utc1 becomes 3 and
            ' zoneshow then runs. Picking the sixteenth item gives SelectedIndex 15, so utc1
            ' becomes -5.
            Case 0
                utc1 = 3
                ' The assignment comes before the call in every case. If the two lines were
                ' swapped, zoneshow would run while utc1 still held the value from the previous
                ' selection.
                zoneshow()
            Case 1
                ' Negative values sit beside positive ones throughout the table, and this handler
                ' passes the sign into utc1 unchanged.
                utc1 = -10
                zoneshow()
            Case 2
                utc1 = 2
                zoneshow()
            Case 3
                utc1 = -1
                zoneshow()
            Case 4
                utc1 = 4
                zoneshow()
            Case 5
                utc1 = -7
                zoneshow()
            Case 6
                utc1 = 2
                zoneshow()
            Case 7
                utc1 = -10
                zoneshow()
            ' -12 is the lowest value any case assigns; it is used here and again at indices 33
            ' and 157. Every value in the table lies between -12 and 12 inclusive.
            Case 8
                utc1 = -12
                zoneshow()
            Case 9
                utc1 = 1
                zoneshow()
            Case 10
                utc1 = 2
                zoneshow()
            ' 12 appears only at this index and is the top of that range. The only other values
            ' above 9 are 10 at indices 56 and 114, and 11 at index 154.
            Case 11
                utc1 = 12
                zoneshow()
            Case 12
                utc1 = 2
                zoneshow()
            Case 13
                utc1 = -11
                zoneshow()
            Case 14
                utc1 = 5
                zoneshow()
            Case 15
                utc1 = -5
                zoneshow()
            Case 16
                utc1 = 2
                zoneshow()
            Case 17
                utc1 = -5
                zoneshow()
            Case 18
                utc1 = 4
                zoneshow()
            Case 19
                utc1 = 4
                zoneshow()
            Case 20
                utc1 = 6
                zoneshow()
            Case 21
                utc1 = -5
                zoneshow()
            Case 22
                utc1 = 3
                zoneshow()
            Case 23
                utc1 = 4
                zoneshow()
            Case 24
                utc1 = -1
                zoneshow()
            Case 25
                utc1 = 1
                zoneshow()
            Case 26
                utc1 = -5
                zoneshow()
            ' Indices 27, 28 and 29 all assign 1. The mapping is many-to-one, so equal values on
            ' neighbouring or distant items are expected. Any single case can be changed without
            ' affecting the others.
            Case 27
                utc1 = 1
                zoneshow()
            Case 28
                utc1 = 1
                zoneshow()
            Case 29
                utc1 = 1
                zoneshow()
            Case 30
                utc1 = 7
                zoneshow()
            Case 31
                utc1 = 2
                zoneshow()
            Case 32
                utc1 = -4
                zoneshow()
            Case 33
                utc1 = -12
                zoneshow()
            Case 34
                utc1 = -7
                zoneshow()
            Case 35
                utc1 = 5
                zoneshow()
            Case 36
                utc1 = 4
                zoneshow()
            Case 37
                utc1 = -5
                zoneshow()
            Case 38
                utc1 = -5
                zoneshow()
            Case 39
                utc1 = 9
                zoneshow()
            Case 40
                utc1 = -4
                zoneshow()
            Case 41
                utc1 = 1
                zoneshow()
            Case 42
                utc1 = 1
                zoneshow()
            Case 43
                utc1 = 2
                zoneshow()
            Case 44
                utc1 = -4
                zoneshow()
            Case 45
                utc1 = 1
                zoneshow()
            Case 46
                utc1 = 1
                zoneshow()
            Case 47
                utc1 = -8
                zoneshow()
            Case 48
                utc1 = -5
                zoneshow()
            Case 49
                utc1 = 1
                zoneshow()
            Case 50
                utc1 = 1
                zoneshow()
            Case 51
                utc1 = -8
                zoneshow()
            Case 52
                utc1 = 1
                zoneshow()
            Case 53
                utc1 = 3
                zoneshow()
            Case 54
                utc1 = -5
                zoneshow()
            Case 55
                utc1 = 2
                zoneshow()
            Case 56
                utc1 = 10
                zoneshow()
            Case 57
                utc1 = 3
                zoneshow()
            Case 58
                utc1 = -6
                zoneshow()
            Case 59
                utc1 = -6
                zoneshow()
            Case 60
                utc1 = 8
                zoneshow()
            Case 61
                utc1 = -1
                zoneshow()
            Case 62
                utc1 = 7
                zoneshow()
            Case 63
                utc1 = 2
                zoneshow()
            Case 64
                utc1 = -7
                zoneshow()
            Case 65
                utc1 = -6
                zoneshow()
            Case 66
                utc1 = -5
                zoneshow()
            Case 67
                utc1 = -5
                zoneshow()
            Case 68
                utc1 = -6
                zoneshow()
            Case 69
                utc1 = 6
                zoneshow()
            Case 70
                utc1 = -1
                zoneshow()
            Case 71
                utc1 = 4
                zoneshow()
            ' This is one of three cases that assign zero, along with indices 109 and 111. Zero is
            ' written explicitly, so picking one of these items still overwrites whatever utc1
            ' held before.
            Case 72
                utc1 = 0
                zoneshow()
            Case 73
                utc1 = 5
                zoneshow()
            Case 74
                utc1 = 4
                zoneshow()
            ' Indices 75, 76 and 77 share -7. Inserting an item into CityList1 ahead of this point
            ' shifts every later item down one position. Each later item would then receive the
            ' value of the case for the item that previously held that position, unless the cases
            ' are renumbered to match.
            Case 75
                utc1 = -7
                zoneshow()
            Case 76
                utc1 = -7
                zoneshow()
            Case 77
                utc1 = -7
                zoneshow()
            Case 78
                utc1 = 1
                zoneshow()
            Case 79
                utc1 = -5
                zoneshow()
            Case 80
                utc1 = 4
                zoneshow()
            Case 81
                utc1 = 2
                zoneshow()
            Case 82
                utc1 = -7
                zoneshow()
            Case 83
                utc1 = 1
                zoneshow()
            Case 84
                utc1 = 2
                zoneshow()
            Case 85
                utc1 = 2
                zoneshow()
            Case 86
                utc1 = 4
                zoneshow()
            Case 87
                utc1 = -6
                zoneshow()
            Case 88
                utc1 = -1
                zoneshow()
            Case 89
                utc1 = -5
                zoneshow()
            Case 90
                utc1 = 4
                zoneshow()
            Case 91
                utc1 = -7
                zoneshow()
            Case 92
                utc1 = 2
                zoneshow()
            Case 93
                utc1 = 4
                zoneshow()
            Case 94
                utc1 = -8
                zoneshow()
            Case 95
                utc1 = 1
                zoneshow()
            Case 96
                utc1 = 2
                zoneshow()
            Case 97
                utc1 = 2
                zoneshow()
            Case 98
                utc1 = -5
                zoneshow()
            Case 99
                utc1 = -5
                zoneshow()
            Case 100
                utc1 = 1
                zoneshow()
            Case 101
                utc1 = -5
                zoneshow()
            Case 102
                utc1 = -1
                zoneshow()
            Case 103
                utc1 = -7
                zoneshow()
            Case 104
                utc1 = 7
                zoneshow()
            Case 105
                utc1 = 2
                zoneshow()
            Case 106
                utc1 = -8
                zoneshow()
            Case 107
                utc1 = -5
                zoneshow()
            Case 108
                utc1 = -5
                zoneshow()
            Case 109
                utc1 = 0
                zoneshow()
            Case 110
                utc1 = -6
                zoneshow()
            Case 111
                utc1 = 0
                zoneshow()
            Case 112
                utc1 = -8
                zoneshow()
            Case 113
                utc1 = 1
                zoneshow()
            Case 114
                utc1 = 10
                zoneshow()
            Case 115
                utc1 = 1
                zoneshow()
            Case 116
                utc1 = 7
                zoneshow()
            Case 117
                utc1 = 2
                zoneshow()
            Case 118
                utc1 = -5
                zoneshow()
            Case 119
                utc1 = 7
                zoneshow()
            Case 120
                utc1 = -5
                zoneshow()
            Case 121
                utc1 = 1
                zoneshow()
            Case 122
                utc1 = 3
                zoneshow()
            Case 123
                utc1 = -5
                zoneshow()
            Case 124
                utc1 = -6
                zoneshow()
            Case 125
                utc1 = -8
                zoneshow()
            Case 126
                utc1 = 9
                zoneshow()
            Case 127
                utc1 = -6
                zoneshow()
            Case 128
                utc1 = -6
                zoneshow()
            Case 129
                utc1 = 2
                zoneshow()
            Case 130
                utc1 = -11
                zoneshow()
            Case 131
                utc1 = -6
                zoneshow()
            Case 132
                utc1 = 2
                zoneshow()
            Case 133
                utc1 = 3
                zoneshow()
            Case 134
                utc1 = -5
                zoneshow()
            Case 135
                utc1 = -1
                zoneshow()
            Case 136
                utc1 = -4
                zoneshow()
            Case 137
                utc1 = -6
                zoneshow()
            Case 138
                utc1 = -6
                zoneshow()
            Case 139
                utc1 = -5
                zoneshow()
            Case 140
                utc1 = 8
                zoneshow()
            Case 141
                utc1 = 2
                zoneshow()
            Case 142
                utc1 = -6
                zoneshow()
            Case 143
                utc1 = 2
                zoneshow()
            Case 144
                utc1 = 6
                zoneshow()
            Case 145
                utc1 = -5
                zoneshow()
            Case 146
                utc1 = -6
                zoneshow()
            Case 147
                utc1 = 4
                zoneshow()
            ' -3 appears only at this index, and no case in the table assigns -2. No selection can
            ' therefore leave utc1 at -2.
            Case 148
                utc1 = -3
                zoneshow()
            Case 149
                utc1 = -8
                zoneshow()
            Case 150
                utc1 = -6
                zoneshow()
            Case 151
                utc1 = 6
                zoneshow()
            Case 152
                utc1 = -6
                zoneshow()
            Case 153
                utc1 = -6
                zoneshow()
            Case 154
                utc1 = 11
                zoneshow()
            Case 155
                utc1 = 8
                zoneshow()
            Case 156
                utc1 = 1
                zoneshow()
            Case 157
                utc1 = -12
                zoneshow()
            ' -9 likewise appears only at this index. Changing it alters the result for exactly
            ' one item.
            Case 158
                utc1 = -9
                zoneshow()
            Case 159
                utc1 = -10
                zoneshow()
            Case 160
                utc1 = 1
                zoneshow()
            Case 161
                utc1 = -4
                zoneshow()
            Case 162
                utc1 = -11
                zoneshow()
            Case 163
                utc1 = -10
                zoneshow()
            Case 164
                utc1 = 3
                zoneshow()
            Case 165
                utc1 = 6
                zoneshow()
            Case 166
                utc1 = -8
                zoneshow()
            Case 167
                utc1 = -4
                zoneshow()
            Case 168
                utc1 = 3
                zoneshow()
            Case 169
                utc1 = -5
                zoneshow()
            Case 170
                utc1 = 1
                zoneshow()
            Case 171
                utc1 = 1
                zoneshow()
            Case 172
                utc1 = 1
                zoneshow()
            Case 173
                utc1 = -5
                zoneshow()
            Case 174
                utc1 = 7
                zoneshow()
            Case 175
                utc1 = -6
                zoneshow()
            Case 176
                utc1 = -1
                zoneshow()
            Case 177
                utc1 = 2
                zoneshow()
            Case 178
                utc1 = 1
                zoneshow()
            Case 179
                utc1 = -4
                zoneshow()
            Case 180
                utc1 = -5
                zoneshow()
            Case 181
                utc1 = 2
                zoneshow()
            Case 182
                utc1 = -5
                zoneshow()
            Case 183
                utc1 = 1
                zoneshow()
            Case 184
                utc1 = 2
                zoneshow()
            Case 185
                utc1 = 4
                zoneshow()
            Case 186
                utc1 = -5
                zoneshow()
            ' Indices 187, 188 and 189 all assign -8. Each still has its own Case, so the rule of
            ' one case per list position holds throughout the table.
            Case 187
                utc1 = -8
                zoneshow()
            Case 188
                utc1 = -8
                zoneshow()
            Case 189
                utc1 = -8
                zoneshow()
            Case 190
                utc1 = -7
                zoneshow()
            Case 191
                utc1 = -5
                zoneshow()
            Case 192
                utc1 = -5
                zoneshow()
            Case 193
                utc1 = 1
                zoneshow()
            Case 194
                utc1 = -4
                zoneshow()
            Case 195
                utc1 = -8
                zoneshow()
            Case 196
                utc1 = -7
                zoneshow()
            Case 197
                utc1 = -4
                zoneshow()
            Case 198
                utc1 = -8
                zoneshow()
            Case 199
                utc1 = 3
                zoneshow()
            Case 200
                utc1 = -5
                zoneshow()
            Case 201
                utc1 = -6
                zoneshow()
            Case 202
                utc1 = 8
                zoneshow()
            Case 203
                utc1 = 7
                zoneshow()
            ' Because utc1 is a single shared field, the most recent selection wins. Picking index
            ' 203 and then index 204 leaves 7 and then -6 in utc1, with zoneshow running once
            ' after each pick.
            Case 204
                utc1 = -6
                zoneshow()
            Case 205
                utc1 = 1
                zoneshow()
            Case 206
                utc1 = 9
                zoneshow()
            Case 207
                utc1 = -8
                zoneshow()
            Case 208
                utc1 = 1
                zoneshow()
            Case 209
                utc1 = -5
                zoneshow()
            Case 210
                utc1 = 4
                zoneshow()
            Case 211
                utc1 = 7
                zoneshow()
            Case 212
                utc1 = 2
                zoneshow()
            Case 213
                utc1 = 9
                zoneshow()
            Case 214
                utc1 = 4
                zoneshow()
            Case 215
                utc1 = 3
                zoneshow()
            Case 216
                utc1 = 2
                zoneshow()
            Case 217
                utc1 = 2
                zoneshow()
            Case 218
                utc1 = 1
                zoneshow()
            Case 219
                utc1 = -8
                zoneshow()
            Case 220
                utc1 = 8
                zoneshow()
            Case 221
                utc1 = -6
                zoneshow()
            Case 222
                utc1 = -5
                zoneshow()
            Case 223
                utc1 = 1
                zoneshow()
            Case 224
                utc1 = -7
                zoneshow()
            Case 225
                utc1 = -6
                zoneshow()
            Case 226
                utc1 = -8
                zoneshow()
            Case 227
                utc1 = -6
                zoneshow()
            Case 228
                utc1 = -5
                zoneshow()
            Case 229
                utc1 = 7
                zoneshow()
            Case 230
                utc1 = -6
                zoneshow()
            Case 231
                utc1 = -7
                zoneshow()
            Case 232
                utc1 = -5
                zoneshow()
            Case 233
                utc1 = -4
                zoneshow()
            Case 234
                utc1 = -5
                zoneshow()
            Case 235
                utc1 = -4
                zoneshow()
            Case 236
                utc1 = -5
                zoneshow()
            Case 237
                utc1 = -4
                zoneshow()
            Case 238
                utc1 = -5
                zoneshow()
            Case 239
                utc1 = 6
                zoneshow()
            Case 240
                utc1 = 1
                zoneshow()
            Case 241
                utc1 = 2
                zoneshow()
            Case 242
                utc1 = -5
                zoneshow()
            Case 243
                utc1 = 2
                zoneshow()
            Case 244
                utc1 = -10
                zoneshow()
            Case 245
                utc1 = 7
                zoneshow()
            Case 246
                utc1 = -6
                zoneshow()
            Case 247
                utc1 = -5
                zoneshow()
            Case 248
                utc1 = 7
                zoneshow()
            Case 249
                utc1 = -6
                zoneshow()
            Case 250
                utc1 = -7
                zoneshow()
            Case 251
                utc1 = 7
                zoneshow()
            Case 252
                utc1 = -5
                zoneshow()
            Case 253
                utc1 = -7
                zoneshow()
            ' This is the last index covered. The table handles exactly 255 positions, 0 through
            ' 254, so an item appended to CityList1 beyond them gets no value and triggers no
            ' zoneshow call.
            Case 254
                utc1 = 1
                ' As in every other case, this call happens only inside a matched branch. Nothing
                ' after End Select runs, so an unmatched index ends the handler right after
                ' zoneGMT is set.
                zoneshow()
        End Select
    End Sub
End Class
