''' <summary>
''' Loads reference tables from SQLite into module-level arrays and turns one entry of
''' MLastgangimport._loadProfiles into a year of hourly demand. The tables are building types,
''' postal prefixes mapped to region codes, climate zones, an 8760-value hourly series and daily
''' distribution profiles. Each loader runs a count query to size its array, then a data query that
''' fills it from index 1, leaving slot 0 unused. CalculateBuildingDemand builds hot water, then
''' heating (base plus a temperature-driven part that is redistributed, scaled, peak-capped and
''' split by percentage), then cooling, and adds or subtracts the results into MWaerme.LoadTable. It
''' loads postal codes and climate zones itself when their counts are zero, but BuildingTypes must
''' already be loaded because it is indexed by gebaeudeart without a check.
''' </summary>
Module DemandCalculator
    ''' <summary>
    ''' One row of the building type table; CalculateBuildingDemand reads only HeatingThreshold and
    ''' CoolingThreshold, comparing them with the hourly values from HourlyTemperatures.
    ''' </summary>
    Structure BuildingType
        Dim Codes() As String
        Dim IsDefault As Boolean
        Dim HeatingThreshold As Double
        Dim CoolingThreshold As Double
        Dim SecondaryFactor As Double
        Dim Description As String
        Dim SummerFactor As Double
        Dim WinterFactor As Double
        Dim TransitionFactor As Double
        Dim PeakFactor As Double
        Dim HeatingShare As Double
        Dim HotWaterShare As Double
        Dim CoolingShare As Double
        Dim VentilationShare As Double
    End Structure
    ''' <summary>
    ''' Filled from index 1 to BuildingTypeCount; index 0 is allocated by ReDim but never written.
    ''' </summary>
    Public BuildingTypes() As BuildingType
    Public BuildingTypeCount As Integer
    ''' <summary>
    ''' Number of loaded rows whose IsDefault column is true, recounted from zero on every load that
    ''' finds rows.
    ''' </summary>
    Public ActiveBuildingCount As Integer
    ''' <summary>
    ''' Runs a count query, sizes BuildingTypes to that count, then reads every row of a second
    ''' query into consecutive slots starting at 1. A failure at any step shows a message and leaves
    ''' the arrays as far as they got.
    ''' </summary>
    Public Sub LoadBuildingTypes()
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.ServerAddress
        Try
            connection.Open()
            command.Connection = connection
            Dim reader As SQLite.SQLiteDataReader
            ' If the count query returns several rows, the loop keeps the first column of the last
            ' one.
            command.CommandText = StringTable2.chy(643020491)
            reader = command.ExecuteReader
            While reader.Read
                BuildingTypeCount = reader.GetInt32(0)
            End While
            reader.Close()
            ActiveBuildingCount = 0
            If BuildingTypeCount > 0 Then
                ' ReDim with upper bound BuildingTypeCount gives slots 0..count, so the row-by-row
                ' fill starting at 1 fits exactly when the data query returns count rows; an extra
                ' row throws and ends in the Catch message.
                ReDim BuildingTypes(BuildingTypeCount)
            Else
                ' With a zero count the previous BuildingTypes contents are left in place, and the
                ' method returns before the data query.
                MsgBox(StringTable2.chy(643020438), vbExclamation, ApplicationHost.GetForms().Hauptform.Text)
                connection.Close()
                Exit Sub
            End If

            command.Connection = connection
            command.CommandText = StringTable2.chy(643017076)
            reader.Close()
            reader = command.ExecuteReader
            Dim index As Integer
            Dim column As Integer
            While reader.Read
                ' index starts at 0, so the first row lands in slot 1.
                index += 1
                ' Codes gets slots 0..5; slot 0 stays empty, slots 1–4 take columns 1–4 and slot 5
                ' takes column 7, so column 0 of the row is never stored.
                ReDim BuildingTypes(index).Codes(5)
                For column = 1 To 4
                    BuildingTypes(index).Codes(column) = reader.GetString(column)
                Next
                BuildingTypes(index).HeatingThreshold = reader.GetDouble(5)
                BuildingTypes(index).IsDefault = reader.GetBoolean(6)
                BuildingTypes(index).Codes(5) = reader.GetString(7)
                BuildingTypes(index).CoolingThreshold = reader.GetDouble(8)
                BuildingTypes(index).SecondaryFactor = reader.GetDouble(9)
                BuildingTypes(index).Description = reader.GetString(10)
                BuildingTypes(index).SummerFactor = reader.GetDouble(11)
                BuildingTypes(index).WinterFactor = reader.GetDouble(12)
                BuildingTypes(index).TransitionFactor = reader.GetDouble(13)
                BuildingTypes(index).PeakFactor = reader.GetDouble(14)
                ' The four share columns are read as integers and widened to Double on assignment.
                BuildingTypes(index).HeatingShare = reader.GetInt32(15)
                BuildingTypes(index).HotWaterShare = reader.GetInt32(16)
                BuildingTypes(index).CoolingShare = reader.GetInt32(17)
                BuildingTypes(index).VentilationShare = reader.GetInt32(18)
                ' Only rows flagged IsDefault raise ActiveBuildingCount; the array itself still
                ' holds every row.
                If BuildingTypes(index).IsDefault Then
                    ActiveBuildingCount = ActiveBuildingCount + 1
                End If
            End While
            reader.Close()
        Catch ex As Exception
            ' Any exception in opening, querying or reading lands here; the connection is closed
            ' here and again after End Try on both paths.
            MsgBox(StringTable2.chy(643017034), vbExclamation, ApplicationHost.GetForms().Hauptform.Text)
            connection.Close()
        End Try
        connection.Close()
    End Sub
    ''' <summary>
    ''' Maps a postal prefix string to a region code; CalculateBuildingDemand compares PostalPrefix
    ''' with the first two characters of the profile's standortplz.
    ''' </summary>
    Structure PostalCodeEntry
        Dim PostalPrefix As String
        Dim RegionCode As Integer
    End Structure

    Public PostalCodes() As PostalCodeEntry
    Public PostalCodeCount As Integer
    ''' <summary>
    ''' Same two-query pattern as LoadBuildingTypes: the count sizes PostalCodes, then rows fill
    ''' slots from 1 with column 0 as prefix and column 1 as region code.
    ''' </summary>
    Public Sub LoadPostalCodes()
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.ServerAddress
        Try
            connection.Open()
            command.Connection = connection
            Dim reader As SQLite.SQLiteDataReader
            command.CommandText = StringTable2.chy(643020012)
            reader = command.ExecuteReader
            While reader.Read
                PostalCodeCount = reader.GetInt32(0)
            End While
            reader.Close()

            ' A zero count leaves PostalCodeCount at 0, so the next CalculateBuildingDemand call
            ' attempts the load again.
            If PostalCodeCount > 0 Then
                ReDim PostalCodes(PostalCodeCount)
            Else
                MsgBox(StringTable2.chy(643019977), vbExclamation, ApplicationHost.GetForms().Hauptform.Text)
                connection.Close()
                Exit Sub
            End If

            command.Connection = connection
            command.CommandText = StringTable2.chy(643019951)
            reader.Close()

            reader = command.ExecuteReader
            Dim index As Integer
            While reader.Read
                ' First row goes to slot 1, matching the 1-based loop in CalculateBuildingDemand.
                index += 1
                PostalCodes(index).PostalPrefix = reader.GetString(0)
                PostalCodes(index).RegionCode = reader.GetInt32(1)

            End While
            reader.Close()
        Catch ex As Exception
            MsgBox(StringTable2.chy(643019910), vbExclamation, ApplicationHost.GetForms().Hauptform.Text)
            connection.Close()
        End Try
        connection.Close()
    End Sub
    ''' <summary>
    ''' Daily distribution profiles for the current branch, replaced on every LoadDailyProfiles
    ''' call.
    ''' </summary>
    Private DailyProfiles() As DailyProfile
    ''' <summary>
    ''' Hourly input series indexed 1..8760 by hour of the year; CalculateBuildingDemand copies it
    ''' from HourlyLoads(...).Load and compares it with the building thresholds and the profile
    ''' bounds.
    ''' </summary>
    Private HourlyTemperatures(8760) As Double
    Private DailyProfileCount As Integer
    ''' <summary>
    ''' In the calculation, DayOfWeek 0 marks a profile that applies to any day, and other values
    ''' are compared with Weekday counted from Monday as 1. StartHour and EndHour are compared with
    ''' the hourly value from HourlyTemperatures as the range above StartHour up to and including
    ''' EndHour. HourlyFactors holds 24 fractions indexed by hour 0..23.
    ''' </summary>
    Private Structure DailyProfile
        Dim DayOfWeek As Integer
        Dim StartHour As Single
        Dim EndHour As Single
        Dim HourlyFactors() As Single
    End Structure
    ''' <summary>
    ''' Reads from the connection in Utilities2.LabelText, unlike the other loaders, and appends
    ''' profileId directly to both query texts. It sizes DailyProfiles from the count query and then
    ''' fills slots from 1.
    ''' </summary>
    Public Sub LoadDailyProfiles(ByVal profileId As Integer)
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.LabelText
        Try
            connection.Open()
            command.Connection = connection
            Dim reader As SQLite.SQLiteDataReader
            command.CommandText = StringTable2.chy(643019424) & profileId
            reader = command.ExecuteReader
            While reader.Read
                DailyProfileCount = reader.GetInt32(0)
            End While
            reader.Close()

            ' With a zero count the method returns early and DailyProfiles keeps its previous
            ' contents.
            If DailyProfileCount > 0 Then
                ReDim DailyProfiles(DailyProfileCount)
            Else
                MsgBox(StringTable2.chy(643020127), vbExclamation, ApplicationHost.GetForms().Hauptform.Text)
                connection.Close()
                Exit Sub
            End If

            command.Connection = connection
            command.CommandText = StringTable2.chy(643020093) & profileId

            reader = command.ExecuteReader
            Dim index As Integer
            Dim factorIndex As Integer
            While reader.Read
                index += 1
                ' Column 0 is skipped; columns 1–3 give the day and the two bounds, and columns
                ' 4–27 give the 24 hourly factors.
                DailyProfiles(index).DayOfWeek = reader.GetInt32(1)
                DailyProfiles(index).StartHour = reader.GetDecimal(2)
                DailyProfiles(index).EndHour = reader.GetDecimal(3)
                ReDim DailyProfiles(index).HourlyFactors(23)
                For factorIndex = 0 To 23
                    ' Stored values are percentages divided by 100, so a column value of 5 becomes
                    ' the factor 0.05 for that hour.
                    DailyProfiles(index).HourlyFactors(factorIndex) = reader.GetDecimal(factorIndex + 4) / 100
                Next
            End While
            reader.Close()
        Catch ex As Exception
            ' Unlike the other loaders, this one shows the raw exception text instead of a table
            ' message.
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()
    End Sub
    ''' <summary>
    ''' Of these fields only Load is written in this module, by LoadLoadProfile.
    ''' </summary>
    Structure HourlyLoad
        Dim RecordId As Integer
        Dim Sequence As Integer
        Dim Stamp As Integer
        Dim MinValue As Double
        Dim Load As Double
        Dim MaxValue As Double
        Dim AverageValue As Double
        Dim Flags As Integer
        Dim Tag As Integer
        Dim Rank As Integer
        Dim Priority As Integer
        Dim Group As Integer
        Dim Category As Integer
        Dim Weight As Integer
        Dim Order As Integer
    End Structure
    ''' <summary>
    ''' Indexed 1..8760; slot 0 is never written.
    ''' </summary>
    Public HourlyLoads(8760) As HourlyLoad
    ''' <summary>
    ''' There is no count query: rows fill HourlyLoads(1), (2), … in result order from column 0.
    ''' Fewer than 8760 rows leave the remaining slots with their earlier values, and more than 8760
    ''' throw into the Catch.
    ''' </summary>
    Public Sub LoadLoadProfile(ByVal profileId As Integer)
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.ServerAddress
        Try
            connection.Open()
            command.Connection = connection
            Dim reader As SQLite.SQLiteDataReader
            ' The query text is built from two StringTable2.chy pieces with profileId between
            ' them.
            command.CommandText = StringTable2.chy(643020751) & profileId & StringTable2.chy(643020691)
            reader = command.ExecuteReader
            Dim index As Integer
            While reader.Read
                index += 1
                HourlyLoads(index).Load = reader.GetDouble(0)
            End While
            reader.Close()

        Catch ex As Exception
            ' Both the exception text and a table message are shown.
            MessageBox.Show(ex.Message)
            MsgBox(StringTable2.chy(643020404), vbExclamation, ApplicationHost.GetForms().Hauptform.Text)
            connection.Close()
        End Try
        connection.Close()
    End Sub
    ''' <summary>
    ''' Same two-query pattern: sizes ClimateZones from the count, then fills slots from 1.
    ''' </summary>
    Public Sub LoadClimateZones()
        Dim index As Integer
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.ServerAddress
        Try
            connection.Open()
            command.Connection = connection
            Dim reader As SQLite.SQLiteDataReader
            command.CommandText = StringTable2.chy(643020645)
            reader = command.ExecuteReader
            While reader.Read
                ClimateZoneCount = reader.GetInt32(0)
            End While
            reader.Close()

            If ClimateZoneCount > 0 Then
                ReDim ClimateZones(ClimateZoneCount)
            Else
                MsgBox(StringTable2.chy(643020607), vbExclamation, ApplicationHost.GetForms().Hauptform.Text)
                connection.Close()
                Exit Sub
            End If

            command.Connection = connection
            command.CommandText = StringTable2.chy(643020573)
            reader.Close()

            reader = command.ExecuteReader
            While reader.Read
                index += 1
                ' Column 0 is the load profile id passed to LoadLoadProfile; columns 1 and 2 are
                ' the region code and season used to pick it.
                ClimateZones(index).LoadProfileId = reader.GetInt32(0)
                ClimateZones(index).RegionCodeValue = reader.GetInt32(1)
                ClimateZones(index).Season = reader.GetInt32(2)

            End While
            reader.Close()
        Catch ex As Exception
            MsgBox(StringTable2.chy(643020776), vbExclamation, ApplicationHost.GetForms().Hauptform.Text)
            connection.Close()
        End Try
        connection.Close()
    End Sub
    Public ClimateZoneCount As Integer
    ''' <summary>
    ''' Links a region code and season to the id of an hourly series; CalculateBuildingDemand
    ''' matches RegionCodeValue with the postal group and Season with 0.
    ''' </summary>
    Structure ClimateZone
        Dim LoadProfileId As Integer
        Dim RegionCodeValue As Integer
        Dim Season As Integer

    End Structure
    Public ClimateZones() As ClimateZone

    ''' <summary>
    ''' The inputs and the ReDims address profileIndex, while most reads and writes go to
    ''' MLastgangimport._loadIndex. The two refer to the same arrays only when the caller has set
    ''' _loadIndex to profileIndex. Hot water goes to wertww and heating goes to werttrytemp, then
    ''' wertheizungsumme, wertheizunght, wertheizungmt and wertheizungnt. werttrytemp is then
    ''' cleared and reused for cooling before being copied to wertkaelte.
    ''' </summary>
    Public Sub CalculateBuildingDemand(ByVal profileIndex As Integer)
        Dim postalGroup As Integer
        Dim peakShift As Double
        Dim daySum As Double
        Dim currentDate As Date
        Dim temperatureSum As Double
        Dim demandSum As Double
        Dim hotWaterSum As Double
        ' Used as the second Case in the final Select, so that branch matches a negativ value of
        ' True.
        Dim negativeFlag As Boolean = True
        Dim logisticA, logisticB, logisticC, logisticD As Double
        Dim branch As Integer
        Dim monthIndex, dayIndex, hourIndex As Integer
        Dim hourlyDemand As Double
        Dim season As Integer
        Dim coolingBase, heatingBase, scale, excess, reserve As Double
        Dim iteration As Integer
        Dim dailyMean As Double
        Dim cappedCount As Integer
        Dim temperature, variableDemand As Double
        Dim hotWater() As Double
        Dim hotWaterScale, hotWaterHourly, hotWaterDaily As Double
        ' Passed to GenerateProfile for the heating and cooling passes; the hot water pass uses 1.
        Dim profileFactor As Integer = 2
        Dim hourCounter, entry, profile, yearHour, slot, partIndex As Integer

        ' Slots 1..8760 hold one hot water value per hour of the year.
        ReDim hotWater(8760)
        ' Each array is dimensioned month 1..12, day 1..31, hour 0..23 (24 is allocated) and part
        ' 0..3, and ReDim clears old contents. The code here writes only part 0.
        ReDim MLastgangimport._loadProfiles(profileIndex).wertheizungsumme(12, 31, 24, 3)
        ReDim MLastgangimport._loadProfiles(profileIndex).wertheizunght(12, 31, 24, 3)
        ReDim MLastgangimport._loadProfiles(profileIndex).wertheizungmt(12, 31, 24, 3)
        ReDim MLastgangimport._loadProfiles(profileIndex).wertheizungnt(12, 31, 24, 3)
        ReDim MLastgangimport._loadProfiles(profileIndex).wertww(12, 31, 24, 3)
        ReDim MLastgangimport._loadProfiles(profileIndex).wertkaelte(12, 31, 24, 3)
        ReDim MLastgangimport._loadProfiles(profileIndex).vorhanden(12, 31, 24, 3)
        ReDim MLastgangimport._loadProfiles(profileIndex).werttrytemp(12, 31, 24, 3)
        branch = MLastgangimport._loadProfiles(profileIndex).branche
        ' Annual WaterDemand spread evenly: 8760 per year gives 1 per hour and 24 per day.
        hotWaterHourly = MLastgangimport._loadProfiles(profileIndex).WaterDemand / 8760
        hotWaterDaily = hotWaterHourly * 24

        If hotWaterHourly > 0 Then
            ' ProfileRecords is loaded only once, when no records are present yet.
            If ProfileLoader.RecordCount = 0 Then
                ProfileLoader.LoadProfiles()
            End If
            ProfileGenerator.GenerateProfile(False, 1)
            For yearHour = 1 To 8760
                ' (yearHour - 1) Mod 24 + 1 gives the hour of the day 1..24: hour 25 maps to 1 and
                ' hour 48 to 24. Each hour is the daily amount times that hour's weight in record
                ' 1 times the generated value for that hour of the year.
                hotWater(yearHour) = hotWaterDaily * ProfileLoader.ProfileRecords(1).Values((yearHour - 1) Mod 24 + 1) * ProfileGenerator._profileValues(yearHour)
                hotWaterSum = hotWaterSum + hotWater(yearHour)
            Next
            ' Ratio of the raw total to the annual demand; dividing every hour by it makes the
            ' series sum to WaterDemand. A raw total twice the demand gives a scale of 2, so each
            ' hour is halved.
            hotWaterScale = hotWaterSum / (hotWaterHourly * 8760)
            For yearHour = 1 To 8760
                hotWater(yearHour) = hotWater(yearHour) / hotWaterScale
            Next
        End If

        ' Walks all 31 day slots of each month, but only days accepted by IsDayWithinMonth advance
        ' hourCounter, so hourCounter tracks the hour of the year used to index hotWater.
        hourCounter = 0
        For monthIndex = 1 To 12
            For dayIndex = 1 To 31
                If Utilities2.IsDayWithinMonth(dayIndex, monthIndex) Then
                    For hourIndex = 0 To 23
                        hourCounter = hourCounter + 1
                        MLastgangimport._loadProfiles(profileIndex).wertww(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(profileIndex).wertww(monthIndex, dayIndex, hourIndex, 0) + hotWater(hourCounter)
                    Next
                End If
            Next
        Next

        ' Regenerates the ProfileGenerator values before the heating pass; _profileValues is read
        ' again in the redistribution steps below.
        ProfileGenerator.GenerateProfile(False, profileFactor)
        ' Branch codes above 4 fall back to daily profile set 0.
        If branch > 4 Then
            LoadDailyProfiles(0)
        Else
            LoadDailyProfiles(branch)
        End If

        '-------------------------------------------------Grundlast / Schichtlast ------------------------------------

        heatingBase = MLastgangimport._loadProfiles(profileIndex).heiz_detail_grundlast_proz / 100 * MLastgangimport._loadProfiles(profileIndex).heizungbedarf
        ' heatingBase starts as the grundlast share of heizungbedarf, and the rest is the variable
        ' part. With 87600 and 20 %, the base is 17520 (2 per hour) and the variable part is 70080
        ' (8 per hour).
        variableDemand = MLastgangimport._loadProfiles(profileIndex).heizungbedarf - heatingBase
        heatingBase = heatingBase / 8760
        hourlyDemand = variableDemand / 8760

        ' The four parameters come from the branch's curve at the standort_lage index and are
        ' passed to CalculateLogisticValue together with each hour's value.
        logisticA = DatabaseLoader.Profiles(branch)._points(MLastgangimport._loadProfiles(profileIndex).standort_lage).FirstValue
        logisticB = DatabaseLoader.Profiles(branch)._points(MLastgangimport._loadProfiles(profileIndex).standort_lage).SecondValue
        logisticC = DatabaseLoader.Profiles(branch)._points(MLastgangimport._loadProfiles(profileIndex).standort_lage).ThirdValue
        logisticD = DatabaseLoader.Profiles(branch)._points(MLastgangimport._loadProfiles(profileIndex).standort_lage).FourthValue

        ' Postal codes are loaded on first use; after a failed load the count stays 0 and the loop
        ' below finds nothing.
        If PostalCodeCount = 0 Then
            Call LoadPostalCodes()
        End If

        ' Every entry is checked and the last match wins; with no match postalGroup stays 0.
        For entry = 1 To PostalCodeCount
            If PostalCodes(entry).PostalPrefix = Left(MLastgangimport._loadProfiles(profileIndex).standortplz, 2) Then
                postalGroup = PostalCodes(entry).RegionCode
            End If
        Next
        ' Only climate zone entries with season 0 are selected.
        season = 0

        If ClimateZoneCount = 0 Then
            Call LoadClimateZones()
        End If

        ' Each matching zone reloads HourlyLoads, so with several matches the last one's series
        ' remains; with none HourlyLoads keeps whatever it held.
        For entry = 1 To ClimateZoneCount
            If ClimateZones(entry).RegionCodeValue = postalGroup And ClimateZones(entry).Season = season Then
                Call LoadLoadProfile(ClimateZones(entry).LoadProfileId)
            End If
        Next

        For entry = 1 To 8760
            HourlyTemperatures(entry) = HourlyLoads(entry).Load
        Next

        ' currentDate is not assigned before this loop, so it starts at the default Date value. It
        ' is advanced once per entry and decides which month, day and hour cell each entry writes.
        For entry = 1 To 8760

            temperature = HourlyTemperatures(entry)
            MLastgangimport._loadProfiles(MLastgangimport._loadIndex).vorhanden(Month(currentDate), currentDate.Day, Hour(currentDate), 0) = True
            ' Raw hourly heating is the variable demand per hour times the logistic value of this
            ' hour's input times the branch weight for the weekday (Monday = 1 … Sunday = 7).
            MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, Hour(currentDate), 0) = hourlyDemand * DatabaseLoader.CalculateLogisticValue(logisticA, logisticB, logisticC, logisticD, temperature) * DatabaseLoader.Profiles(branch)._values(Weekday(currentDate, FirstDayOfWeek.Monday))  'Bedarfsprofil je Stunde
            temperatureSum = temperatureSum + temperature

            ' Only hours below the building type's HeatingThreshold contribute to the day's total.
            If temperature < BuildingTypes(MLastgangimport._loadProfiles(profileIndex).gebaeudeart).HeatingThreshold Then

                daySum = daySum + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, Hour(currentDate), 0)

            End If

            ' Every 24th entry closes a day. At this point currentDate still holds that day's last
            ' hour, so Month and Day address the day just completed. The day's collected total is
            ' redistributed over its 24 hours.
            If entry Mod 24 = 0 Then
                dailyMean = temperatureSum / 24

                ' The slots run over entry - 23 to entry, and (slot - 1) Mod 24 gives hours 0..23;
                ' entry 48 covers slots 25..48, that is hours 0..23 of day two.
                For slot = entry - 23 To entry
                    ' An hour gets a share only if both its own value and the day's mean are below
                    ' HeatingThreshold; otherwise it is set to 0.
                    If HourlyTemperatures(slot) < BuildingTypes(MLastgangimport._loadProfiles(profileIndex).gebaeudeart).HeatingThreshold And dailyMean < BuildingTypes(MLastgangimport._loadProfiles(profileIndex).gebaeudeart).HeatingThreshold Then

                        ' Takes the first profile, in array order, that is either for any day or
                        ' for this weekday and whose bounds contain the hour's value. A profile
                        ' with DayOfWeek 0 is tested before the weekday test of the same profile.
                        For profile = 1 To DailyProfileCount

                            If DailyProfiles(profile).DayOfWeek = 0 Then
                                If DailyProfiles(profile).StartHour < HourlyTemperatures(slot) And DailyProfiles(profile).EndHour >= HourlyTemperatures(slot) Then
                                    ' The hour becomes the day total times the profile's hourly
                                    ' factor, then times the generated value. A total of 100, a
                                    ' factor of 0.05 and a value of 1 give 5.
                                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = daySum * DailyProfiles(profile).HourlyFactors((slot - 1) Mod 24)
                                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) * ProfileGenerator._profileValues(slot)
                                    ' demandSum grows here but is reset and recomputed from the
                                    ' array after the loop.
                                    demandSum = demandSum + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0)
                                    Exit For

                                End If
                            End If

                            If Weekday(currentDate, FirstDayOfWeek.Monday) = DailyProfiles(profile).DayOfWeek Then
                                If DailyProfiles(profile).StartHour < HourlyTemperatures(slot) And DailyProfiles(profile).EndHour >= HourlyTemperatures(slot) Then
                                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = daySum * DailyProfiles(profile).HourlyFactors((slot - 1) Mod 24)
                                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) * ProfileGenerator._profileValues(slot)
                                    demandSum = demandSum + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0)
                                    Exit For

                                End If
                            End If
                        Next

                    Else
                        MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = 0
                    End If
                Next

                ' Both day accumulators restart for the next 24 entries.
                temperatureSum = 0
                daySum = 0

            End If

            ' Advances by one unit of the interval given by the StringTable2.chy text.
            currentDate = DateAdd(StringTable2.chy(643530536), 1, currentDate)

            ' When the date lands on 29 February, a further 24 units of the same interval are
            ' added.
            If Month(currentDate) = 2 And currentDate.Day = 29 Then
                currentDate = DateAdd(StringTable2.chy(643530536), 24, currentDate)

            End If

        Next

        ' The annual total is recomputed from every cell and all four parts, so it reflects only
        ' what the loop actually wrote.
        demandSum = 0

        '-------------Summenberechnung des theoretischen Heizbedarfs----------------

        For monthIndex = 1 To 12
            For dayIndex = 1 To 31
                For hourIndex = 0 To 23
                    For partIndex = 0 To 3
                        demandSum = demandSum + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, partIndex)
                    Next
                Next
            Next
        Next

        '----------------------Skalierung auf den jeweiligen Jahresbedarf
        If variableDemand > 0 Then

            ' Dividing each hour by the ratio of the computed total to the variable demand makes
            ' the part-0 total equal variableDemand. A total of 140160 against 70080 gives a scale
            ' of 2, so each hour is halved.
            scale = demandSum / variableDemand

            For monthIndex = 1 To 12
                For dayIndex = 1 To 31
                    For hourIndex = 0 To 23

                        MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) / scale

                    Next
                Next
            Next
        End If


        ' The constant base per hour is added only on valid calendar days, after scaling, so it is
        ' not affected by the scale.
        For monthIndex = 1 To 12
            For dayIndex = 1 To 31
                If Utilities2.IsDayWithinMonth(dayIndex, monthIndex) Then
                    For hourIndex = 0 To 23

                        MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) + heatingBase

                    Next
                End If
            Next
        Next

        '-----------------------------Spitzen reduzieren-------------------------------------
        iteration = 0
        ' Caps heating at heiz_detail_spitzlast_abso. Each pass clamps hours at or above the cap
        ' and sums the cut-off excess and the headroom of hours below it. The next pass spreads
        ' the excess evenly as peakShift over the uncapped hours, repeating for up to ten passes
        ' while the headroom covers the excess.
        Do
            cappedCount = 0
            excess = 0
            reserve = 0
            ' A cap of 0 or less skips clamping; excess stays 0 and the loop exits after one pass.
            If MLastgangimport._loadProfiles(profileIndex).heiz_detail_spitzlast_abso > 0 Then
                For monthIndex = 1 To 12
                    For dayIndex = 1 To 31
                        If Not Utilities2.IsDayWithinMonth(dayIndex, monthIndex) Then Continue For
                        For hourIndex = 0 To 23

                            ' peakShift is 0 on the first pass, so shifting starts only on the
                            ' second pass, using the excess from the pass before.
                            If peakShift > 0 Then
                                If MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) < MLastgangimport._loadProfiles(profileIndex).heiz_detail_spitzlast_abso Then
                                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) + peakShift
                                End If
                            End If


                            ' An hour that reaches the cap after shifting is counted, its
                            ' overshoot is added to excess and it is set to the cap.
                            If MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) >= MLastgangimport._loadProfiles(profileIndex).heiz_detail_spitzlast_abso Then
                                cappedCount = cappedCount + 1
                                excess = excess + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) - MLastgangimport._loadProfiles(profileIndex).heiz_detail_spitzlast_abso
                                MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(profileIndex).heiz_detail_spitzlast_abso

                            Else

                                reserve = reserve + MLastgangimport._loadProfiles(profileIndex).heiz_detail_spitzlast_abso - MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0)
                            End If
                        Next
                    Next
                Next
            End If


            If excess > 0 Then
                ' The excess is spread over the hours not clamped in this pass: 876 excess with
                ' 876 capped hours gives 876 / 7884 ≈ 0.111 per hour.
                peakShift = excess / (8760 - cappedCount)
                iteration = iteration + 1
                ' Another pass runs only while fewer than ten passes have been made and the total
                ' headroom is at least the excess.
                If iteration < 10 And reserve >= excess Then
                    Continue Do
                End If
                ' Reached when excess remains after the allowed passes or the headroom is too
                ' small.
                MsgBox(StringTable2.chy(643020379), vbInformation, ApplicationHost.GetForms().Hauptform.Text)
            End If
            Exit Do
        Loop
        '-----------------Trennung der Last (ht/nt/mt)


        For monthIndex = 1 To 12
            For dayIndex = 1 To 31
                For hourIndex = 0 To 23

                    ' The total is copied unchanged, and the ht, mt and nt arrays each get their
                    ' percentage of it. 50, 30 and 20 applied to 10 give 5, 3 and 2; the three
                    ' percentages are not checked to sum to 100.
                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizungsumme(monthIndex, dayIndex, hourIndex, 0) = 1 * MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0)
                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizunght(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(profileIndex).heiz_detail_anteil_ht / 100 * MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0)
                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizungmt(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(profileIndex).heiz_detail_anteil_mt / 100 * MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0)
                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizungnt(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(profileIndex).heiz_detail_anteil_nt / 100 * MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0)

                Next
            Next
        Next

        ' Clears werttrytemp so the cooling pass can reuse it as its working array.
        ReDim MLastgangimport._loadProfiles(profileIndex).werttrytemp(12, 31, 24, 3)

        ' Regenerates the ProfileGenerator values before the cooling pass, with the same
        ' profileFactor as heating.
        ProfileGenerator.GenerateProfile(False, profileFactor)

        '--------------------Trennung Klimakaeltebedarf

        coolingBase = 0
        ' coolingBase is zero, so the whole kaeltebedarf is variable and adding the base below
        ' changes nothing.
        variableDemand = MLastgangimport._loadProfiles(profileIndex).kaeltebedarf - coolingBase
        coolingBase = coolingBase / 8760
        hourlyDemand = variableDemand / 8760
        temperatureSum = 0

        daySum = 0

        ' Same structure as the heating pass, but every hour adds to the day total regardless of
        ' threshold, and only hours above CoolingThreshold receive a share. currentDate is not
        ' reset and continues from where the heating loop stopped.
        For entry = 1 To 8760

            temperature = HourlyTemperatures(entry)
            MLastgangimport._loadProfiles(MLastgangimport._loadIndex).vorhanden(Month(currentDate), currentDate.Day, Hour(currentDate), 0) = True
            MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, Hour(currentDate), 0) = hourlyDemand * DatabaseLoader.CalculateLogisticValue(logisticA, logisticB, logisticC, logisticD, temperature) * DatabaseLoader.Profiles(branch)._values(Weekday(currentDate, FirstDayOfWeek.Monday))
            temperatureSum = temperatureSum + temperature

            daySum = daySum + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, Hour(currentDate), 0)

            If entry Mod 24 = 0 Then


                dailyMean = temperatureSum / 24
                For slot = entry - 23 To entry

                    ' Hours not above CoolingThreshold are set to 0; others go through the same
                    ' first-match profile search as heating.
                    If HourlyTemperatures(slot) > BuildingTypes(MLastgangimport._loadProfiles(profileIndex).gebaeudeart).CoolingThreshold Then
                        For profile = 1 To DailyProfileCount

                            If DailyProfiles(profile).DayOfWeek = 0 Then
                                If DailyProfiles(profile).StartHour < HourlyTemperatures(slot) And DailyProfiles(profile).EndHour >= HourlyTemperatures(slot) Then
                                    ' The hour becomes the day total times the profile factor for
                                    ' its hour of day, then times the generated value for that
                                    ' hour of the year.
                                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = daySum * DailyProfiles(profile).HourlyFactors((slot - 1) Mod 24)
                                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) * ProfileGenerator._profileValues(slot)
                                    demandSum = demandSum + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0)
                                    Exit For

                                End If
                            End If

                            If Weekday(currentDate, FirstDayOfWeek.Monday) = DailyProfiles(profile).DayOfWeek Then
                                If DailyProfiles(profile).StartHour < HourlyTemperatures(slot) And DailyProfiles(profile).EndHour >= HourlyTemperatures(slot) Then
                                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = daySum * DailyProfiles(profile).HourlyFactors((slot - 1) Mod 24)
                                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) * ProfileGenerator._profileValues(slot)
                                    demandSum = demandSum + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0)
                                    Exit For


                                End If
                            End If
                        Next
                    Else
                        ' The hour is zeroed when its value is not above CoolingThreshold.
                        MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(Month(currentDate), currentDate.Day, (slot - 1) Mod 24, 0) = 0
                    End If
                Next

                ' Both day accumulators restart for the next day's 24 entries.
                temperatureSum = 0

                daySum = 0
            End If

            ' Same date step as in the heating pass.
            currentDate = DateAdd(StringTable2.chy(643530536), 1, currentDate)


            If Month(currentDate) = 2 And currentDate.Day = 29 Then
                currentDate = DateAdd(StringTable2.chy(643530536), 24, currentDate)

            End If
        Next

        ' The cooling total is recomputed from the whole array.
        demandSum = 0


        '-------------Summenberechnung des theoretischen Kaeltebedarfs----------------

        For monthIndex = 1 To 12
            For dayIndex = 1 To 31
                For hourIndex = 0 To 23
                    For partIndex = 0 To 3
                        demandSum = demandSum + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, partIndex)
                    Next
                Next
            Next
        Next

        '----------------------Skalierung auf den jeweiligen Jahresbedarf
        If MLastgangimport._loadProfiles(profileIndex).kaeltebedarf > 0 AndAlso demandSum > 0 Then
            ' Scales only when both the required and the computed totals are positive, so that
            ' neither side of the ratio is zero; afterwards part 0 sums to kaeltebedarf.
            scale = demandSum / MLastgangimport._loadProfiles(profileIndex).kaeltebedarf

            For monthIndex = 1 To 12
                For dayIndex = 1 To 31
                    For hourIndex = 0 To 23
                        MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) / scale
                    Next
                Next
            Next
        End If
        ' Adds the zero cooling base on valid calendar days, matching the heating step.
        For monthIndex = 1 To 12
            For dayIndex = 1 To 31
                If Utilities2.IsDayWithinMonth(dayIndex, monthIndex) Then
                    For hourIndex = 0 To 23
                        MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0) + coolingBase

                    Next
                End If
            Next
        Next

        ' Stores the cooling result in wertkaelte; werttrytemp then holds the same values.
        For monthIndex = 1 To 12
            For dayIndex = 1 To 31
                For hourIndex = 0 To 23
                    MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertkaelte(monthIndex, dayIndex, hourIndex, 0) = MLastgangimport._loadProfiles(MLastgangimport._loadIndex).werttrytemp(monthIndex, dayIndex, hourIndex, 0)
                Next
            Next
        Next

        ' Combines this profile into MWaerme.LoadTable part 0, adding the ht, mt, nt, ww and
        ' kaelte values when negativ is False and subtracting them when it is True.
        For monthIndex = 1 To 12
            For dayIndex = 1 To 31
                For hourIndex = 0 To 23
                    ' The value of negativ decides the branch; Case negativeFlag behaves as Case
                    ' True because negativeFlag is never changed.
                    Select Case MLastgangimport._loadProfiles(MLastgangimport._loadIndex).negativ
                        Case False
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizunght = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizunght + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizunght(monthIndex, dayIndex, hourIndex, 0)
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizungmt = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizungmt + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizungmt(monthIndex, dayIndex, hourIndex, 0)
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizungnt = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizungnt + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizungnt(monthIndex, dayIndex, hourIndex, 0)
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertww = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertww + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertww(monthIndex, dayIndex, hourIndex, 0)
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertkaelte = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertkaelte + MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertkaelte(monthIndex, dayIndex, hourIndex, 0)
                        Case negativeFlag
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizunght = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizunght - MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizunght(monthIndex, dayIndex, hourIndex, 0)
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizungmt = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizungmt - MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizungmt(monthIndex, dayIndex, hourIndex, 0)
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizungnt = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertheizungnt - MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertheizungnt(monthIndex, dayIndex, hourIndex, 0)
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertww = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertww - MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertww(monthIndex, dayIndex, hourIndex, 0)
                            MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertkaelte = MWaerme.LoadTable(monthIndex, dayIndex, hourIndex, 0).wertkaelte - MLastgangimport._loadProfiles(MLastgangimport._loadIndex).wertkaelte(monthIndex, dayIndex, hourIndex, 0)
                    End Select
                Next
            Next
        Next

        ' Called once the table has been updated with this profile.
        MSenken.OpenProfileEditor()
    End Sub

End Module
