''' <summary>The world clocks of the "Часови зони" tab.</summary>
Public Class WorldClockTests

    ''' <summary>Whether the label shows UTC plus the offset, now or a second ago.</summary>
    Private Shared Function Shows(label As Label, offset As Integer) As Boolean
        Dim there = Date.UtcNow.AddHours(offset)
        Return label.Text = there.ToString("HH:mm:ss") OrElse label.Text = there.AddSeconds(-1).ToString("HH:mm:ss")
    End Function

    ''' <summary>Picks a city by its name and checks its label against UTC plus the offset.</summary>
    Private Shared Sub Pick(list As ComboBox, city As String, label As Label, offset As Integer)
        list.SelectedItem = city
        Assert.True(Shows(label, offset), city & " shows " & label.Text)
    End Sub

    <Fact>
    Sub PickingACityShowsItsTimeAndItMovesOn()
        Dim f As Form1 = Nothing
        Ui.Run(Sub()
                   f = Ui.Calendar()
                   f.TabControl1.SelectedTab = f.TabPage4
                   Assert.Equal(255, f.CityList1.Items.Count)
                   Assert.Equal(f.CityList1.Items.Cast(Of String), f.CityList2.Items.Cast(Of String))
                   Pick(f.CityList1, "София", f.TimeZone1, 2)
               End Sub)
        Dim shown = f.TimeZone1.Text
        Ui.WaitUntil(Function() f.TimeZone1.Text <> shown)
        Ui.Run(Sub() Assert.True(Shows(f.TimeZone1, 2)))
    End Sub

    ''' <summary>
    ''' +12 and -12 are 24 hours apart, so one of them is always past a midnight. Осло is index 113
    ''' of the second list, and picking it leaves the first clock alone.
    ''' </summary>
    <Fact>
    Sub TheHourWrapsPastMidnightAndTheListsStayApart()
        Ui.Run(Sub()
                   Dim f = Ui.Calendar()
                   Pick(f.CityList1, "Окланд", f.TimeZone1, 12)
                   Pick(f.CityList2, "Остров Бейкър", f.TimeZone2, -12)
                   Pick(f.CityList2, "Осло", f.TimeZone2, 1)
                   Assert.True(Shows(f.TimeZone1, 12))
               End Sub)
    End Sub
End Class
