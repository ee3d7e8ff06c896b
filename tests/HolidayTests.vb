Public Class HolidayTests

    <Fact>
    Public Sub EasterTakesTheGaussExceptionsAndStaysInItsBounds()
        ' m = 29 becomes 28 (26 April -> 19 April) and m = 28 with a > 10 becomes 27.
        Assert.Equal(New Date(1981, 4, 19), GermanHolidays.GetEasterSunday(1981))
        Assert.Equal(New Date(2076, 4, 19), GermanHolidays.GetEasterSunday(2076))
        Assert.Equal(New Date(1954, 4, 18), GermanHolidays.GetEasterSunday(1954))
        Assert.Equal(New Date(2049, 4, 18), GermanHolidays.GetEasterSunday(2049))
        ' Latest and earliest dates, and a March date past the month end rolled into April.
        Assert.Equal(New Date(2038, 4, 25), GermanHolidays.GetEasterSunday(2038))
        Assert.Equal(New Date(2285, 3, 22), GermanHolidays.GetEasterSunday(2285))
        Assert.Equal(New Date(2025, 4, 20), GermanHolidays.GetEasterSunday(2025))
        Assert.Equal(New Date(2025, 3, 3), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftRosenmontag, 2025))
        Assert.Equal(New Date(2025, 6, 8), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftPfingstSonntag, 2025))
    End Sub

    <Fact>
    Public Sub WeekdayCountedDaysHoldWhenTheAnchorFallsOnASunday()
        ' 2022: 1 May and 25 December are Sundays; 2023: 24 December is a Sunday.
        Assert.Equal(New Date(2022, 5, 8), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftMuttertag, 2022))
        Assert.Equal(New Date(2022, 11, 16), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftBussUndBettag, 2022))
        Assert.Equal(New Date(2022, 11, 27), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftAdvent1, 2022))
        Assert.Equal(New Date(2022, 12, 18), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftAdvent4, 2022))
        Assert.Equal(New Date(2023, 12, 24), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftAdvent4, 2023))
        Assert.Equal(New Date(2023, 12, 17), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftAdvent3, 2023))
        Assert.Equal(New Date(2023, 12, 10), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftAdvent2, 2023))
        Assert.Equal(New Date(2023, 11, 22), GermanHolidays.GetHolidayDate(GermanHolidays.Feiertage.ftBussUndBettag, 2023))
    End Sub

    <Fact>
    Public Sub ExcludedDaysAreMarkedPerRegion()
        Dim F = GermanHolidays.Feiertage.ftOstersonntag
        Assert.False(GermanHolidays.IsHolidayExcludedInRegion(F, GermanHolidays.Region.Brandenburg))
        Assert.True(GermanHolidays.IsHolidayExcludedInRegion(F, GermanHolidays.Region.Hessen))
        Assert.True(GermanHolidays.IsHolidayInRegion(F, GermanHolidays.Region.Brandenburg))
        ' The custom days from Valentinstag to Sylvester and Pfingstsamstag are excluded everywhere.
        For Each d In {GermanHolidays.Feiertage.ftValentinstag, GermanHolidays.Feiertage.ftAdvent1, GermanHolidays.Feiertage.ftHeiligabend, GermanHolidays.Feiertage.ftSylvester, GermanHolidays.Feiertage.ftPfingstSamstag}
            Assert.True(GermanHolidays.IsHolidayExcludedInRegion(d, GermanHolidays.Region.Bayern))
            Assert.False(GermanHolidays.IsHolidayInRegion(d, GermanHolidays.Region.Bayern))
        Next
        Assert.True(GermanHolidays.IsHolidayExcludedInRegion(GermanHolidays.Feiertage.ftFronleichnam, GermanHolidays.Region.Thueringen))
        Assert.False(GermanHolidays.IsHolidayExcludedInRegion(GermanHolidays.Feiertage.ftFronleichnam, GermanHolidays.Region.Bayern))
        Assert.True(GermanHolidays.IsHolidayExcludedInRegion(GermanHolidays.Feiertage.ftBussUndBettag, GermanHolidays.Region.Bayern))
        Assert.True(GermanHolidays.IsHolidayInRegion(GermanHolidays.Feiertage.ftBussUndBettag, GermanHolidays.Region.Sachsen))
        Assert.True(GermanHolidays.IsHolidayInRegion(GermanHolidays.Feiertage.ftReformationstag, GermanHolidays.Region.Thueringen))
        Assert.False(GermanHolidays.IsHolidayInRegion(GermanHolidays.Feiertage.ftReformationstag, GermanHolidays.Region.Bayern))
        ' The public days count in every state, so none of them is excluded anywhere.
        For Each r As GermanHolidays.Region In [Enum].GetValues(GetType(GermanHolidays.Region))
            Assert.True(GermanHolidays.IsHolidayInRegion(GermanHolidays.Feiertage.ftTagDerEinheit, r))
            Assert.False(GermanHolidays.IsHolidayExcludedInRegion(GermanHolidays.Feiertage.ftTagDerEinheit, r))
        Next
    End Sub

    <Fact>
    Public Sub LoadProfileCalendarMarksPublicAndExcludedDaysOfTheRegion()
        Dim stage = DatabaseHelper.StageIndex
        Try
            Scheduler._session = New SessionState
            Scheduler._session.Year = 2024
            Scheduler._updatingUi = True
            DatabaseHelper.StageIndex = 1
            Scheduler.LoadHolidays(GermanHolidays.Region.Bayern, False)
            Dim d = Scheduler._session.Holidays
            Assert.True(d(1, 6).IsHoliday And d(1, 6).IsPublic)
            Assert.True(d(5, 30).IsHoliday And d(5, 30).IsPublic)
            ' Easter Sunday and the custom days are shown, but not as public holidays.
            Assert.True(d(3, 31).IsHoliday)
            Assert.False(d(3, 31).IsPublic)
            Assert.True(d(12, 24).IsHoliday)
            Assert.False(d(12, 24).IsPublic)
            Assert.False(d(3, 12).IsHoliday)
            Assert.False(d(1, 6).IsSelected)
            Scheduler.LoadHolidays(GermanHolidays.Region.Berlin, False)
            Assert.False(Scheduler._session.Holidays(1, 6).IsHoliday)
            Assert.False(Scheduler._session.Holidays(5, 30).IsHoliday)
            ' Stage 7 takes the Czech list.
            DatabaseHelper.StageIndex = 7
            Scheduler.LoadHolidays(GermanHolidays.Region.Bayern, False)
            Assert.True(Scheduler._session.Holidays(7, 6).IsPublic)
            Assert.True(Scheduler._session.Holidays(12, 24).IsPublic)
            Assert.False(Scheduler._session.Holidays(10, 3).IsHoliday)
        Finally
            DatabaseHelper.StageIndex = stage
            Scheduler._updatingUi = False
        End Try
    End Sub

    <Fact>
    Public Sub CzechListIsObservedThroughTheGermanNumbers()
        ' LoadCzechHolidays walks the Czech enum and asks IsCzechHolidayObserved with its numbers,
        ' so every Czech day (1 to 13) must count.
        For Each d As CzechHolidays.FeiertageCZ In [Enum].GetValues(GetType(CzechHolidays.FeiertageCZ))
            Assert.True(CzechHolidays.IsCzechHolidayObserved(CType(d, GermanHolidays.Feiertage), GermanHolidays.Region.Bayern))
            Assert.NotEqual(200, CzechHolidays.GetCzechHolidayDate(d, 2024).Year)
        Next
        Assert.False(CzechHolidays.IsCzechHolidayObserved(GermanHolidays.Feiertage.ftBussUndBettag, GermanHolidays.Region.Bayern))
        Assert.Equal(New Date(2024, 3, 29), CzechHolidays.GetCzechHolidayDate(CzechHolidays.FeiertageCZ.ftKarfreitag, 2024))
        Assert.Equal(New Date(2024, 4, 1), CzechHolidays.GetCzechHolidayDate(CzechHolidays.FeiertageCZ.ftOstermontag, 2024))
        Assert.Equal(New Date(2024, 7, 6), CzechHolidays.GetCzechHolidayDate(CzechHolidays.FeiertageCZ.ftTagderVerbrennung, 2024))
        Assert.Equal(New Date(2024, 11, 17), CzechHolidays.GetCzechHolidayDate(CzechHolidays.FeiertageCZ.ftTagdesKampfes, 2024))
    End Sub

End Class
