' Loads one stored project, chosen by the integer li, from a SQLite database into the program's
' shared form state. LoadProject records li as the active run, runs one command and copies each
' returned row's columns by position into FormDataStore.State, FormDataStore.Parameters(0) and
' ProjectForm.Data. It multiplies a group of those values by Utilities2.Balance when the row's
' FallbackIndex differs from CatalogLoader.SelectedIndex. Once the rows are read, it runs a fixed
' series of loaders that fill other data sets and controls from that state, then sets the project
' label on the Hauptform form. Any exception stops the sequence at that point and is shown in a
' message box.
Imports System.Data.SQLite

Module ProjectLoader


    Sub Reset()


    End Sub

    Sub Release()


    End Sub

    ''' <summary>
    ''' Fills shared state for project li, which serves as the active run id, the key placed in the
    ''' command text, and the key passed to the count and storage loaders. Nothing is returned:
    ''' callers read the results from FormDataStore and ProjectForm, and a failure shows only as the
    ''' message box.
    ''' </summary>
    Sub LoadProject(ByVal li As Integer)
        Dim cn As New SQLiteConnection
        Dim cm As New SQLiteCommand
        ' These two State values are set before the connection opens, so they stay set even when
        ' opening or reading fails and the Catch ends the load.
        FormDataStore.State.ActiveRunId = li
        FormDataStore.State.IsValid = True


        Dim reader As SQLiteDataReader
        ' The connection string comes from Utilities2.TimeText; if cn.Open throws, no rows are
        ' read and none of the follow-up loaders run.
        cn.ConnectionString = Utilities2.TimeText

        Try
            cn.Open()
            cm.Connection = cn
            ' The command text is two StringTable2 entries with li converted by CStr between them;
            ' because every column below is read by ordinal, the result's column order must match
            ' these reads exactly.
            cm.CommandText = StringTable2.GetText(643467627) & CStr(li) & StringTable2.GetText(643507165)
            reader = cm.ExecuteReader()
            ' Every returned row is copied into the same single set of targets, so with several
            ' rows the last one wins; with none, the values already in FormDataStore and
            ' ProjectForm stay in place and all follow-up steps still run.
            Do While reader.Read() = True
                FormDataStore.State.DatabaseName = reader.GetString(0)
                FormDataStore.State.DatabasePath = reader.GetString(1)

                ' Decimal columns read into Single fields are narrowed by CSng to about seven
                ' significant digits, so 12.3456789 becomes roughly 12.34568; targets converted
                ' with CDbl keep more digits.
                FormDataStore.Parameters(0).FlowTemperature = CSng(reader.GetDecimal(2))
                FormDataStore.Parameters(0).ReturnTemperature = CSng(reader.GetDecimal(3))
                FormDataStore.Parameters(0).BoilerLevel1 = reader.GetInt32(4)
                FormDataStore.Parameters(0).BoilerLevel2 = reader.GetInt32(5)
                FormDataStore.Parameters(0).BoilerLevel3 = reader.GetInt32(6)
                FormDataStore.Parameters(0).BoilerLevel4 = reader.GetInt32(7)
                FormDataStore.Parameters(0).BoilerLevel5 = reader.GetInt32(8)
                FormDataStore.Parameters(0).BoilerLevel6 = reader.GetInt32(9)
                FormDataStore.Parameters(0).BoilerLoadPercent = CSng(reader.GetDecimal(10))
                FormDataStore.Parameters(0).ReserveCapacity = CSng(reader.GetDecimal(11))
                FormDataStore.Parameters(0).DhwShare = CSng(reader.GetDecimal(12))

                FormDataStore.Parameters(0).TargetTemperature = CDbl(reader.GetDecimal(15))
                FormDataStore.Parameters(0).SystemType = reader.GetInt32(16)
                FormDataStore.State.ManufacturerId = reader.GetInt32(18)

                FormDataStore.Parameters(0).StorageVolume = CSng(reader.GetDecimal(19))
                FormDataStore.Parameters(0).BufferVolume = CSng(reader.GetDecimal(20))

                FormDataStore.Parameters(0).ControlMode = reader.GetInt32(21)
                FormDataStore.Parameters(0).EnergyPrice = CDbl(reader.GetDecimal(22))
                FormDataStore.Parameters(0).BaseLoad = CDbl(reader.GetDecimal(23))
                ' CInt rounds the decimal to the nearest whole number, sending halves to the even
                ' neighbour, so 2.5 becomes 2 and 3.5 becomes 4.
                FormDataStore.Parameters(0).HeatPumpType = CInt(reader.GetDecimal(24))

                FormDataStore.State.SelectionA = reader.GetInt32(25)
                FormDataStore.State.SelectionB = reader.GetInt32(26)

                FormDataStore.Parameters(0).PeakPower = CSng(reader.GetDecimal(32))
                FormDataStore.Parameters(0).HeatingMode = reader.GetInt32(33)
                FormDataStore.Parameters(0).OutdoorTempOffset = CDbl(reader.GetDecimal(34))
                ' Each single-value array is re-created with one element (index 0) for every row
                ' before it is written, so any longer array held before the load is replaced.
                ReDim FormDataStore.Parameters(0).SeasonalFactors(0)
                FormDataStore.Parameters(0).SeasonalFactors(0) = (reader.GetDecimal(35))
                FormDataStore.Parameters(0).DesignLoad = (reader.GetDecimal(36))
                FormDataStore.Parameters(0).SimulationWeek = (reader.GetInt32(37))
                FormDataStore.Parameters(0).ScheduleMode = reader.GetInt32(38)

                FormDataStore.Parameters(0).SecondaryType = reader.GetInt32(43)
                ReDim FormDataStore.Parameters(0).MonthlyFactors(0)
                FormDataStore.Parameters(0).MonthlyFactors(0) = CDbl(reader.GetDecimal(44))
                FormDataStore.Parameters(0).ConsumerCount = (reader.GetInt32(45))

                FormDataStore.Parameters(0).GeneratorCount = reader.GetInt32(46)
                FormDataStore.Parameters(0).StorageCount = reader.GetInt32(47)
                FormDataStore.Parameters(0).ZoneCount = reader.GetInt32(48)
                FormDataStore.Parameters(0).UsageUnitsA = reader.GetInt32(49)
                FormDataStore.Parameters(0).UsageUnitsB = reader.GetInt32(50)
                FormDataStore.Parameters(0).UsageUnitsC = reader.GetInt32(51)
                FormDataStore.Parameters(0).ProjectName = reader.GetString(52)
                FormDataStore.Parameters(0).IsRenovation = CBool(reader.GetBoolean(53))
                FormDataStore.Parameters(0).EnergyUnitsA = reader.GetInt32(54)
                FormDataStore.Parameters(0).RunTimeSeconds = reader.GetInt32(55)
                FormDataStore.Parameters(0).EnergyUnitsB = reader.GetInt32(56)
                FormDataStore.Parameters(0).InsulationFactor = CSng(reader.GetDecimal(57))
                FormDataStore.Parameters(0).InsulationClass = reader.GetInt32(58)
                ' Columns 59 to 72, plus 80 and 133, fill ProjectForm.Data rather than
                ' FormDataStore, so code that needs these values must read them there.
                ProjectForm.Data.ProjectNumber = reader.GetString(59)
                ProjectForm.Data.Name = reader.GetString(60)
                ProjectForm.Data.Code = reader.GetString(61)
                ProjectForm.Data.[Alias] = reader.GetString(62)
                ProjectForm.Data.Address = reader.GetString(63)
                ProjectForm.Data.Location = reader.GetString(64)
                ProjectForm.Data.Owner = reader.GetString(65)
                ProjectForm.Data.Contact = reader.GetString(66)
                ProjectForm.Data.Phone = reader.GetString(67)
                ProjectForm.Data.Fax = reader.GetString(68)
                ProjectForm.Data.Email = reader.GetString(69)
                ProjectForm.Data.Website = reader.GetString(70)
                ProjectForm.Data.Notes = reader.GetString(71)
                ProjectForm.Data.Remarks = reader.GetString(72)
                FormDataStore.Parameters(0).EnablePumpA = CBool(reader.GetBoolean(73))
                FormDataStore.Parameters(0).EnablePumpB = CBool(reader.GetBoolean(74))
                FormDataStore.Parameters(0).EnablePumpC = CBool(reader.GetBoolean(75))
                FormDataStore.Parameters(0).EnablePumpD = CBool(reader.GetBoolean(76))
                FormDataStore.Parameters(0).EnablePumpE = reader.GetBoolean(77)
                FormDataStore.Parameters(0).StartDate = reader.GetDateTime(78)
                FormDataStore.Parameters(0).StartMonthIndex = reader.GetInt32(79)
                ProjectForm.Data.SpareA = reader.GetString(80)
                FormDataStore.Parameters(0).EnableAux1 = (reader.GetBoolean(81))

                FormDataStore.Parameters(0).HasSolarOverride = reader.GetBoolean(83)
                FormDataStore.Parameters(0).BoilerCount2 = reader.GetInt32(84)
                FormDataStore.Parameters(0).ElectricityFactor = reader.GetDouble(85)
                FormDataStore.Parameters(0).ElectricityFactorMin = reader.GetDouble(86)
                FormDataStore.Parameters(0).ElectricityFactorMax = reader.GetDouble(87)


                FormDataStore.Parameters(0).SpaceHeatingCount = reader.GetInt32(88)
                FormDataStore.Parameters(0).HotWaterCount = reader.GetInt32(89)

                FormDataStore.Parameters(0).LabelA = reader.GetString(90)
                FormDataStore.Parameters(0).LabelB = reader.GetString(91)
                FormDataStore.Parameters(0).LabelC = reader.GetString(92)
                ' UseGridCharge is set to False on every load and column 93 is skipped, so any
                ' value stored there has no effect; UseTariffA and column 102 follow the same
                ' pattern.
                FormDataStore.Parameters(0).UseGridCharge = False


                FormDataStore.Parameters(0).UseStorageCharge = reader.GetBoolean(94)
                FormDataStore.Parameters(0).YearSelection = reader.GetInt32(95)
                FormDataStore.Parameters(0).ShowYearSelector = reader.GetBoolean(96)
                FormDataStore.Parameters(0).InvertMonitoring = reader.GetBoolean(97)
                FormDataStore.Parameters(0).UseSmartMeter = reader.GetBoolean(98)
                FormDataStore.Parameters(0).RoomCount = reader.GetInt32(99)
                FormDataStore.Parameters(0).CounterCount = reader.GetInt32(100)
                FormDataStore.Parameters(0).StandbyLoss = reader.GetDouble(101)
                FormDataStore.Parameters(0).UseTariffA = False
                FormDataStore.Parameters(0).UseTariffB = reader.GetBoolean(103)
                FormDataStore.Parameters(0).UseTariffC = reader.GetBoolean(105)
                FormDataStore.Parameters(0).EnablePumpF = reader.GetBoolean(106)
                FormDataStore.Parameters(0).TariffRate = reader.GetDouble(107)
                FormDataStore.Parameters(0).TariffPeriods = reader.GetInt32(108)
                FormDataStore.Parameters(0).BaseTariff = reader.GetDouble(109)
                FormDataStore.Parameters(0).TextA = reader.GetString(110)
                FormDataStore.Parameters(0).TextB = reader.GetString(111)
                FormDataStore.Parameters(0).TextC = reader.GetString(112)
                FormDataStore.Parameters(0).PeakFactor = reader.GetDouble(113)
                FormDataStore.Parameters(0).OffPeakFactor = reader.GetDouble(114)
                FormDataStore.Parameters(0).MidPeakFactor = reader.GetDouble(115)
                FormDataStore.Parameters(0).ShoulderFactor = reader.GetDouble(116)
                FormDataStore.Parameters(0).EfficiencyFactor = reader.GetDouble(117)
                FormDataStore.Parameters(0).LossFactor = reader.GetDouble(118)
                FormDataStore.Parameters(0).ConversionFactor = reader.GetDouble(119)

                FormDataStore.Parameters(0).ReturnLossFactor = reader.GetDouble(120)
                FormDataStore.Parameters(0).AmbientDesignTemp = reader.GetDouble(121)
                FormDataStore.Parameters(0).CycleCountA = reader.GetInt32(122)
                FormDataStore.Parameters(0).CycleCountB = reader.GetInt32(123)
                FormDataStore.Parameters(0).CycleCountC = reader.GetInt32(124)
                FormDataStore.Parameters(0).AltFlowTemperature = CSng(reader.GetDecimal(125))
                FormDataStore.Parameters(0).AltReturnTemperature = CSng(reader.GetDecimal(126))
                FormDataStore.Parameters(0).UseAltTemperatures = reader.GetBoolean(127)

                FormDataStore.Parameters(0).UseHeatExchanger = reader.GetBoolean(128)
                FormDataStore.Parameters(0).HeatExchangerPower = reader.GetDouble(129)
                FormDataStore.Parameters(0).HeatExchangerArea = reader.GetDouble(130)
                FormDataStore.Parameters(0).HeatExchangerLoss = reader.GetDouble(131)
                FormDataStore.Parameters(0).UseBypass = reader.GetBoolean(132)
                ProjectForm.Data.SpareB = reader.GetString(133)

                FormDataStore.Parameters(0).FloorCount = reader.GetInt32(134)
                FormDataStore.Parameters(0).BypassCount = reader.GetInt32(135)
                FormDataStore.Parameters(0).BypassTemperature = CDbl(reader.GetDecimal(136))
                FormDataStore.Parameters(0).MinFlowTemperature = CDbl(reader.GetDecimal(137))
                FormDataStore.Parameters(0).MaxFlowTemperature = CDbl(reader.GetDecimal(138))
                FormDataStore.Parameters(0).UseCooling = reader.GetBoolean(139)
                FormDataStore.Parameters(0).CoolingLabel = reader.GetString(140)

                FormDataStore.Parameters(0).UseSummerMode = reader.GetBoolean(141)
                ReDim FormDataStore.Parameters(0).ZoneTemperaturesA(0)
                ReDim FormDataStore.Parameters(0).ZoneTemperaturesB(0)
                FormDataStore.Parameters(0).ZoneTemperaturesA(0) = CDbl(reader.GetDecimal(142))
                FormDataStore.Parameters(0).ZoneTemperaturesB(0) = CDbl(reader.GetDecimal(143))
                FormDataStore.Parameters(0).ZoneSelectionA = reader.GetInt32(144)
                FormDataStore.Parameters(0).ZoneSelectionB = reader.GetInt32(145)

                ReDim FormDataStore.Parameters(0).ZoneSetpointsA(0)
                ReDim FormDataStore.Parameters(0).ZoneSetpointsB(0)


                FormDataStore.Parameters(0).ZoneSetpointsA(0) = (reader.GetDecimal(146))
                FormDataStore.Parameters(0).ZoneSetpointsB(0) = (reader.GetDecimal(147))
                FormDataStore.Parameters(0).HeatPumpCountA = reader.GetInt32(148)
                FormDataStore.Parameters(0).HeatPumpCountB = reader.GetInt32(149)

                FormDataStore.Parameters(0).SeasonalScale = CDbl(reader.GetDecimal(150))
                FormDataStore.Parameters(0).UseHourlyLoad = reader.GetBoolean(151)
                FormDataStore.Parameters(0).UseSeasonalLoad = reader.GetBoolean(152)
                FormDataStore.Parameters(0).UseDailyLoad = reader.GetBoolean(153)

                ' OperatingHours gets 25 slots, 0 to 24; the loop fills slots 1 to 24 from columns
                ' 154 to 177 (slot i comes from column 153 + i), and column 178 is the next field
                ' read.
                ReDim FormDataStore.Parameters(0).OperatingHours(24)
                For i = 1 To 24
                    FormDataStore.Parameters(0).OperatingHours(i) = reader.GetInt32(153 + i)
                Next

                ' Slot 0 becomes a copy of slot 24, so lookups for hour 0 and hour 24 give the
                ' same value; this must come after the loop, which leaves slot 0 at its default.
                FormDataStore.Parameters(0).OperatingHours(0) = FormDataStore.Parameters(0).OperatingHours(24)

                FormDataStore.Parameters(0).OperatingHoursTotal = reader.GetInt32(178)
                FormDataStore.Parameters(0).HeatLossFactor = reader.GetDouble(179)
                FormDataStore.Parameters(0).UseAutoTune = reader.GetBoolean(180)
                FormDataStore.Parameters(0).TuningStep = reader.GetInt32(181)
                ' When DatabaseHelper.StageIndex is above 1, the TuningStep just read from column
                ' 181 is replaced with 2 for this load.
                If DatabaseHelper.StageIndex > 1 Then
                    FormDataStore.Parameters(0).TuningStep = 2
                End If
                FormDataStore.Parameters(0).TuningLimit = reader.GetInt32(182)
                FormDataStore.Parameters(0).TuningOffset = reader.GetInt32(183)
                FormDataStore.Parameters(0).UseManualTune = reader.GetBoolean(184)
                FormDataStore.Parameters(0).TuningIndex = reader.GetInt32(185)
                FormDataStore.Parameters(0).IsSolarActive = reader.GetBoolean(186)
                FormDataStore.Parameters(0).UseFallback = reader.GetBoolean(187)
                FormDataStore.Parameters(0).FallbackIndex = reader.GetInt32(188)
                FormDataStore.Parameters(0).UseBackupLoad = reader.GetBoolean(189)

                FormDataStore.Parameters(0).EnableBuffer = reader.GetBoolean(190)
                FormDataStore.Parameters(0).EnableStorage = reader.GetBoolean(191)

                FormDataStore.Parameters(0).StorageCapacity = reader.GetDouble(192)
                FormDataStore.Parameters(0).StorageLossRate = reader.GetDouble(193)
                FormDataStore.Parameters(0).ZoneLoad = reader.GetDouble(194)
                FormDataStore.Parameters(0).ZoneLoss = reader.GetDouble(195)
                FormDataStore.Parameters(0).ZoneGain = reader.GetDouble(196)
                FormDataStore.Parameters(0).ZoneDemand = reader.GetDouble(197)
                FormDataStore.Parameters(0).ZoneSupply = reader.GetDouble(198)
                FormDataStore.Parameters(0).ResultPath = reader.GetString(199)

                FormDataStore.Parameters(0).HasRangeA = reader.GetBoolean(200)
                FormDataStore.Parameters(0).HasRangeB = reader.GetBoolean(201)
                FormDataStore.Parameters(0).HasRangeC = reader.GetBoolean(202)
                FormDataStore.Parameters(0).HasRangeD = reader.GetBoolean(203)
                FormDataStore.Parameters(0).RangeAStart = reader.GetInt32(204)
                FormDataStore.Parameters(0).RangeAEnd = reader.GetInt32(205)
                FormDataStore.Parameters(0).RangeBStart = reader.GetInt32(206)
                FormDataStore.Parameters(0).RangeBEnd = reader.GetInt32(207)
                FormDataStore.Parameters(0).RangeCStart = reader.GetInt32(208)
                FormDataStore.Parameters(0).RangeCEnd = reader.GetInt32(209)

                ' ComputeRatio runs for each row before the comparison, so this row's
                ' FallbackIndex (column 188) is tested against whatever
                ' CatalogLoader.SelectedIndex holds after that call.
                CatalogLoader.ComputeRatio()
                If FormDataStore.Parameters(0).FallbackIndex <> CatalogLoader.SelectedIndex Then
                    ' When the indices differ, each field in this block is multiplied by
                    ' Utilities2.Balance; with Balance 0.5, for example, a FlowTemperature of 60
                    ' becomes 30. Fields outside the block keep their stored values, so any new
                    ' field that should scale must be added here.
                    FormDataStore.Parameters(0).FlowTemperature *= CSng(Utilities2.Balance)
                    FormDataStore.Parameters(0).ReturnTemperature *= CSng(Utilities2.Balance)

                    FormDataStore.Parameters(0).ReserveCapacity *= CSng(Utilities2.Balance)
                    FormDataStore.Parameters(0).StorageVolume *= CSng(Utilities2.Balance)

                    FormDataStore.Parameters(0).OutdoorTempOffset *= CDbl(Utilities2.Balance)
                    FormDataStore.Parameters(0).SeasonalFactors(0) *= CDbl(Utilities2.Balance)
                    FormDataStore.Parameters(0).MonthlyFactors(0) *= CDbl(Utilities2.Balance)

                    ' These two fields are multiplied and then rounded by CLng, which sends halves
                    ' to the even neighbour: 101 at Balance 0.5 gives 50.5, stored as 50.
                    FormDataStore.Parameters(0).RunTimeSeconds = CLng(FormDataStore.Parameters(0).RunTimeSeconds * Utilities2.Balance)
                    FormDataStore.Parameters(0).EnergyUnitsB = CLng(FormDataStore.Parameters(0).EnergyUnitsB * Utilities2.Balance)

                    FormDataStore.Parameters(0).PeakFactor *= CDbl(Utilities2.Balance)
                    FormDataStore.Parameters(0).OffPeakFactor *= CDbl(Utilities2.Balance)
                    FormDataStore.Parameters(0).MidPeakFactor *= CDbl(Utilities2.Balance)

                    FormDataStore.Parameters(0).AltFlowTemperature *= CSng(Utilities2.Balance)
                    FormDataStore.Parameters(0).AltReturnTemperature *= CSng(Utilities2.Balance)
                    FormDataStore.Parameters(0).HeatExchangerPower *= CDbl(Utilities2.Balance)
                    FormDataStore.Parameters(0).HeatExchangerArea *= CDbl(Utilities2.Balance)

                    FormDataStore.Parameters(0).MinFlowTemperature *= CDbl(Utilities2.Balance)
                    FormDataStore.Parameters(0).MaxFlowTemperature *= CDbl(Utilities2.Balance)

                    FormDataStore.Parameters(0).ZoneTemperaturesA(0) *= CDbl(Utilities2.Balance)
                    FormDataStore.Parameters(0).ZoneTemperaturesB(0) *= CDbl(Utilities2.Balance)

                    FormDataStore.Parameters(0).ZoneSetpointsA(0) *= CDbl(Utilities2.Balance)
                    FormDataStore.Parameters(0).ZoneSetpointsB(0) *= CDbl(Utilities2.Balance)

                End If


            Loop
            ' From here on no result rows are read; the steps below work from the values already
            ' copied into FormDataStore and ProjectForm, plus li.
            reader.Close()

            ' BoilerCount2 from column 84 acts as a trigger: any value of 0 or more makes
            ' DeleteStaleRecords run, and the field is then set to -1 in memory, so later checks
            ' of this field see -1.
            If FormDataStore.Parameters(0).BoilerCount2 > -1 Then
                PriceTable.DeleteStaleRecords()
                FormDataStore.Parameters(0).BoilerCount2 = -1
            End If

            ' li is passed here and again to LoadStorageUnitsFromDb below, so these loads use the
            ' same project key as the command above.
            SqliteDataSync.LoadCountsFromDatabase(li)
            ' SecondaryType, read from column 43 inside the loop, is replaced with 2 here, before
            ' the control and form loaders run, so the stored column value never reaches them.
            FormDataStore.Parameters(0).SecondaryType = 2
            ' The calls below run in a fixed order after all row values are in place; if one
            ' throws, the Catch skips every later call, including the form field load and the
            ' project label.
            ControlDefaults.InitializeControls()
            LoadProfile.MarkActiveHours()
            PriceTable.LoadRecords()

            Utilities.StartAnlagen()
            CashflowLoader.Load()
            HeatStorageService.LoadStorageUnitsFromDb(li)
            ' ManufacturerId comes from column 18 of the last row read.
            ManufacturerList.LoadManufacturerList(FormDataStore.State.ManufacturerId)
            WindowsApplication1.CALDEFEN_Anlagen.LoadPortfolio()
            WindowsApplication1.CALDEFEN_Waermepumpe.LoadPumpsFromDatabase()
            ' LoadFormFields comes after the loaders above in this sequence; moving it earlier
            ' would run it before those data sets are loaded.
            FormDataStore.LoadFormFields()
            PriceTable.PopulateListView()
            FormValidation.ApplyDisplayState(False)

            ' The label text joins two StringTable2 entries with DatabaseName and DatabasePath,
            ' taken from columns 0 and 1.
            ApplicationHost.GetForms().Hauptform.ProjectLabel.Text = StringTable2.GetText(643465484) & FormDataStore.State.DatabaseName & StringTable2.GetText(643529776) & FormDataStore.State.DatabasePath
            Reset()

        Catch ex As Exception
            ' The exception message is the only report of failure; fields already assigned stay as
            ' they were set, with no rollback.
            MessageBox.Show(ex.Message)
            cn.Close()
        End Try
        ' This Close runs after the Try on both the normal and the error path, so the connection
        ' is released even when loading stopped early.
        cn.Close()

    End Sub
End Module
