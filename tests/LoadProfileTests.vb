' The HT/NT tariff calendar (MarkActiveHours, FillHourlyCalendar) and the yearly price escalation
' (ProjectYearlyValues), with Parameters(0) set as ReadInputs and InitializeArrays leave it: HT and
' NT prices in FlowTemperature/ReturnTemperature and their active copies, the escalation rate in
' DhwShare, the HT windows in BoilerLevel1-6, base and demand prices in ZoneTemperaturesA/B(0).
Public Class LoadProfileTests

    Private Shared Sub SetYears(years As Byte)
        Utilities2.StatusCode = years
        ReDim FormDataStore.Parameters(years)
    End Sub

    <Fact>
    Public Sub HighTariffHoursFollowTheWindowsOfEachDayType()
        SetYears(2)
        With FormDataStore.Parameters(0)
            .BoilerLevel1 = 7 : .BoilerLevel2 = 18      ' Monday to Friday 7:00-18:00
            .BoilerLevel3 = 8 : .BoilerLevel4 = 12      ' Saturday 8:00-12:00
            .BoilerLevel5 = 10 : .BoilerLevel6 = 10     ' Sunday: no window
        End With
        LoadProfile.MarkActiveHours()
        LoadProfile.FillHourlyCalendar(True)
        Dim d = LoadProfile.HourlyData
        ' The calendar is that of 2012: 1 January is a Sunday, 2 January a Monday, 7 January a Saturday.
        Assert.Equal(7, d(1, 0).Weekday)
        Assert.False(d(1 + 10, 0).IsActive)
        Assert.Equal(1, d(25, 0).Weekday)
        Assert.False(d(24 + 6 + 1, 0).IsActive)
        Assert.True(d(24 + 7 + 1, 0).IsActive)
        Assert.True(d(24 + 17 + 1, 0).IsActive)
        Assert.False(d(24 + 18 + 1, 0).IsActive)
        Assert.Equal(6, d(6 * 24 + 1, 0).Weekday)
        Assert.True(d(6 * 24 + 8 + 1, 0).IsActive)
        Assert.False(d(6 * 24 + 12 + 1, 0).IsActive)
        ' February has 28 days: 1 March 2012 (a Thursday) is day 60; 31 December is a Monday.
        Assert.Equal(4, d(59 * 24 + 1, 0).Weekday)
        Assert.True(d(59 * 24 + 9 + 1, 0).IsActive)
        Assert.Equal(1, d(8760, 0).Weekday)
        ' Every year gets the pattern of year 0.
        Assert.True(d(24 + 7 + 1, 2).IsActive)
        Assert.Equal(6, d(6 * 24 + 1, 1).Weekday)
        ' A day type switched off has no HT hour at all.
        FormDataStore.Parameters(0).UseBoiler1 = True
        LoadProfile.MarkActiveHours()
        LoadProfile.FillHourlyCalendar(True)
        Assert.False(LoadProfile.HourlyData(24 + 7 + 1, 0).IsActive)
        Assert.True(LoadProfile.HourlyData(6 * 24 + 8 + 1, 0).IsActive)
    End Sub

    <Fact>
    Public Sub PricesRiseYearByYearFromTheStartYear()
        SetYears(3)
        FormDataStore.SelectedYear = Year(Now)
        FormDataStore.HourOffset = 1
        With FormDataStore.Parameters(0)
            .DhwShare = 0.05
            .ActiveFlowTemperature = 0.3
            .ActiveReturnTemperature = 0.2
            .FlowTemperature = 0.3
            .ZoneSelectionA = 1 : .ZoneTemperaturesA = {120}
            .ZoneSelectionB = 2 : .ZoneTemperaturesB = {10}
            .HeatPumpCountA = 1 : .ZoneSetpointsA = {0}
            .HeatPumpCountB = 1 : .ZoneSetpointsB = {0}
        End With
        LoadProfile.ProjectYearlyValues()
        Dim p = FormDataStore.Parameters
        Assert.Equal(0.3, p(1).ActiveFlowTemperature, 5)
        Assert.Equal(0.3 * 1.05, p(2).ActiveFlowTemperature, 5)
        Assert.Equal(0.2 * 1.05 ^ 2, p(3).ActiveReturnTemperature, 5)
        Assert.Equal(0.3 * 1.05 ^ 2, p(3).FlowTemperature, 5)
        ' The yearly base price sits in slot 1, the monthly demand price in slots 1 to 12, and the
        ' tariff pass reads both from CoefficientsA/B in the modes IterationCount/RepetitionCount.
        Assert.Equal(1, UBound(p(3).CoefficientsA))
        Assert.Equal(120 * 1.05 ^ 2, p(3).CoefficientsA(1), 3)
        Assert.Equal(12, UBound(p(2).CoefficientsB))
        Assert.Equal(10 * 1.05, p(2).CoefficientsB(12), 4)
        Assert.Equal(1, p(0).IterationCount)
        Assert.Equal(2, p(0).RepetitionCount)
        ' The average HT price over the three full years.
        Assert.Equal(0.3 * (1 + 1.05 + 1.05 ^ 2) / 3, p(0).MinimumTemperature, 5)
        ' A later start year escalates the first year already.
        FormDataStore.SelectedYear = Year(Now) + 2
        LoadProfile.ProjectYearlyValues()
        Assert.Equal(0.3 * 1.05 ^ 2, FormDataStore.Parameters(1).ActiveFlowTemperature, 5)
    End Sub

    <Fact>
    Public Sub PartFirstAndLastYearsShareTheYearlyAndMonthlyPrices()
        ' Start on 1 July (hour 4345) over three calendar years without escalation.
        SetYears(3)
        FormDataStore.SelectedYear = Year(Now)
        FormDataStore.HourOffset = 4345
        With FormDataStore.Parameters(0)
            .DhwShare = 0
            .ActiveFlowTemperature = 0.3
            .ZoneSelectionA = 1 : .ZoneTemperaturesA = {120}
            .ZoneSelectionB = 2 : .ZoneTemperaturesB = {10}
            .HeatPumpCountA = 1 : .ZoneSetpointsA = {0}
            .HeatPumpCountB = 1 : .ZoneSetpointsB = {0}
        End With
        LoadProfile.ProjectYearlyValues()
        Dim p = FormDataStore.Parameters
        Assert.Equal(120 * 4416 / 8760, p(1).ZoneTemperaturesA(1), 6)
        Assert.Equal(120, p(2).ZoneTemperaturesA(1), 6)
        Assert.Equal(120 * 4344 / 8760, p(3).ZoneTemperaturesA(1), 6)
        For m = 1 To 12
            ' Each month is paid once over the first and last year together.
            Assert.Equal(10, p(1).ZoneTemperaturesB(m) + p(3).ZoneTemperaturesB(m), 6)
            Assert.Equal(10, p(2).ZoneTemperaturesB(m), 6)
        Next
        Assert.Equal(0, p(1).ZoneTemperaturesB(6), 6)
        Assert.Equal(10, p(1).ZoneTemperaturesB(8), 6)
        Assert.Equal(10, p(3).ZoneTemperaturesB(6), 6)
        Assert.Equal(0, p(3).ZoneTemperaturesB(8), 6)
        ' The partial years together weigh one year in the average: 3 calendar years are 2 years.
        Assert.Equal(0.3, p(0).MinimumTemperature, 5)
    End Sub

    <Fact>
    Public Sub StartMonthDemandPriceCountsTheHoursFromTheStartHourOn()
        SetYears(3)
        FormDataStore.SelectedYear = Year(Now)
        With FormDataStore.Parameters(0)
            .DhwShare = 0
            .ZoneSelectionA = 1 : .ZoneTemperaturesA = {120}
            .ZoneSelectionB = 2 : .ZoneTemperaturesB = {10}
            .HeatPumpCountA = 1 : .ZoneSetpointsA = {0}
            .HeatPumpCountB = 1 : .ZoneSetpointsB = {0}
        End With
        ' A start on 1 July, hour 4345, pays July in full in the first year and not in the last.
        FormDataStore.HourOffset = 4345
        LoadProfile.ProjectYearlyValues()
        Assert.Equal(10, FormDataStore.Parameters(1).ZoneTemperaturesB(7), 6)
        Assert.Equal(0, FormDataStore.Parameters(3).ZoneTemperaturesB(7), 6)
        ' A start on 16 January, hour 373, leaves hours 373 to 744: half of January's 744 hours.
        FormDataStore.HourOffset = 373
        LoadProfile.ProjectYearlyValues()
        Assert.Equal(5, FormDataStore.Parameters(1).ZoneTemperaturesB(1), 6)
        Assert.Equal(5, FormDataStore.Parameters(3).ZoneTemperaturesB(1), 6)
    End Sub

End Class
