''' <summary>
''' Builds an hour-by-hour calendar of weekday and on/off flags, and projects base-year values
''' (Parameters(0)) into each later year (Parameters(1) to Parameters(StatusCode)) of the analysis
''' period. MarkActiveHours turns each year's start and stop hours into three 24-entry flag arrays.
''' FillHourlyCalendar reads the Parameters(0) copies of those arrays, so they must already hold 24
''' entries when it runs. ProjectYearlyValues scales year-0 values by a compound growth factor and
''' by partial-year factors taken from FormDataStore.HourOffset, then averages two running totals.
''' ShowFontOptions bolds and checks one option in the options dialog and shows it modally.
''' </summary>
Module LoadProfile


    ''' <summary>
    ''' One hour of one year in HourlyData. Only Weekday and IsActive are written in this module;
    ''' Scale, Adjustment and Offset keep their defaults unless other code sets them.
    ''' </summary>
    Public Structure HourSlot
        Dim Scale As Double
        ''' <summary>
        ''' Set to 1 for Monday through 7 for Sunday by the Weekday call in FillHourlyCalendar.
        ''' </summary>
        Dim Weekday As Integer ' Day number
        ''' <summary>
        ''' Copied from whichever 24-entry flag array matches the day type: weekday, Saturday or
        ''' Sunday.
        ''' </summary>
        Dim IsActive As Boolean ' Boiler on
        Dim Adjustment As Double
        Dim Offset As Double
    End Structure

    ''' <summary>
    ''' Indexed as (hour, year). Hours run from 1 to 8760, so hour row 0 is never written.
    ''' FillHourlyCalendar replaces this one-year shape with years 0 to StatusCode.
    ''' </summary>
    Public HourlyData(8760, 0) As HourSlot     ' Analysis period
    ''' <summary>
    ''' With fillCalendar False the ReDim still runs, so every slot is reset to its defaults and
    ''' nothing is filled in.
    ''' </summary>
    Public Sub FillHourlyCalendar(ByVal fillCalendar As Boolean)
        Dim daysInMonth As Byte
        ' Starts at 0 and is pre-incremented, so it runs from 1 to 8760 across the twelve months.
        Dim hourIndex As Long

        ' ReDim without Preserve discards earlier contents, so every call starts from empty slots
        ' for years 0 to StatusCode.
        ReDim HourlyData(8760, Utilities2.StatusCode) ' Set array size
        If fillCalendar = True Then
            For monthNo As Byte = 1 To 12 ' For each month
                Select Case monthNo
                    Case 1, 3, 5, 7, 8, 10, 12
                        daysInMonth = 31
                    Case 4, 6, 9, 11
                        daysInMonth = 30
                    Case 2
                        ' February is fixed at 28 days, so the months add up to 365 days, and 365
                        ' × 24 = 8760 exactly fills the hour dimension. No leap day is ever
                        ' produced.
                        daysInMonth = 28
                End Select
                For dayNo As Byte = 1 To daysInMonth ' For each day in a month
                    For hourNo As Byte = 0 To 23 ' For each hour of the day
                        ' Incrementing before writing makes the first hour of 1 January index 1
                        ' and the last hour of 31 December index 8760.
                        hourIndex = hourIndex + 1
                        ' Every date takes its weekday from calendar year 2012, whatever year the
                        ' analysis covers. For example, 1 January 2012 is a Sunday, so hours 1 to
                        ' 24 get Weekday 7.
                        Dim currentDate = DateSerial(2012, monthNo, dayNo)
                        ' FirstDayOfWeek.Monday makes Monday 1 and Sunday 7, which the Case ranges
                        ' below depend on.
                        HourlyData(hourIndex, 0).Weekday = Weekday(currentDate, FirstDayOfWeek.Monday)
                        Select Case HourlyData(hourIndex, 0).Weekday
                            Case 1 To 5 ' if day is weekday (Monday to Friday)
                                ' (hourIndex - 1) Mod 24 gives the hour of the day from 0 to 23.
                                ' For example, hourIndex 25 gives 0, the first hour of 2 January.
                                ' Monday to Friday read WeekdayFlags.
                                HourlyData(hourIndex, 0).IsActive = FormDataStore.Parameters(0).WeekdayFlags((hourIndex - 1) Mod 24)
                            Case 6 ' if day is Saturday
                                ' Saturdays read HourFlags, which MarkActiveHours fills from
                                ' BoilerLevel3 and BoilerLevel4.
                                HourlyData(hourIndex, 0).IsActive = FormDataStore.Parameters(0).HourFlags((hourIndex - 1) Mod 24)
                            Case 7 ' if day is Sunday
                                ' Sundays read MonthFlags, which MarkActiveHours fills from
                                ' BoilerLevel5 and BoilerLevel6.
                                HourlyData(hourIndex, 0).IsActive = FormDataStore.Parameters(0).MonthFlags((hourIndex - 1) Mod 24)
                        End Select
                    Next
                Next
            Next
            ' Every later year gets an exact copy of year 0's pattern, so the years differ in
            ' nothing this module writes. The loop is skipped when StatusCode is below 1.
            For yearNo = 1 To Utilities2.StatusCode ' set Weekday and IsActive to the values in year 0 for each subsequent year
                For hourIndex = 1 To 8760
                    HourlyData(hourIndex, yearNo).Weekday = HourlyData(hourIndex, 0).Weekday
                    HourlyData(hourIndex, yearNo).IsActive = HourlyData(hourIndex, 0).IsActive
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' For each year from 1 to StatusCode, it computes a whole-year factor and twelve month factors
    ''' from HourOffset. It then writes grown and scaled copies of the year-0 values into that year,
    ''' and adds weighted flow and return values into running totals that are averaged at the end.
    ''' Parameters must have entries 0 to StatusCode, and HourOffset is used as the first hour of
    ''' the analysis period within an 8760-hour year.
    ''' </summary>
    Public Sub ProjectYearlyValues()
        Dim yearFactor As Double
        ' Filled from index 1 to 12; index 0 is never used.
        Dim monthFactors(12) As Double, index As Integer
        Dim monthHours As Double
        ' Reset to zero because these two fields serve as running totals for the loop and are then
        ' averaged after it.
        FormDataStore.Parameters(0).MinimumTemperature = 0
        FormDataStore.Parameters(0).MaximumTemperature = 0
        For yearNo = 1 To Utilities2.StatusCode ' loop through each year of the analysis period

            'Step 1: Calculate factor to be used if day is from analysis start to end of year (eg. 7 months and 4 days)
            'Step 2: calculate factor to be used if day is from  date to end of year (eg. 5 months and 12 days)
            ' The step 1 & step 2 factors are zero when using an analysis start in month 1, day 1, or
            ' when day is from month 1, day 1 to end of year.

            If yearNo = 1 Then
                ' The share of year 1 from HourOffset to hour 8760, both included. HourOffset 1
                ' gives 1. HourOffset 4381 gives 4380 / 8760 = 0.5.
                yearFactor = (8760 - FormDataStore.HourOffset + 1) / 8760
            ElseIf yearNo = Utilities2.StatusCode Then
                ' The last year covers the hours before HourOffset, so with HourOffset 4381 it
                ' also gets 0.5, and the first and last years add up to one full year. With
                ' HourOffset 1 this comes out 0 and is reset to 1, meaning a full final year.
                yearFactor = (FormDataStore.HourOffset - 1) / 8760
                If yearFactor = 0 Then yearFactor = 1
            Else
                yearFactor = 1
            End If
            ' Select Case takes the first matching branch. When StatusCode is 1, year 1 matches
            ' Case 1, so the last-year branch never runs.
            Select Case yearNo


                Case 1
                    Select Case FormDataStore.HourOffset
                        Case 1 ' Case 1 is when analysis period starts from month 1, day 1. No correction required on component costs.
                            For monthNo = 1 To 12
                                monthFactors(monthNo) = 1
                            Next
                        Case Else ' From 1st date analysis starts to end of year
                            For monthNo = 1 To 12 ' loop through each month
                                ' A month whose end value from GetMonthEndHour lies before the
                                ' start hour is wholly outside year 1 and gets 0.
                                If FormDataStore.HourOffset > Utilities2.GetMonthEndHour(monthNo) Then
                                    monthFactors(monthNo) = 0
                                ElseIf FormDataStore.HourOffset < Utilities2.GetMonthEndHour(monthNo - 1) + 1 Then
                                    monthFactors(monthNo) = 1
                                Else
                                    monthHours = Utilities2.GetMonthEndHour(monthNo) - Utilities2.GetMonthEndHour(monthNo - 1)
                                    ' For the start month, a 744-hour month with HourOffset 373
                                    ' gives 372 / 744 = 0.5, which the next line inverts to
                                    ' 0.5.
                                    monthFactors(monthNo) = ((FormDataStore.HourOffset - Utilities2.GetMonthEndHour(monthNo - 1)) - 1) / monthHours
                                    monthFactors(monthNo) = 1 - monthFactors(monthNo)
                                End If
                            Next
                    End Select
                ' A non-constant Case expression: it matches the final year of the analysis
                ' period.
                Case Utilities2.StatusCode
                    Select Case FormDataStore.HourOffset
                        Case 1
                            For monthNo = 1 To 12
                                monthFactors(monthNo) = 1
                            Next
                        Case Else
                            For monthNo = 1 To 12 ' loop through each month
                                ' The mirror image of year 1. Months that start after the start
                                ' hour fall outside the last year and get 0. Months that end
                                ' before it get 1.
                                If FormDataStore.HourOffset < Utilities2.GetMonthEndHour(monthNo - 1) + 1 Then
                                    monthFactors(monthNo) = 0
                                ElseIf FormDataStore.HourOffset > Utilities2.GetMonthEndHour(monthNo) Then
                                    monthFactors(monthNo) = 1
                                Else
                                    monthHours = Utilities2.GetMonthEndHour(monthNo) - Utilities2.GetMonthEndHour(monthNo - 1)
                                    ' No inversion here: the month gets the share before the start
                                    ' hour. If HourOffset is 187 hours past the previous month's
                                    ' end in a 744-hour month, this gives 186 / 744 = 0.25. Year 1
                                    ' gets 0.75 for the same month, so the two partial years add
                                    ' up to one whole month.
                                    monthFactors(monthNo) = ((FormDataStore.HourOffset - Utilities2.GetMonthEndHour(monthNo - 1)) - 1) / monthHours
                                End If
                            Next
                    End Select
                ' Middle years are always whole years, so each month counts fully.
                Case Else
                    For monthNo = 1 To 12
                        monthFactors(monthNo) = 1
                    Next
            End Select

            ' Compound growth: the base value times (DhwShare + 1) raised to (yearNo - 1 +
            ' SelectedYear - the current year). With DhwShare 0.03, SelectedYear equal to the
            ' current year and yearNo 3, the factor is 1.03² = 1.0609. Because Year(Now) is used,
            ' the same inputs give different results in different calendar years, and the exponent
            ' turns negative when SelectedYear is earlier.
            FormDataStore.Parameters(yearNo).FlowTemperature = FormDataStore.Parameters(0).FlowTemperature * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
            FormDataStore.Parameters(yearNo).ReturnTemperature = FormDataStore.Parameters(0).ReturnTemperature * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
            FormDataStore.Parameters(yearNo).AltFlowTemperature = FormDataStore.Parameters(0).AltFlowTemperature * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
            FormDataStore.Parameters(yearNo).AltReturnTemperature = FormDataStore.Parameters(0).AltReturnTemperature * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
            ' The active flow and return values computed here are the ones added into the running
            ' totals at the end of each year's pass.
            FormDataStore.Parameters(yearNo).ActiveFlowTemperature = FormDataStore.Parameters(0).ActiveFlowTemperature * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
            FormDataStore.Parameters(yearNo).ActiveReturnTemperature = FormDataStore.Parameters(0).ActiveReturnTemperature * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))


            ' A selection of 1 sizes the array for one annual value in element 1; 2 sizes it for
            ' twelve monthly values in elements 1 to 12. ReDim clears earlier contents. Any other
            ' value leaves the array as it was.
            Select Case FormDataStore.Parameters(0).ZoneSelectionA
                Case 1
                    ReDim FormDataStore.Parameters(yearNo).ZoneTemperaturesA(1)
                Case 2
                    ReDim FormDataStore.Parameters(yearNo).ZoneTemperaturesA(12)
            End Select
            ' The setpoint arrays are sized by HeatPumpCountA and HeatPumpCountB in the same
            ' 1-or-12 way.
            Select Case FormDataStore.Parameters(0).HeatPumpCountA
                Case 1
                    ReDim FormDataStore.Parameters(yearNo).ZoneSetpointsA(1)
                Case 2
                    ReDim FormDataStore.Parameters(yearNo).ZoneSetpointsA(12)
            End Select
            Select Case FormDataStore.Parameters(0).ZoneSelectionB
                Case 1
                    ReDim FormDataStore.Parameters(yearNo).ZoneTemperaturesB(1)
                Case 2
                    ReDim FormDataStore.Parameters(yearNo).ZoneTemperaturesB(12)
            End Select
            Select Case FormDataStore.Parameters(0).HeatPumpCountB
                Case 1
                    ReDim FormDataStore.Parameters(yearNo).ZoneSetpointsB(1)
                Case 2
                    ReDim FormDataStore.Parameters(yearNo).ZoneSetpointsB(12)
            End Select
            Select Case yearNo
                Case 1
                    Select Case FormDataStore.HourOffset ' Construct an array of monthly values, for year 1 of the analysis period
                        ' With HourOffset 1, year 1 is a whole year, so values get growth only and
                        ' no partial-year scaling.
                        Case 1
                            For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesA) ' loop through each month
                                FormDataStore.Parameters(yearNo).ZoneTemperaturesA(index) = FormDataStore.Parameters(0).ZoneTemperaturesA(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                            Next
                            For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsA) ' loop through each month
                                FormDataStore.Parameters(yearNo).ZoneSetpointsA(index) = FormDataStore.Parameters(0).ZoneSetpointsA(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                            Next
                            For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesB) ' loop through each month
                                FormDataStore.Parameters(yearNo).ZoneTemperaturesB(index) = FormDataStore.Parameters(0).ZoneTemperaturesB(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                            Next
                            For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsB) ' loop through each month
                                FormDataStore.Parameters(yearNo).ZoneSetpointsB(index) = FormDataStore.Parameters(0).ZoneSetpointsB(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                            Next
                        ' A partial first year. A single annual value is scaled by yearFactor;
                        ' monthly values are scaled by each month's own factor. With base 100, no
                        ' growth and yearFactor 0.5, the annual entry becomes 50.
                        Case Else
                            Select Case FormDataStore.Parameters(0).ZoneSelectionA
                                Case 1
                                    FormDataStore.Parameters(yearNo).ZoneTemperaturesA(1) = (yearFactor * FormDataStore.Parameters(0).ZoneTemperaturesA(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                Case 2
                                    For monthNo = 1 To 12 ' loop through each month
                                        FormDataStore.Parameters(yearNo).ZoneTemperaturesA(monthNo) = (monthFactors(monthNo) * FormDataStore.Parameters(0).ZoneTemperaturesA(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                    Next
                            End Select
                            Select Case FormDataStore.Parameters(0).HeatPumpCountA
                                Case 1
                                    FormDataStore.Parameters(yearNo).ZoneSetpointsA(1) = (yearFactor * FormDataStore.Parameters(0).ZoneSetpointsA(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                Case 2
                                    For monthNo = 1 To 12 ' loop through each month
                                        FormDataStore.Parameters(yearNo).ZoneSetpointsA(monthNo) = (monthFactors(monthNo) * FormDataStore.Parameters(0).ZoneSetpointsA(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                    Next
                            End Select
                            Select Case FormDataStore.Parameters(0).ZoneSelectionB
                                Case 1
                                    FormDataStore.Parameters(yearNo).ZoneTemperaturesB(1) = (yearFactor * FormDataStore.Parameters(0).ZoneTemperaturesB(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                Case 2
                                    For monthNo = 1 To 12 ' loop through each month
                                        FormDataStore.Parameters(yearNo).ZoneTemperaturesB(monthNo) = (monthFactors(monthNo) * FormDataStore.Parameters(0).ZoneTemperaturesB(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                    Next
                            End Select
                            Select Case FormDataStore.Parameters(0).HeatPumpCountB
                                Case 1
                                    FormDataStore.Parameters(yearNo).ZoneSetpointsB(1) = (yearFactor * FormDataStore.Parameters(0).ZoneSetpointsB(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                Case 2
                                    For monthNo = 1 To 12 ' loop through each month
                                        FormDataStore.Parameters(yearNo).ZoneSetpointsB(monthNo) = (monthFactors(monthNo) * FormDataStore.Parameters(0).ZoneSetpointsB(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                    Next
                            End Select
                    End Select

                ' The final year uses the same two scaling routes as year 1, but its factors cover
                ' the hours before the start hour.
                Case Utilities2.StatusCode
                    Select Case FormDataStore.HourOffset
                        Case 1
                            For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesA) ' loop through each month
                                FormDataStore.Parameters(yearNo).ZoneTemperaturesA(index) = FormDataStore.Parameters(0).ZoneTemperaturesA(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                            Next
                            For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsA) ' loop through each month
                                FormDataStore.Parameters(yearNo).ZoneSetpointsA(index) = FormDataStore.Parameters(0).ZoneSetpointsA(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                            Next
                            For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesB) ' loop through each month
                                FormDataStore.Parameters(yearNo).ZoneTemperaturesB(index) = FormDataStore.Parameters(0).ZoneTemperaturesB(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                            Next
                            For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsB) ' loop through each month
                                FormDataStore.Parameters(yearNo).ZoneSetpointsB(index) = FormDataStore.Parameters(0).ZoneSetpointsB(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                            Next
                        Case Else
                            Select Case FormDataStore.Parameters(0).ZoneSelectionA
                                Case 1
                                    FormDataStore.Parameters(yearNo).ZoneTemperaturesA(1) = (yearFactor * FormDataStore.Parameters(0).ZoneTemperaturesA(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                Case 2
                                    For monthNo = 1 To 12 ' loop through each month
                                        FormDataStore.Parameters(yearNo).ZoneTemperaturesA(monthNo) = (monthFactors(monthNo) * FormDataStore.Parameters(0).ZoneTemperaturesA(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                    Next
                            End Select
                            Select Case FormDataStore.Parameters(0).HeatPumpCountA
                                Case 1
                                    FormDataStore.Parameters(yearNo).ZoneSetpointsA(1) = (yearFactor * FormDataStore.Parameters(0).ZoneSetpointsA(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                Case 2
                                    For monthNo = 1 To 12 ' loop through each month
                                        FormDataStore.Parameters(yearNo).ZoneSetpointsA(monthNo) = (monthFactors(monthNo) * FormDataStore.Parameters(0).ZoneSetpointsA(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                    Next
                            End Select
                            Select Case FormDataStore.Parameters(0).ZoneSelectionB
                                Case 1
                                    FormDataStore.Parameters(yearNo).ZoneTemperaturesB(1) = (yearFactor * FormDataStore.Parameters(0).ZoneTemperaturesB(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                Case 2
                                    For monthNo = 1 To 12 ' loop through each month
                                        FormDataStore.Parameters(yearNo).ZoneTemperaturesB(monthNo) = (monthFactors(monthNo) * FormDataStore.Parameters(0).ZoneTemperaturesB(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                    Next
                            End Select
                            Select Case FormDataStore.Parameters(0).HeatPumpCountB
                                Case 1
                                    FormDataStore.Parameters(yearNo).ZoneSetpointsB(1) = (yearFactor * FormDataStore.Parameters(0).ZoneSetpointsB(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                Case 2
                                    For monthNo = 1 To 12 ' loop through each month
                                        FormDataStore.Parameters(yearNo).ZoneSetpointsB(monthNo) = (monthFactors(monthNo) * FormDataStore.Parameters(0).ZoneSetpointsB(0)) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                                    Next
                            End Select
                    End Select

                ' Middle years fill every element, from 1 to the array's upper bound, with the
                ' grown base value.
                Case Else
                    For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesA) ' loop through each month
                        FormDataStore.Parameters(yearNo).ZoneTemperaturesA(index) = FormDataStore.Parameters(0).ZoneTemperaturesA(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                    Next
                    For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsA) ' loop through each month
                        FormDataStore.Parameters(yearNo).ZoneSetpointsA(index) = FormDataStore.Parameters(0).ZoneSetpointsA(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                    Next
                    For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesB) ' loop through each month
                        FormDataStore.Parameters(yearNo).ZoneTemperaturesB(index) = FormDataStore.Parameters(0).ZoneTemperaturesB(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                    Next
                    For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsB) ' loop through each month
                        FormDataStore.Parameters(yearNo).ZoneSetpointsB(index) = FormDataStore.Parameters(0).ZoneSetpointsB(0) * ((FormDataStore.Parameters(0).DhwShare + 1) ^ (yearNo - 1 + FormDataStore.SelectedYear - Year(Now)))
                    Next
            End Select
            ' Chooses which set becomes this year's coefficients: the setpoint arrays when
            ' UseAltTemperatures is True, otherwise the zone temperature arrays. The two counters
            ' are set from this year's HeatPumpCount fields in one case and from Parameters(0)'s
            ' ZoneSelection fields in the other.
            If FormDataStore.Parameters(0).UseAltTemperatures = True Then
                FormDataStore.Parameters(0).IterationCount = FormDataStore.Parameters(yearNo).HeatPumpCountA
                FormDataStore.Parameters(0).RepetitionCount = FormDataStore.Parameters(yearNo).HeatPumpCountB
                ' Sized to match the source array. Elements 1 onward are copied and element 0
                ' stays 0.
                ReDim FormDataStore.Parameters(yearNo).CoefficientsA(UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsA))
                For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsA)
                    FormDataStore.Parameters(yearNo).CoefficientsA(index) = FormDataStore.Parameters(yearNo).ZoneSetpointsA(index)
                Next
                ReDim FormDataStore.Parameters(yearNo).CoefficientsB(UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsB))
                For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsB)
                    FormDataStore.Parameters(yearNo).CoefficientsB(index) = FormDataStore.Parameters(yearNo).ZoneSetpointsB(index)
                Next
                ' Parameters(0).CoefficientsB is rebuilt on every pass with only element 0 set to
                ' the base value, so its final size comes from the last year processed.
                ReDim FormDataStore.Parameters(0).CoefficientsB(UBound(FormDataStore.Parameters(yearNo).ZoneSetpointsB))
                FormDataStore.Parameters(0).CoefficientsB(0) = FormDataStore.Parameters(0).ZoneSetpointsB(0)
            Else
                FormDataStore.Parameters(0).IterationCount = FormDataStore.Parameters(0).ZoneSelectionA
                FormDataStore.Parameters(0).RepetitionCount = FormDataStore.Parameters(0).ZoneSelectionB
                ReDim FormDataStore.Parameters(yearNo).CoefficientsA(UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesA))
                For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesA)
                    FormDataStore.Parameters(yearNo).CoefficientsA(index) = FormDataStore.Parameters(yearNo).ZoneTemperaturesA(index)
                Next
                ReDim FormDataStore.Parameters(yearNo).CoefficientsB(UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesB))
                For index = 1 To UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesB)
                    FormDataStore.Parameters(yearNo).CoefficientsB(index) = FormDataStore.Parameters(yearNo).ZoneTemperaturesB(index)
                Next
                ' Same rebuild as in the other branch, here from the zone temperature arrays.
                ReDim FormDataStore.Parameters(0).CoefficientsB(UBound(FormDataStore.Parameters(yearNo).ZoneTemperaturesB))
                FormDataStore.Parameters(0).CoefficientsB(0) = FormDataStore.Parameters(0).ZoneTemperaturesB(0)
            End If

            ' Each year's value is weighted by its yearFactor. Partial first and last years
            ' therefore add only their share, and the totals are divided after the loop.
            FormDataStore.Parameters(0).MinimumTemperature = FormDataStore.Parameters(0).MinimumTemperature + (FormDataStore.Parameters(yearNo).ActiveFlowTemperature * yearFactor)
            FormDataStore.Parameters(0).MaximumTemperature = FormDataStore.Parameters(0).MaximumTemperature + (FormDataStore.Parameters(yearNo).ActiveReturnTemperature * yearFactor)
        Next

        ' The divisor is the total weight. With HourOffset 1 every year weighs 1, so the sum is
        ' divided by StatusCode. Otherwise the first and last years add up to one year. For
        ' example, StatusCode 10 with HourOffset 4381 gives 0.5 + 8 + 0.5 = 9 = StatusCode - 1.
        ' When StatusCode is 1 this divisor is 0, and Double division yields Infinity or NaN
        ' instead of raising an error.
        If FormDataStore.HourOffset = 1 Then
            FormDataStore.Parameters(0).MinimumTemperature = FormDataStore.Parameters(0).MinimumTemperature / Utilities2.StatusCode
            FormDataStore.Parameters(0).MaximumTemperature = FormDataStore.Parameters(0).MaximumTemperature / Utilities2.StatusCode
            ' HeatLoadFactor and CoolingFactor are not accumulated here but are divided in place,
            ' so each call divides them again.
            FormDataStore.Parameters(0).HeatLoadFactor = FormDataStore.Parameters(0).HeatLoadFactor / Utilities2.StatusCode
            FormDataStore.Parameters(0).CoolingFactor = FormDataStore.Parameters(0).CoolingFactor / Utilities2.StatusCode
        Else
            FormDataStore.Parameters(0).MinimumTemperature = FormDataStore.Parameters(0).MinimumTemperature / (Utilities2.StatusCode - 1)
            FormDataStore.Parameters(0).MaximumTemperature = FormDataStore.Parameters(0).MaximumTemperature / (Utilities2.StatusCode - 1)
            FormDataStore.Parameters(0).HeatLoadFactor = FormDataStore.Parameters(0).HeatLoadFactor / (Utilities2.StatusCode - 1)
            FormDataStore.Parameters(0).CoolingFactor = FormDataStore.Parameters(0).CoolingFactor / (Utilities2.StatusCode - 1)
        End If

    End Sub
    ''' <summary>
    ''' Runs for years 0 to StatusCode, so year 0's arrays, the ones FillHourlyCalendar reads, are
    ''' built along with every projected year.
    ''' </summary>
    Public Sub MarkActiveHours()
        For yearNo = 0 To Utilities2.StatusCode ' loop through each year of the analysis period
            ' ReDim gives 24 entries that all start False, so any flag not set below stays off and
            ' earlier flags are discarded.
            ReDim FormDataStore.Parameters(yearNo).WeekdayFlags(23)
            ReDim FormDataStore.Parameters(yearNo).HourFlags(23)
            ReDim FormDataStore.Parameters(yearNo).MonthFlags(23)
            For hourNo As Integer = 0 To 23 ' for each hour of the day
                ' UseBoiler1 is always read from Parameters(0), whichever year is being built, and
                ' when it is True every weekday hour stays off. The on range is BoilerLevel1 <=
                ' hour < BoilerLevel2. For example, 7 and 18 switch on hours 7 to 17, which is 11
                ' hours, and a stop value at or below the start switches on none.
                If Not FormDataStore.Parameters(0).UseBoiler1 Then ' If mon-fri weekdays is unoccupied, then
                    If hourNo >= FormDataStore.Parameters(yearNo).BoilerLevel1 And hourNo < FormDataStore.Parameters(yearNo).BoilerLevel2 Then ' If hour is between 1st and 2nd start times
                        FormDataStore.Parameters(yearNo).WeekdayFlags(hourNo) = True ' ..then mon-fri heating is on.
                    End If
                End If
                ' Same half-open rule for Saturdays, using BoilerLevel3 and BoilerLevel4 and
                ' writing HourFlags.
                If Not FormDataStore.Parameters(0).UseBoiler2 Then ' If Sat is unoccupied
                    If hourNo >= FormDataStore.Parameters(yearNo).BoilerLevel3 And hourNo < FormDataStore.Parameters(yearNo).BoilerLevel4 Then ' If hour is between 1st and 2nd start times
                        FormDataStore.Parameters(yearNo).HourFlags(hourNo) = True ' ..then Sat heating is on.
                    End If
                End If
                ' Same half-open rule for Sundays, using BoilerLevel5 and BoilerLevel6 and writing
                ' MonthFlags.
                If Not FormDataStore.Parameters(0).UseBoiler3 Then ' If Sun is unoccupied
                    If hourNo >= FormDataStore.Parameters(yearNo).BoilerLevel5 And hourNo < FormDataStore.Parameters(yearNo).BoilerLevel6 Then ' If hour is between 1st and 2nd start times
                        FormDataStore.Parameters(yearNo).MonthFlags(hourNo) = True ' ..then Sun heating is on.
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Resets four named controls to regular type, then bolds and checks the radio button numbered
    ''' by selectedOption. A value outside 1 to 4 leaves all four regular and checks nothing. The
    ''' call blocks until the dialog is closed.
    ''' </summary>
    Public Sub ShowFontOptions(ByVal selectedOption As Byte)
        ' This subroutine displays the General Options screen
        Dim dialog As OptionsDialog = ApplicationHost.GetForms().OptionsDialog
        For index As Byte = 1 To 4 ' set all labels to non-bold
            ' Control names are built by appending 1 to 4 to a looked-up prefix. Controls(name)
            ' searches only the dialog's direct children, so these controls must sit directly on
            ' the form.
            dialog.Controls(StringTable2.GetString(643019139) & index).Font = New System.Drawing.Font(dialog.Controls(StringTable2.GetString(643019139) & index).Font.SystemFontName, dialog.Controls(StringTable2.GetString(643019139) & index).Font.Size, System.Drawing.FontStyle.Regular)
        Next
        Select Case selectedOption ' set to bold if tab page has been initialised (options already checked)
            Case 1
                dialog.RadioButton1.Font = New System.Drawing.Font(dialog.RadioButton1.Font.SystemFontName, dialog.RadioButton1.Font.Size, System.Drawing.FontStyle.Bold)
                dialog.RadioButton1.Checked = True
            Case 2
                dialog.RadioButton2.Font = New System.Drawing.Font(dialog.RadioButton2.Font.SystemFontName, dialog.RadioButton2.Font.Size, System.Drawing.FontStyle.Bold)
                dialog.RadioButton2.Checked = True
            Case 3
                dialog.RadioButton3.Font = New System.Drawing.Font(dialog.RadioButton3.Font.SystemFontName, dialog.RadioButton3.Font.Size, System.Drawing.FontStyle.Bold)
                dialog.RadioButton3.Checked = True
            Case 4
                dialog.RadioButton4.Font = New System.Drawing.Font(dialog.RadioButton4.Font.SystemFontName, dialog.RadioButton4.Font.Size, System.Drawing.FontStyle.Bold)
                dialog.RadioButton4.Checked = True
        End Select
        ' ShowDialog is modal, so the code after it runs only once the user closes the dialog.
        dialog.ShowDialog()
        ' Clears only this local reference; the form object itself is not disposed here.
        dialog = Nothing
    End Sub

End Module
