Public Class HolidayTests

    <Fact>
    Public Sub MovableHolidaysFollowEaster()
        Assert.Equal(New Date(2024, 3, 31), GermanHolidays.GetEasterSunday(2024))
        Assert.Equal(New Date(2024, 3, 29), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftKarfreitag, 2024))
        Assert.Equal(New Date(2024, 5, 30), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftFronleichnam, 2024))
        Assert.Equal(New Date(2024, 11, 20), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftBussUndBettag, 2024))
        Assert.Equal(New Date(2024, 12, 1), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftAdvent1, 2024))
    End Sub

    <Fact>
    Public Sub RegionalHolidaysCountOnlyInTheirStates()
        Assert.True(GermanHolidays.IsHolidayInRegion(GermanHolidays.Feiertage.ftFronleichnam, GermanHolidays.Region.Bayern))
        Assert.False(GermanHolidays.IsHolidayInRegion(GermanHolidays.Feiertage.ftFronleichnam, GermanHolidays.Region.Berlin))
        Assert.True(GermanHolidays.IsHolidayInRegion(GermanHolidays.Feiertage.NewYear, GermanHolidays.Region.Berlin))
    End Sub

End Class
