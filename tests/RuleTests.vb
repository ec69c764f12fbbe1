''' <summary>The date and text rules that the jobs rest on.</summary>
Public Class RuleTests

    <Fact>
    Sub SolarHijriAndGregorian_ConvertBothWaysAcrossTheLeapDay()
        Assert.Equal("1403/12/30", Fa_Date(New Date(2025, 3, 20)))
        Assert.Equal("1404/01/01", Fa_Date(New Date(2025, 3, 21)))
        Assert.Equal(New Date(2025, 3, 20), CDate(En_Date("1403/12/30")))
        Assert.Equal(New Date(2025, 3, 21), CDate(En_Date("1404/01/01")))
        ' En_Date's text, as Set_Date passes it on, names the same day.
        Assert.Equal("1403/12/30", Fa_Date(En_Date("1403/12/30")))
        Assert.Equal(Fa_Day(New Date(2025, 3, 20)), Fa_Day(En_Date("1403/12/30")))
    End Sub

    <Fact>
    Sub Fa_Day_NamesEachWeekdayAsTheDayCellsTagsDo()
        Using f As New FrmMain
            For i = 0 To 6
                ' 2025-03-22 is a Saturday, the weekday of lblDay0.
                Assert.Equal(f.PanelCalendar.Controls("lblDay" & i).Tag, Fa_Day(New Date(2025, 3, 22 + i)))
            Next
        End Using
    End Sub

    <Fact>
    Sub Test_Date_AcceptsOnlyADayThatTheMonthHas()
        Assert.Equal("", Test_Date("1403/12/30"))
        Assert.NotEqual("", Test_Date("1404/12/30"))
        Assert.NotEqual("", Test_Date("1404/13/01"))
        Assert.NotEqual("", Test_Date("1404/1/1"))
        Assert.NotEqual("", Test_Date(""))
    End Sub

    <Fact>
    Sub GetFarsi_MakesArabicYehAndKafPersian()
        Assert.Equal("علی کتاب", GetFarsi("عل" & ChrW(&H64A) & " " & ChrW(&H643) & "تاب"))
    End Sub

End Class
