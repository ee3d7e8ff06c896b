''' <summary>
''' Builds an hourly load year from imported profiles, turns it into labelled and sorted series, and
''' projects it over several years. AccumulateHourlyLoads goes through each profile from index 1 to
''' MLastgangimport._loadIndex. For each hour it sums four sub-slots per category and adds or
''' subtracts the result into the module's flat 8760-hour arrays and into column 0 of
''' YearlyNormalizedValues, then calls BuildSortedSeries. BuildSortedSeries wraps each hour in a
''' record with date, time labels and value, fills the Sorted arrays and ends by calling
''' MSenken.FillLoadListViews. ProjectFutureValues reads the same flat arrays, so it needs
''' AccumulateHourlyLoads to have run; it rebuilds YearlyNormalizedValues with one column per year
''' and writes peak and mean values into FormDataStore.Parameters.
''' </summary>
Module MWaerme

    <Serializable()>
    Structure waermenormtyp
        Dim wertheizunght As Double
        Dim wertheizungmt As Double
        Dim wertheizungnt As Double
        Dim wertww As Double
        Dim wertkaelte As Double
        Dim wertheizungsumme As Double
        Dim wertheizungundwwsumme As Double
        Dim wertalles As Double
    End Structure

    <Serializable()>
    Structure waermesortierttyp
        Dim zeit() As String
        Dim datum As String
        Dim wert As Double
        Dim stunde_im_jahr As Integer
    End Structure

    <Serializable()>
    Structure waermetyp
        Dim wertheizungsumme As Double
        Dim wertheizunght As Double
        Dim wertheizungmt As Double
        Dim wertheizungnt As Double
        Dim wertww As Double
        Dim wertkaelte As Double

    End Structure


    Public SelectedProfileId As Byte
    Public ScaleFactor As Double
    Public LoadTable(12, 31, 23, 3) As waermetyp
    ''' <summary>
    ''' Rows 1 to 8760 are hours of the year and row 0 holds totals; after ProjectFutureValues
    ''' redimensions it, columns 1 onward are projected years and cell (0, 0) is the total over all
    ''' years.
    ''' </summary>
    Public YearlyNormalizedValues(8760, 0) As waermenormtyp
    ''' <summary>
    ''' Flat hourly series indexed 1 to 8760, with index 0 left at 0; AccumulateHourlyLoads
    ''' reallocates and refills them, and BuildSortedSeries and ProjectFutureValues both read them.
    ''' </summary>
    Public HeatingSumValues(8760) As Double
    Public HighTariffHeatingValues(8760) As Double
    Public MidTariffHeatingValues(8760) As Double
    Public LowTariffHeatingValues(8760) As Double
    Public HotWaterValues(8760) As Double
    Public CoolingValues(8760) As Double
    ''' <summary>
    ''' Declared larger, but BuildSortedSeries redimensions all six Entries arrays to 8760 before
    ''' filling indices 1 to 8760.
    ''' </summary>
    Public HeatingSumEntries(35040) As waermesortierttyp
    Public HighTariffEntries(35040) As waermesortierttyp
    Public MidTariffEntries(35040) As waermesortierttyp
    Public LowTariffEntries(35040) As waermesortierttyp
    Public HotWaterEntries(35040) As waermesortierttyp
    Public CoolingEntries(35040) As waermesortierttyp
    Public SortedHeatingSum(8760) As Double
    Public SortedHighTariff(8760) As Double
    Public SortedMidTariff(8760) As Double
    Public SortedLowTariff(8760) As Double
    Public SortedHotWater(8760) As Double
    Public SortedCooling(8760) As Double
    Public LoopCounter As Integer


    ''' <summary>
    ''' Adds every loaded profile into one hourly year. Profiles flagged negativ are subtracted
    ''' instead of added, so their values offset the other profiles hour by hour.
    ''' </summary>
    Public Sub AccumulateHourlyLoads()
        Dim hourOfYear As Long
        Dim profileIndex As Integer
        Dim monthIndex As Byte
        Dim hourIndex As Byte
        Dim dayIndex As Byte
        Dim heatingSum As Double
        Dim highTariff As Double
        Dim midTariff As Double
        Dim lowTariff As Double
        Dim hotWater As Double
        Dim cooling As Double


        ' ReDim without Preserve zeroes these six arrays, so a second call rebuilds the totals
        ' instead of stacking onto the previous result.
        ReDim HeatingSumValues(8760)
        ReDim HighTariffHeatingValues(8760)
        ReDim MidTariffHeatingValues(8760)
        ReDim LowTariffHeatingValues(8760)
        ReDim HotWaterValues(8760)
        ReDim CoolingValues(8760)

        For profileIndex = 1 To MLastgangimport._loadIndex
            ' Restarting at 0 for each profile lines up the same calendar hour of every profile:
            ' Jan 1 hour 0 is 1, Feb 1 hour 0 is 31*24+1 = 745, Dec 31 hour 23 is 8760.
            hourOfYear = 0

            For monthIndex = 1 To 12
                Dim daysInMonth As Byte
                ' monthIndex - 1 maps January to 0. February always gets 28 days, so the walk
                ' covers 365 days and exactly 8760 hours, matching the array bounds.
                Select Case monthIndex - 1
                    Case 0, 2, 4, 6, 7, 9, 11
                        daysInMonth = 31
                    Case 3, 5, 8, 10
                        daysInMonth = 30
                    Case 1
                        daysInMonth = 28
                End Select

                For dayIndex = 1 To daysInMonth
                    For hourIndex = 0 To 23
                        hourOfYear += 1
                        ' Each category value is the sum of the four sub-slots (last index 0 to 3)
                        ' that the profile holds for this month, day and hour.
                        heatingSum = MLastgangimport._loadProfiles(profileIndex).wertheizungsumme(monthIndex, dayIndex, hourIndex, 0) + MLastgangimport._loadProfiles(profileIndex).wertheizungsumme(monthIndex, dayIndex, hourIndex, 1) + MLastgangimport._loadProfiles(profileIndex).wertheizungsumme(monthIndex, dayIndex, hourIndex, 2) + MLastgangimport._loadProfiles(profileIndex).wertheizungsumme(monthIndex, dayIndex, hourIndex, 3)
                        highTariff = MLastgangimport._loadProfiles(profileIndex).wertheizunght(monthIndex, dayIndex, hourIndex, 0) + MLastgangimport._loadProfiles(profileIndex).wertheizunght(monthIndex, dayIndex, hourIndex, 1) + MLastgangimport._loadProfiles(profileIndex).wertheizunght(monthIndex, dayIndex, hourIndex, 2) + MLastgangimport._loadProfiles(profileIndex).wertheizunght(monthIndex, dayIndex, hourIndex, 3)
                        midTariff = MLastgangimport._loadProfiles(profileIndex).wertheizungmt(monthIndex, dayIndex, hourIndex, 0) + MLastgangimport._loadProfiles(profileIndex).wertheizungmt(monthIndex, dayIndex, hourIndex, 1) + MLastgangimport._loadProfiles(profileIndex).wertheizungmt(monthIndex, dayIndex, hourIndex, 2) + MLastgangimport._loadProfiles(profileIndex).wertheizungmt(monthIndex, dayIndex, hourIndex, 3)
                        lowTariff = MLastgangimport._loadProfiles(profileIndex).wertheizungnt(monthIndex, dayIndex, hourIndex, 0) + MLastgangimport._loadProfiles(profileIndex).wertheizungnt(monthIndex, dayIndex, hourIndex, 1) + MLastgangimport._loadProfiles(profileIndex).wertheizungnt(monthIndex, dayIndex, hourIndex, 2) + MLastgangimport._loadProfiles(profileIndex).wertheizungnt(monthIndex, dayIndex, hourIndex, 3)
                        hotWater = MLastgangimport._loadProfiles(profileIndex).wertww(monthIndex, dayIndex, hourIndex, 0) + MLastgangimport._loadProfiles(profileIndex).wertww(monthIndex, dayIndex, hourIndex, 1) + MLastgangimport._loadProfiles(profileIndex).wertww(monthIndex, dayIndex, hourIndex, 2) + MLastgangimport._loadProfiles(profileIndex).wertww(monthIndex, dayIndex, hourIndex, 3)
                        cooling = MLastgangimport._loadProfiles(profileIndex).wertkaelte(monthIndex, dayIndex, hourIndex, 0) + MLastgangimport._loadProfiles(profileIndex).wertkaelte(monthIndex, dayIndex, hourIndex, 1) + MLastgangimport._loadProfiles(profileIndex).wertkaelte(monthIndex, dayIndex, hourIndex, 2) + MLastgangimport._loadProfiles(profileIndex).wertkaelte(monthIndex, dayIndex, hourIndex, 3)
                        ' The flat array and column 0 of YearlyNormalizedValues receive the same
                        ' change, so both end up holding the net total across all profiles.
                        If MLastgangimport._loadProfiles(profileIndex).negativ = False Then
                            HighTariffHeatingValues(hourOfYear) += highTariff
                            YearlyNormalizedValues(hourOfYear, 0).wertheizunght += highTariff
                            MidTariffHeatingValues(hourOfYear) += midTariff
                            YearlyNormalizedValues(hourOfYear, 0).wertheizungmt += midTariff
                            LowTariffHeatingValues(hourOfYear) += lowTariff
                            YearlyNormalizedValues(hourOfYear, 0).wertheizungnt += lowTariff
                            HeatingSumValues(hourOfYear) += heatingSum
                            YearlyNormalizedValues(hourOfYear, 0).wertheizungsumme += heatingSum
                            HotWaterValues(hourOfYear) += hotWater
                            YearlyNormalizedValues(hourOfYear, 0).wertww += hotWater
                            CoolingValues(hourOfYear) += cooling
                            YearlyNormalizedValues(hourOfYear, 0).wertkaelte += cooling
                        ElseIf MLastgangimport._loadProfiles(profileIndex).negativ = True Then
                            HighTariffHeatingValues(hourOfYear) -= highTariff
                            YearlyNormalizedValues(hourOfYear, 0).wertheizunght -= highTariff
                            MidTariffHeatingValues(hourOfYear) -= midTariff
                            YearlyNormalizedValues(hourOfYear, 0).wertheizungmt -= midTariff
                            LowTariffHeatingValues(hourOfYear) -= lowTariff
                            YearlyNormalizedValues(hourOfYear, 0).wertheizungnt -= lowTariff
                            HeatingSumValues(hourOfYear) -= heatingSum
                            YearlyNormalizedValues(hourOfYear, 0).wertheizungsumme -= heatingSum
                            HotWaterValues(hourOfYear) -= hotWater
                            YearlyNormalizedValues(hourOfYear, 0).wertww -= hotWater
                            CoolingValues(hourOfYear) -= cooling
                            YearlyNormalizedValues(hourOfYear, 0).wertkaelte -= cooling
                        End If
                    Next
                Next
            Next
        Next
        ' The labelled and sorted series are rebuilt from the fresh totals straight away, so they
        ' match the flat arrays after every accumulation.
        BuildSortedSeries()
    End Sub

    ''' <summary>
    ''' Turns the six flat hourly series into labelled records. It copies each category through a
    ''' shared buffer that is handed to a Utilities2 routine, fills the Sorted arrays, then calls
    ''' MSenken.FillLoadListViews(100).
    ''' </summary>
    Public Sub BuildSortedSeries()
        Dim hourOfYear As Long
        Dim monthIndex As Byte
        Dim dayIndex As Byte
        Dim hourIndex As Byte
        Dim minuteIndex As Int32

        ' One buffer serves all six categories; each block overwrites indices 1 to 8760 before the
        ' buffer is used, so no values carry over between categories.
        Dim sortBuffer(8760) As Double


        ' ReDim without Preserve shrinks each array to 8760 and clears it, so records are rebuilt
        ' from scratch on every call.
        ReDim HeatingSumEntries(8760)
        ReDim SortedHeatingSum(8760)
        ReDim HighTariffEntries(8760)
        ReDim SortedHighTariff(8760)
        ReDim MidTariffEntries(8760)
        ReDim SortedMidTariff(8760)
        ReDim LowTariffEntries(8760)
        ReDim SortedLowTariff(8760)
        ReDim HotWaterEntries(8760)
        ReDim SortedHotWater(8760)
        ReDim CoolingEntries(8760)
        ReDim SortedCooling(8760)


        ' Same 365-day walk as in AccumulateHourlyLoads; hourOfYear is a fresh local starting at
        ' 0, so record h lines up with flat index h.
        For monthIndex = 1 To 12
            Dim daysInMonth As Byte
            Select Case monthIndex - 1
                Case 0, 2, 4, 6, 7, 9, 11
                    daysInMonth = 31
                Case 3, 5, 8, 10
                    daysInMonth = 30
                Case 1
                    daysInMonth = 28
            End Select
            For dayIndex = 1 To daysInMonth
                For hourIndex = 0 To 23

                    hourOfYear += 1
                    HeatingSumEntries(hourOfYear).stunde_im_jahr = hourOfYear
                    HighTariffEntries(hourOfYear).stunde_im_jahr = hourOfYear
                    MidTariffEntries(hourOfYear).stunde_im_jahr = hourOfYear
                    LowTariffEntries(hourOfYear).stunde_im_jahr = hourOfYear
                    HotWaterEntries(hourOfYear).stunde_im_jahr = hourOfYear
                    CoolingEntries(hourOfYear).stunde_im_jahr = hourOfYear


                    ' zeit gets indexes 0 to 5, but only 1 to 5 are filled below, so zeit(0) stays
                    ' Nothing.
                    ReDim HeatingSumEntries(hourOfYear).zeit(5)
                    ReDim HighTariffEntries(hourOfYear).zeit(5)
                    ReDim MidTariffEntries(hourOfYear).zeit(5)
                    ReDim LowTariffEntries(hourOfYear).zeit(5)
                    ReDim HotWaterEntries(hourOfYear).zeit(5)
                    ReDim CoolingEntries(hourOfYear).zeit(5)

                    For minuteIndex = 1 To 5
                        ' The label is the unpadded hour, a colon and the TextTable233 entry for
                        ' that index; hour 7 gives 7: followed by that entry.
                        HeatingSumEntries(hourOfYear).zeit(minuteIndex) = CStr(hourIndex) + ":" + StringTable.TextTable233(minuteIndex)
                        HighTariffEntries(hourOfYear).zeit(minuteIndex) = CStr(hourIndex) + ":" + StringTable.TextTable233(minuteIndex)
                        MidTariffEntries(hourOfYear).zeit(minuteIndex) = CStr(hourIndex) + ":" + StringTable.TextTable233(minuteIndex)
                        LowTariffEntries(hourOfYear).zeit(minuteIndex) = CStr(hourIndex) + ":" + StringTable.TextTable233(minuteIndex)
                        HotWaterEntries(hourOfYear).zeit(minuteIndex) = CStr(hourIndex) + ":" + StringTable.TextTable233(minuteIndex)
                        CoolingEntries(hourOfYear).zeit(minuteIndex) = CStr(hourIndex) + ":" + StringTable.TextTable233(minuteIndex)
                    Next
                    ' The date label is day, dot, month, dot with no padding and no year: 5 March
                    ' gives 5.3.
                    HeatingSumEntries(hourOfYear).datum = CStr(dayIndex) + "." + CStr(monthIndex) + "."
                    HighTariffEntries(hourOfYear).datum = CStr(dayIndex) + "." + CStr(monthIndex) + "."
                    MidTariffEntries(hourOfYear).datum = CStr(dayIndex) + "." + CStr(monthIndex) + "."
                    LowTariffEntries(hourOfYear).datum = CStr(dayIndex) + "." + CStr(monthIndex) + "."
                    HotWaterEntries(hourOfYear).datum = CStr(dayIndex) + "." + CStr(monthIndex) + "."
                    CoolingEntries(hourOfYear).datum = CStr(dayIndex) + "." + CStr(monthIndex) + "."


                    ' Values are copied from the flat arrays, so those must already hold the
                    ' accumulated totals.
                    HeatingSumEntries(hourOfYear).wert = HeatingSumValues(hourOfYear)
                    HighTariffEntries(hourOfYear).wert = HighTariffHeatingValues(hourOfYear)
                    MidTariffEntries(hourOfYear).wert = MidTariffHeatingValues(hourOfYear)
                    LowTariffEntries(hourOfYear).wert = LowTariffHeatingValues(hourOfYear)
                    HotWaterEntries(hourOfYear).wert = HotWaterValues(hourOfYear)
                    CoolingEntries(hourOfYear).wert = CoolingValues(hourOfYear)
                Next
            Next
        Next

        ' Each of the six blocks loads the buffer from one Entries array and passes indices 1 to
        ' 8760 to a different Utilities2 routine.
        For hourOfYear = 1 To 8760
            sortBuffer(hourOfYear) = HeatingSumEntries(hourOfYear).wert
        Next
        Utilities2.SortPriceList(sortBuffer, 1, 8760)
        For hourOfYear = 1 To 8760
            SortedHeatingSum(hourOfYear) = HeatingSumEntries(hourOfYear).wert
        Next

        For hourOfYear = 1 To 8760
            sortBuffer(hourOfYear) = HighTariffEntries(hourOfYear).wert
        Next
        ' SortedHighTariff is read back from the buffer after the Utilities2 call, so it holds
        ' whatever order that routine leaves.
        Utilities2.SortDateList(sortBuffer, 1, 8760)
        For hourOfYear = 1 To 8760
            SortedHighTariff(hourOfYear) = sortBuffer(hourOfYear)
        Next

        For hourOfYear = 1 To 8760
            sortBuffer(hourOfYear) = MidTariffEntries(hourOfYear).wert
        Next
        Utilities2.SortNameList(sortBuffer, 1, 8760)
        For hourOfYear = 1 To 8760
            SortedMidTariff(hourOfYear) = sortBuffer(hourOfYear)
        Next

        For hourOfYear = 1 To 8760
            sortBuffer(hourOfYear) = LowTariffEntries(hourOfYear).wert
        Next
        Utilities2.SortCodeList(sortBuffer, 1, 8760)
        For hourOfYear = 1 To 8760
            SortedLowTariff(hourOfYear) = sortBuffer(hourOfYear)
        Next

        For hourOfYear = 1 To 8760
            sortBuffer(hourOfYear) = HotWaterEntries(hourOfYear).wert
        Next
        Utilities2.SortTypeList(sortBuffer, 1, 8760)
        For hourOfYear = 1 To 8760
            SortedHotWater(hourOfYear) = HotWaterEntries(hourOfYear).wert
        Next
        For hourOfYear = 1 To 8760
            sortBuffer(hourOfYear) = CoolingEntries(hourOfYear).wert
        Next
        Utilities2.SortIndexList(sortBuffer, 1, 8760)
        For hourOfYear = 1 To 8760
            SortedCooling(hourOfYear) = CoolingEntries(hourOfYear).wert
        Next
        ' Runs only after all six Entries and Sorted arrays are complete.
        MSenken.FillLoadListViews(100)
    End Sub

    ''' <summary>
    ''' Spreads the accumulated year over Utilities2.StatusCode years and scales each year by a
    ''' growth factor. It then fills row totals, a grand total, and per-year peak and mean values in
    ''' FormDataStore.Parameters. It reads the flat arrays, so AccumulateHourlyLoads must run first.
    ''' </summary>
    Public Sub ProjectFutureValues()
        Dim yearIndex As Int32
        Dim startHour As Int32
        Dim hourIndex As Int64
        Dim endHour As Int32

        ' ReDim without Preserve clears all earlier contents, including column 0 and the row 0
        ' totals, so every += total below starts from 0.
        ReDim YearlyNormalizedValues(8760, Utilities2.StatusCode)
        For yearIndex = 1 To Utilities2.StatusCode
            ' Year 1 starts at HourOffset and the last year ends just before it. With HourOffset
            ' 745 and three years, year 1 takes hours 745 to 8760, year 2 all 8760, and year 3
            ' hours 1 to 744. With StatusCode 1, Case 1 matches first and only hours HourOffset to
            ' 8760 are filled.
            Select Case yearIndex
                Case 1
                    startHour = FormDataStore.HourOffset
                    endHour = 8760
                Case Utilities2.StatusCode
                    startHour = 1
                    endHour = FormDataStore.HourOffset - 1
                    ' HourOffset 1 would give end hour 0 and an empty last year; this turns it
                    ' into a full year.
                    If endHour = 0 Then endHour = 8760
                Case Else
                    startHour = 1
                    endHour = 8760
            End Select

            ' Hours outside startHour to endHour stay 0 from the ReDim, so they add nothing to the
            ' totals and peaks below.
            For hourIndex = startHour To endHour
                ' The factor is (1 + EnergyPrice/100) raised to yearIndex - 1 + SelectedYear -
                ' current year. With EnergyPrice 2, SelectedYear one above the current year and
                ' yearIndex 1, the exponent is 1 and the value is multiplied by 1.02; a
                ' SelectedYear in the past gives a negative exponent and lowers it.
                YearlyNormalizedValues(hourIndex, yearIndex).wertheizunght = HighTariffHeatingValues(hourIndex) * (1 + FormDataStore.Parameters(0).EnergyPrice / 100) ^ (yearIndex - 1 + FormDataStore.SelectedYear - Year(Now))
                YearlyNormalizedValues(hourIndex, yearIndex).wertheizungmt = MidTariffHeatingValues(hourIndex) * (1 + FormDataStore.Parameters(0).EnergyPrice / 100) ^ (yearIndex - 1 + FormDataStore.SelectedYear - Year(Now))
                YearlyNormalizedValues(hourIndex, yearIndex).wertheizungnt = LowTariffHeatingValues(hourIndex) * (1 + FormDataStore.Parameters(0).EnergyPrice / 100) ^ (yearIndex - 1 + FormDataStore.SelectedYear - Year(Now))
                YearlyNormalizedValues(hourIndex, yearIndex).wertheizungsumme = HeatingSumValues(hourIndex) * (1 + FormDataStore.Parameters(0).EnergyPrice / 100) ^ (yearIndex - 1 + FormDataStore.SelectedYear - Year(Now))
                ' wertww grows with FeedInPrice from Parameters(0) instead of EnergyPrice, using
                ' the same exponent.
                YearlyNormalizedValues(hourIndex, yearIndex).wertww = HotWaterValues(hourIndex) * (1 + FormDataStore.Parameters(0).FeedInPrice / 100) ^ (yearIndex - 1 + FormDataStore.SelectedYear - Year(Now))
                ' wertkaelte grows with BaseLoad from Parameters(0), again with the same exponent.
                YearlyNormalizedValues(hourIndex, yearIndex).wertkaelte = CoolingValues(hourIndex) * (1 + FormDataStore.Parameters(0).BaseLoad / 100) ^ (yearIndex - 1 + FormDataStore.SelectedYear - Year(Now))
                ' The derived sums must come after the six assignments above, because they read
                ' the values just computed for this hour.
                YearlyNormalizedValues(hourIndex, yearIndex).wertheizungundwwsumme = YearlyNormalizedValues(hourIndex, yearIndex).wertheizungsumme + YearlyNormalizedValues(hourIndex, yearIndex).wertww
                YearlyNormalizedValues(hourIndex, yearIndex).wertalles = YearlyNormalizedValues(hourIndex, yearIndex).wertheizungundwwsumme + YearlyNormalizedValues(hourIndex, yearIndex).wertkaelte
            Next
        Next
        ' Row 0 of each year column becomes the sum over hours 1 to 8760, for every field
        ' including the derived sums.
        For yearIndex = 1 To Utilities2.StatusCode
            For hourIndex = 1 To 8760
                YearlyNormalizedValues(0, yearIndex).wertheizunght += YearlyNormalizedValues(hourIndex, yearIndex).wertheizunght
                YearlyNormalizedValues(0, yearIndex).wertheizungmt += YearlyNormalizedValues(hourIndex, yearIndex).wertheizungmt
                YearlyNormalizedValues(0, yearIndex).wertheizungnt += YearlyNormalizedValues(hourIndex, yearIndex).wertheizungnt
                YearlyNormalizedValues(0, yearIndex).wertww += YearlyNormalizedValues(hourIndex, yearIndex).wertww
                YearlyNormalizedValues(0, yearIndex).wertkaelte += YearlyNormalizedValues(hourIndex, yearIndex).wertkaelte
                YearlyNormalizedValues(0, yearIndex).wertheizungsumme += YearlyNormalizedValues(hourIndex, yearIndex).wertheizungsumme
                YearlyNormalizedValues(0, yearIndex).wertheizungundwwsumme += YearlyNormalizedValues(hourIndex, yearIndex).wertheizungundwwsumme
                YearlyNormalizedValues(0, yearIndex).wertalles += YearlyNormalizedValues(hourIndex, yearIndex).wertalles
            Next
        Next

        ' Cell (0, 0) adds up the per-year totals into one total across all years.
        For yearIndex = 1 To Utilities2.StatusCode
            YearlyNormalizedValues(0, 0).wertheizunght += YearlyNormalizedValues(0, yearIndex).wertheizunght
            YearlyNormalizedValues(0, 0).wertheizungmt += YearlyNormalizedValues(0, yearIndex).wertheizungmt
            YearlyNormalizedValues(0, 0).wertheizungnt += YearlyNormalizedValues(0, yearIndex).wertheizungnt
            YearlyNormalizedValues(0, 0).wertww += YearlyNormalizedValues(0, yearIndex).wertww
            YearlyNormalizedValues(0, 0).wertkaelte += YearlyNormalizedValues(0, yearIndex).wertkaelte
            YearlyNormalizedValues(0, 0).wertheizungsumme += YearlyNormalizedValues(0, yearIndex).wertheizungsumme
            YearlyNormalizedValues(0, 0).wertheizungundwwsumme += YearlyNormalizedValues(0, yearIndex).wertheizungundwwsumme
            YearlyNormalizedValues(0, 0).wertalles += YearlyNormalizedValues(0, yearIndex).wertalles
        Next

        ' Per year, ElectricPowerKw becomes the highest hourly value of wertheizungundwwsumme plus
        ' wertkaelte (the same quantity as wertalles), and ThermalPowerKw becomes the mean of that
        ' value.
        For yearIndex = 1 To Utilities2.StatusCode
            FormDataStore.Parameters(yearIndex).ElectricPowerKw = 0
            FormDataStore.Parameters(yearIndex).ThermalPowerKw = 0
            For hourIndex = 1 To 8760
                ' Because the peak starts at 0, a year whose hourly values are all zero or
                ' negative keeps a peak of 0.
                If YearlyNormalizedValues(hourIndex, yearIndex).wertheizungundwwsumme + YearlyNormalizedValues(hourIndex, yearIndex).wertkaelte > FormDataStore.Parameters(yearIndex).ElectricPowerKw Then FormDataStore.Parameters(yearIndex).ElectricPowerKw = YearlyNormalizedValues(hourIndex, yearIndex).wertheizungundwwsumme + YearlyNormalizedValues(hourIndex, yearIndex).wertkaelte
                FormDataStore.Parameters(yearIndex).ThermalPowerKw += YearlyNormalizedValues(hourIndex, yearIndex).wertheizungundwwsumme + YearlyNormalizedValues(hourIndex, yearIndex).wertkaelte

            Next
            ' The divisor is always 8760, even for a partial first or last year: 744 filled hours
            ' of 10 each give 7440 / 8760, about 0.85.
            FormDataStore.Parameters(yearIndex).ThermalPowerKw /= 8760
        Next

        ' Index 0 is reset before aggregating, so results from an earlier call do not carry over.
        FormDataStore.Parameters(0).ElectricPowerKw = 0
        FormDataStore.Parameters(0).ThermalPowerKw = 0
        For yearIndex = 1 To Utilities2.StatusCode
            If FormDataStore.Parameters(yearIndex).ElectricPowerKw > FormDataStore.Parameters(0).ElectricPowerKw Then FormDataStore.Parameters(0).ElectricPowerKw = FormDataStore.Parameters(yearIndex).ElectricPowerKw
            FormDataStore.Parameters(0).ThermalPowerKw += FormDataStore.Parameters(yearIndex).ThermalPowerKw
        Next
        ' Index 0 of Parameters takes the peak over all years for ElectricPowerKw and, for
        ' ThermalPowerKw, the values over all years divided by the year count.
        ' StatusCode must not be 0 here.
        FormDataStore.Parameters(0).ThermalPowerKw /= Utilities2.StatusCode


    End Sub


    Sub AccumulateHourlyLoads(ByVal value As Byte)

    End Sub

End Module
