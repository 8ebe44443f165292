''' <summary>
''' Tests the calendar tab's conversions from solar to lunar dates and back, and its weekday. Every
''' day across three decades is also checked against .NET's ChineseLunisolarCalendar, and all
''' mismatches are collected so one failure reports them all.
''' </summary>
Public Class LunarCalendarTests
    Private Shared Sub SetDate(f As CalculatorForm, y As Integer, m As Integer, d As Integer)
        f.YearComboBox.Text = y : f.CBMonth.Text = m : f.CBday.Text = d
    End Sub

    <Fact>
    Public Sub SolarToLunarAndBack()
        Dim f = NewForm()
        f.Tab_jsq.SelectedTab = f.TabPShijian
        SetDate(f, 2024, 2, 10)
        f.ButtonTyin.PerformClick()
        Assert.Equal("甲辰（龙）年正月初一", f.TextTimeLi.Text)
        f.ButtonWeek.PerformClick()
        Assert.Equal("星期六", f.TextTimeLi.Text)
        SetDate(f, 2019, 2, 5)
        f.ButtonTyin.PerformClick()
        Assert.Equal("己亥（猪）年正月初一", f.TextTimeLi.Text)
        SetDate(f, 2004, 9, 28)
        f.ButtonTyin.PerformClick()
        Assert.EndsWith("八月十五", f.TextTimeLi.Text)
        SetDate(f, 2023, 2, 1)
        ' ChRun marks the lunar month as the leap month, so the same month number maps to a later
        ' solar date.
        f.ChRun.Checked = True
        f.ButtonTyang.PerformClick()
        Assert.Equal("2023年3月22日", f.TextTimeLi.Text)
        SetDate(f, 2004, 8, 15)
        f.ButtonTyang.PerformClick()
        Assert.Equal("2004年9月28日", f.TextTimeLi.Text)
    End Sub

    <Fact>
    Public Sub EveryDayFrom1990To2020MatchesTheLunisolarCalendar()
        Dim f = NewForm()
        Dim cal As New Globalization.ChineseLunisolarCalendar()
        Const days = "初一初二初三初四初五初六初七初八初九初十十一十二十三十四十五十六十七十八十九二十廿一廿二廿三廿四廿五廿六廿七廿八廿九三十"
        Dim wrong As New List(Of String)
        Dim d As Date = #1/1/1990#
        Do While d <= #12/31/2020#
            Dim m = cal.GetMonth(d), leap = cal.GetLeapMonth(cal.GetYear(d))
            ' In a leap year ChineseLunisolarCalendar numbers months 1 to 13, and the leap month
            ' takes the number after the month it repeats. If GetLeapMonth returns 3, month 3 is
            ' labelled 闰二月 and months 3 to 13 shift down by one name. Each day name is two
            ' characters, so day d starts at position 2d − 1.
            Dim expected = If(m = leap, "闰", "") & Mid("正二三四五六七八九十冬腊", If(leap > 0 AndAlso m >= leap, m - 1, m), 1) & "月" & Mid(days, cal.GetDayOfMonth(d) * 2 - 1, 2)
            Dim actual = f.GetYLDate(CShort(d.Year), CShort(d.Month), CShort(d.Day), "", "")
            If actual <> expected Then wrong.Add(d.ToString("yyyy-MM-dd") & " " & actual & " " & expected)
            d = d.AddDays(1)
        Loop
        Assert.Empty(wrong)
    End Sub
End Class
