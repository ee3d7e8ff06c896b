''' <summary>
''' Holds the shared run state and the per-plant simulation parameters, moves the default plant's
''' values between the main form and Parameters(0), and writes them to an SQLite database.
''' LoadFormFields fills the form from Parameters(0). ReadFormAll validates the edited controls and
''' copies them back, and SaveInputsToDatabase calls it first so that the stored record matches the
''' screen. A save writes one main statement, then one row per price record through SaveResultRows,
''' then, unless told to skip, several detail tables kept by other modules. InitializeArrays sizes
''' Parameters to one slot per plant, copies plant 0 into each slot and builds an hourly
''' availability profile from quarter-hour ranges.
''' </summary>
Module FormDataStore
    ''' <summary>
    ''' Run-wide values shared through the single State field. SaveInputsToDatabase and
    ''' SaveResultRows clear IsValid when a database statement fails, and ActiveRunId is the key
    ''' handed to the pump save.
    ''' </summary>
    Structure RuntimeState
        Dim ActiveRunId As Integer
        Dim DatabasePath As String
        Dim DatabaseName As String
        Dim IsValid As Boolean
        Dim StepCountA As Integer
        Dim StepCountB As Integer
        Dim StepCountC As Integer
        Dim ManufacturerId As Integer
        Dim SelectionA, SelectionB As Integer
        Dim RecordId As Integer
        Dim Credits, Overruns As Integer
        Dim ActiveId As Integer
        Dim CategoryCode As Integer
        Dim OwnerId As Integer
    End Structure
    ''' <summary>
    ''' The one instance of RuntimeState that every module in the run reads and writes.
    ''' </summary>
    Public State As RuntimeState
#Region "Wasserzapfung"
    ''' <summary>
    ''' Inputs and results of one plant; Parameters holds one of these per plant, and index 0 is the
    ''' default plant that the form edits. Assigning one element to another copies the scalar
    ''' fields, but each array field afterwards refers to the same array in both.
    ''' </summary>
    Structure SimulationParameters
        ''' <summary>
        ''' Kept in the plant's own scale. When the selected catalog entry is active, the form shows
        ''' these values multiplied by 100 and ReadFormValues divides them by 100 again, so 0.55
        ''' appears as 55.
        ''' </summary>
        Dim FlowTemperature, ReturnTemperature, AltFlowTemperature, AltReturnTemperature As Single
        ''' <summary>
        ''' Set by InitializeArrays from either the Alt pair or the plain pair, depending on
        ''' UseAltTemperatures.
        ''' </summary>
        Dim ActiveFlowTemperature As Single
        Dim ActiveReturnTemperature As Single
        Dim HeatLoadFactor As Single
        Dim CoolingFactor As Single
        Dim UseAltTemperatures As Boolean
        Dim MinimumTemperature, MaximumTemperature As Single
        ''' <summary>
        ''' Six Byte levels used in pairs (1/2, 3/4, 5/6). The form ticks a pair's check box when
        ''' both values are equal. ReadFormValues fills them by implicit conversion of combo box
        ''' text, so that text must be a whole number from 0 to 255.
        ''' </summary>
        Dim BoilerLevel1, BoilerLevel2, BoilerLevel3, BoilerLevel4, BoilerLevel5, BoilerLevel6 As Byte
        Dim WeekdayFlags(), HourFlags(), MonthFlags() As Boolean
        Dim UseBoiler1, UseBoiler2, UseBoiler3 As Boolean
        ''' <summary>
        ''' BoilerLoadPercent and DhwShare are kept as fractions and shown as percent: 0.3 is
        ''' displayed as 30 and read back as 30 / 100.
        ''' </summary>
        Dim BoilerLoadPercent, ReserveCapacity, DhwShare, StorageVolume, BufferVolume As Single
        Dim TargetTemperature As Double
        Dim SupplyPressure, DemandFactor As Double
        Dim SystemType As Integer
        Dim ElectricPowerKw, ThermalPowerKw As Double
        Dim ControlMode As Integer
        Dim EnergyPrice, FeedInPrice, BaseLoad As Double
        ''' <summary>
        ''' ScheduleMode takes 0, 1 or 2, matching RadioButton11, ScheduleMode1CheckBox and
        ''' FirstRadioButton on the form.
        ''' </summary>
        Dim HeatPumpType, ScheduleMode As Integer
        Dim PeakPower As Single
        Dim StartDate As Date
        ''' <summary>
        ''' HeatingMode is 0, 1 or 2, chosen by which of three schedule check boxes is ticked; 2 is
        ''' also the result when neither of the first two is ticked.
        ''' </summary>
        Dim HeatingMode As Integer
        Dim OutdoorTempOffset As Double
        Dim SeasonalFactors() As Double
        Dim MonthlyFactors() As Double
        Dim DesignLoad As Double
        Dim SimulationWeek As Integer
        Dim SecondaryType As Integer
        Dim ConsumerCount As Integer
        Dim GeneratorCount As Integer
        Dim StorageCount As Integer
        Dim ZoneCount As Integer
        Dim UsageUnitsA As Long
        Dim UsageUnitsB As Long
        Dim UsageUnitsC As Long
        Dim ProjectName As String
        Dim IsRenovation As Boolean
        Dim EnergyUnitsA As Long
        Dim RunTimeSeconds As Long
        Dim EnergyUnitsB As Long
        Dim InsulationFactor As Single
        Dim InsulationClass As Integer
        Dim EnablePumpA As Boolean
        Dim EnablePumpB As Boolean
        Dim EnablePumpC As Boolean
        Dim EnablePumpD As Boolean
        Dim EnablePumpE As Boolean
        Dim EnablePumpF As Boolean
        ''' <summary>
        ''' One-based index for the form's ComboBox1. The form selects StartMonthIndex - 1, so 0
        ''' clears the selection.
        ''' </summary>
        Dim StartMonthIndex As Integer
        Dim EnableAux1 As Boolean
        Dim EnableAux2 As Boolean
        Dim EnableAux3 As Boolean
        Dim EnableAux4 As Boolean
        Dim HasSolarOverride As Boolean
        Dim BoilerCount2 As Integer
        ''' <summary>
        ''' Shown through trackBar1 as (factor - 1) * 1000, so 1.25 maps to position 250, and
        ''' ReadFormOptions turns that back into 250 / 1000 + 1 = 1.25.
        ''' </summary>
        Dim ElectricityFactor As Double
        Dim ElectricityFactorMin, ElectricityFactorMax As Double
        Dim SpaceHeatingCount, HotWaterCount As Integer
        Dim LabelA, LabelB As String
        Dim LabelC As String
        Dim UseGridCharge, UseStorageCharge As Boolean
        Dim UseDemandResponse As Boolean
        ''' <summary>
        ''' Year picked in the long-term data combo; the value 9999 makes SelectYearItem use the
        ''' year of StartDate instead.
        ''' </summary>
        Dim YearSelection As Integer
        Dim ShowYearSelector As Boolean
        Dim InvertMonitoring As Boolean
        Dim UseSmartMeter As Boolean
        Dim RoomCount As Integer
        Dim FloorCount As Integer
        Dim CounterReadingsA() As Long
        Dim CounterReadingsB() As Long
        Dim CounterCount As Integer
        Dim StandbyLoss As Double
        Dim UseTariffA As Boolean
        Dim UseTariffB As Boolean
        Dim UseTariffC As Boolean
        Dim TariffRate As Double
        Dim TariffPeriods As Integer
        Dim BaseTariff As Double
        Dim TextA, TextB, TextC As String
        Dim PeakFactor, OffPeakFactor, MidPeakFactor As Double
        Dim ShoulderFactor As Double
        Dim EfficiencyFactor, LossFactor, ConversionFactor As Double
        Dim ReturnLossFactor, AmbientDesignTemp As Double
        Dim CycleCountA, CycleCountB, CycleCountC As Long
        Dim UseHeatExchanger As Boolean
        Dim HeatExchangerPower, HeatExchangerArea, HeatExchangerLoss As Double
        Dim UseBypass As Boolean
        Dim BypassFlow, BypassLoss As Double
        Dim BypassFactor As Double
        Dim BypassCount As Integer
        Dim BypassTemperature, MinFlowTemperature, MaxFlowTemperature As Double
        Dim UseCooling As Boolean
        Dim CoolingLabel As String
        Dim UseSummerMode As Boolean
        ''' <summary>
        ''' Only element 0 of the zone temperature and setpoint arrays is shown, read or saved in
        ''' this module.
        ''' </summary>
        Dim ZoneTemperaturesA() As Double
        Dim ZoneTemperaturesB() As Double
        ''' <summary>
        ''' One-based selections for the two unit combo boxes, stored as SelectedIndex + 1.
        ''' </summary>
        Dim ZoneSelectionA, ZoneSelectionB As Integer
        Dim ZoneSetpointsA() As Double
        Dim ZoneSetpointsB() As Double
        Dim HeatPumpCountA, HeatPumpCountB As Integer
        Dim CoefficientsA(), CoefficientsB() As Single
        Dim IterationCount, RepetitionCount As Integer
        Dim SeasonalScale As Double
        Dim HourlyLoads() As Double
        Dim PeakLoad As Double
        Dim UseHourlyLoad, UseSeasonalLoad As Boolean
        Dim UseDailyLoad As Boolean
        ''' <summary>
        ''' The save writes elements 1 through 24, so the array must have at least 25 elements
        ''' before SaveInputsToDatabase runs.
        ''' </summary>
        Dim OperatingHours() As Integer
        Dim OperatingHoursTotal As Integer
        Dim HeatLossFactor As Double
        Dim UseAutoTune As Boolean
        Dim TuningStep, TuningLimit, TuningOffset As Integer
        Dim UseManualTune As Boolean
        Dim TuningIndex As Integer
        Dim UseFallback, IsSolarActive As Boolean
        Dim FallbackIndex As Integer
        Dim UseBackup As Boolean
        Dim BackupShare As Single
        Dim BackupPower As Double
        Dim UseBackupPower As Boolean
        Dim UseBackupLoad As Boolean
        Dim EnableBuffer As Boolean
        Dim EnableStorage As Boolean
        Dim StorageCapacity As Double
        ''' <summary>
        ''' Kept as a fraction and edited as a percent, like DhwShare.
        ''' </summary>
        Dim StorageLossRate As Double
        Dim StorageStateIndex As Integer
        Dim ZoneModels() As HeatStorageService.StorageUnit
        Dim ZoneLoad As Double
        Dim ZoneLoss As Double
        Dim ZoneGain As Double
        Dim ZoneDemand As Double
        Dim ZoneSupply As Double
        Dim ResultPath As String
        Dim ResultSeriesA() As Double
        Dim ResultSeriesB() As Double
        Dim ResultSeriesC() As Double
        Dim ResultSeriesD() As Double
        Dim ResultSeriesE() As Double
        Dim ResultSeriesF() As Double
        Dim ResultSeriesG() As Double
        Dim ResultSeriesH() As Double
        Dim ResultSeriesI() As Double
        Dim HasRangeA As Boolean
        Dim HasRangeB As Boolean
        Dim HasRangeC As Boolean
        Dim HasRangeD As Boolean
        ''' <summary>
        ''' Bounds of up to three blocked spans of quarter-hour slots in a day (1 to 96).
        ''' InitializeArrays blocks slots Start + 1 through End of each span.
        ''' </summary>
        Dim RangeAStart, RangeAEnd, RangeBStart, RangeBEnd, RangeCStart, RangeCEnd As Integer
        ''' <summary>
        ''' Hourly availability from 0 to 1. InitializeArrays rebuilds it with 8761 elements so that
        ''' hours 1 to 8760 can be indexed directly.
        ''' </summary>
        Dim WeeklyProfile() As Single
        Dim BasePriceMode, DemandPriceMode As Integer
        Dim TariffHigh(), TariffLow() As Double
        Dim PriceDetailsEnabled As Boolean
        Dim FirstRate, SecondRate As Double
        Dim FirstOption, SecondOption As Boolean
        Dim CustomText As String
        Dim InterestRate As Double
        Dim OwnFunds As Long
        Dim LoanTermMonths As Integer
        Dim FromYearIndex, ToYearIndex As Integer
        Dim SortEnabled As Boolean
        Dim IsPackageTransfer As Boolean
        Dim RemainingExternalCost As Double
        Dim SupplyFlag1, SupplyFlag2, SupplyFlag3 As Boolean
        Dim AllowSubsidyCategory1, AllowSubsidyCategory2 As Boolean
        Dim PriceIncreaseFactor As Double
        Dim StorageMode As Integer
        Dim MaxVariants As Integer
        Dim TargetPower As Double
        Dim ObservationYears As Integer
        Dim ExtraEnabled As Boolean
        Dim ExtraValues() As Double
        Dim HeatingCorrection, HotWaterCorrection As Double
        Dim InterestFactor As Double
        Dim HasFunding, FundingApproved As Boolean
        Dim FundingRate As Double
        Dim ShowGoodie, IsActive As Boolean
        Dim GoodieValue As Double
        Dim FeedInShare As Double
        Dim FeedInYears As Integer
        Dim ShowConsumption, ShowGeneration As Boolean
        Dim mdTarifzone As Integer
        Dim StepSize As Integer
        Dim Level As Integer
    End Structure
    ''' <summary>
    ''' Starts with the default plant only; InitializeArrays grows it to one element per plant and
    ''' keeps the existing entries.
    ''' </summary>
    Public Parameters(0) As SimulationParameters
#End Region
    ''' <summary>
    ''' ReadFormOptions sets SelectedYear to the year of the start date picker, and
    ''' ComputeHourOffset sets HourOffset.
    ''' </summary>
    Public CurrentYear, SelectedYear, HourOffset As Integer
#Region "Konfiguration"
    ''' <summary>
    ''' Copies Parameters(0) and the selected catalog entry into the main form's controls.
    ''' ReadFormAll does the reverse, so every value scaled here must be scaled back there.
    ''' </summary>
    Public Sub LoadFormFields()
        Dim mainForm As WindowsApplication1.Hauptform = ApplicationHost.GetForms().Hauptform
        ' The selected catalog entry's IsActive flag picks both the scale and the unit text.
        ' Inactive entries show raw temperatures with the entry's Name; active ones show values
        ' times 100 with its Unit.
        With mainForm
            ' Registerkarte Allgemein
            If Not CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive Then
                .TextBox17().Text = Format(Parameters(0).FlowTemperature, StringTable2.chy(643499740))
                .TextBox18().Text = Format(Parameters(0).ReturnTemperature, StringTable2.chy(643499740))
                .Label1006().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499755)
                .Label25().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499755)
            Else
                .TextBox17().Text = Format(Parameters(0).FlowTemperature * 100, StringTable2.chy(643499764))
                .TextBox18().Text = Format(Parameters(0).ReturnTemperature * 100, StringTable2.chy(643499764))
                .Label1006().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643499755)
                .Label25().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643499755)
            End If
            .TextBox6().Text = Parameters(0).DhwShare * 100
            Dim cbx As ComboBox = .CountryComboBox() 'LF_Groesse
            ' The unit lists are filled only on the first load, so later calls keep the existing
            ' two items and only move the selection.
            If cbx.Items.Count = 0 Then
                cbx.Items.Clear()
                cbx.Items.Add(ColumnLabels.FirstUnits(FormTextLoader.StepCounter))
                cbx.Items.Add(ColumnLabels.SecondUnits(FormTextLoader.StepCounter))
            End If
            ' Converts the one-based stored choice to a zero-based index. A stored 0 gives -1,
            ' which leaves the box without a selection; a value above 2 would point past the two
            ' items and the assignment would throw.
            cbx.SelectedIndex = Parameters(0).ZoneSelectionA - 1
            cbx = Nothing
            .SearchTextBox2().Text = Format(Parameters(0).ZoneTemperaturesA(0), StringTable2.chy(643499731)) ' LF_spez_Last 
            .CountryLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name 'LF_einheit
            Dim cbx2 As ComboBox = .CityComboBox() ' VF_Groesse
            If cbx2.Items.Count = 0 Then
                cbx2.Items.Clear()
                cbx2.Items.Add(ColumnLabels.FirstUnits(FormTextLoader.StepCounter))
                cbx2.Items.Add(ColumnLabels.SecondUnits(FormTextLoader.StepCounter))
            End If
            cbx2.SelectedIndex = Parameters(0).ZoneSelectionB - 1
            cbx2 = Nothing
            .ZipTextBox().Text = Format(Parameters(0).ZoneTemperaturesB(0), StringTable2.chy(643499731)) ' LF_spez_Last 
            .CityLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499714)
            PriceConfigurator.BuildSummaryText()
            ' Registerkarte 2, Tab-Pages
            .ComboBox1().Text = Parameters(0).BoilerLevel1 'VGR
            .ComboBox2().Text = Parameters(0).BoilerLevel2
            .ComboBox3().Text = Parameters(0).BoilerLevel3 'RLT
            .ComboBox4().Text = Parameters(0).BoilerLevel4
            .ComboBox5().Text = Parameters(0).BoilerLevel5 'WW
            .ComboBox6().Text = Parameters(0).BoilerLevel6
            ' A pair of equal levels is shown as a ticked check box. ReadFormValues stores these
            ' ticks as UseBoiler1 to UseBoiler3, so those flags come from this comparison and not
            ' from their own stored fields.
            If Parameters(0).BoilerLevel1 = Parameters(0).BoilerLevel2 Then
                .CheckBox32().Checked = True
            Else
                .CheckBox32().Checked = False
            End If
            If Parameters(0).BoilerLevel3 = Parameters(0).BoilerLevel4 Then
                .CheckBox2().Checked = True
            Else
                .CheckBox2().Checked = False
            End If
            If Parameters(0).BoilerLevel5 = Parameters(0).BoilerLevel6 Then
                .CheckBox1().Checked = True
            Else
                .CheckBox1().Checked = False
            End If
            .TextBox5().Text = Parameters(0).BoilerLoadPercent * 100
            .DescriptionTextBox().Text = Parameters(0).EnergyPrice 'out_Pbel_ww_nbe
            ' These four text boxes are disabled on every load, and nothing in this module enables
            ' them again.
            .TextBox21().Enabled = False
            .PasswordTextBox().Enabled = False
            .TextBox26().Enabled = False
            .TextBox27().Enabled = False
            ' Only the control matching the mode is ticked; a value outside 0 to 2 leaves all
            ' three controls as they were.
            Select Case Parameters(0).ScheduleMode   ' Brennwertbetrieb
                Case 0
                    .RadioButton11().Checked = True
                    .ScheduleMode1CheckBox().Checked = False
                    .FirstRadioButton().Checked = False
                Case 1
                    .ScheduleMode1CheckBox().Checked = True
                    .FirstRadioButton().Checked = False
                Case 2
                    .FirstRadioButton().Checked = True
            End Select
            ' Panel2 follows FirstRadioButton, so its inputs can be used only when schedule mode 2
            ' is chosen.
            .Panel2().Enabled = .FirstRadioButton().Checked
            HeatStorageService.RefreshStorageListView(False)
            PriceHelper.UpdatePriceLabel()
            .TextBox12().Text = Parameters(0).BaseTariff ' Dauerlast
            ' GroupBox1 is locked only when IsSolarActive and HasSolarOverride are both true.
            If Parameters(0).IsSolarActive And Parameters(0).HasSolarOverride Then
                ApplicationHost.GetForms().Hauptform.GroupBox1().Enabled = False 'Feiertag_aufteilen
            Else
                ApplicationHost.GetForms().Hauptform.GroupBox1().Enabled = True 'Feiertag_aufteilen
            End If
            ' The picker must hold StartDate before UpdateControlsForYear runs at the end of this
            ' method, because that call reads the picker and not the parameter.
            ApplicationHost.GetForms().Hauptform.dateTimePicker1().Value = Parameters(0).StartDate 'Startzeitpunkt_DateTimePicker
            .SecondCheckBox().Checked = Parameters(0).ShowYearSelector 'wahl_Uebertragung_Langzeitdaten_CheckBox
            ApplicationHost.GetForms().Hauptform.Label3().Visible = Parameters(0).ShowYearSelector 'langzeitdaten_gruppebox
            ApplicationHost.GetForms().Hauptform.ComboBox2().Visible = Parameters(0).ShowYearSelector 'Uebertragung_Langzeitdaten_ComboBox
            ' The year list is built once, from 2002 up to the current year, and SelectYearItem
            ' relies on item i holding the year 2002 + i.
            If .ComboBox2().Items.Count = 0 Then
                For yearValue As Integer = 2002 To Year(Now)
                    .ComboBox2().Items.Add(CStr(yearValue))
                Next
            End If
            ' Must follow the filling above, since SelectYearItem returns at once on an empty
            ' list.
            SelectYearItem()
            ' Same one-based to zero-based shift as the unit combo boxes.
            ApplicationHost.GetForms().Hauptform.ComboBox1().SelectedIndex = Parameters(0).StartMonthIndex - 1 'Zeitschrittweite
            DatabaseUpdater.RefreshListView()
            ' HeatingMode 0, 1 and 2 each tick one of three check boxes; ReadFormOptions reads
            ' them back in the same order.
            Select Case Parameters(0).HeatingMode  'Winterzeitjahr
                Case 0
                    .ScheduleFromRecordsCheckBox().Checked = True
                Case 1
                    .DefaultScheduleCheckBox().Checked = True
                Case 2
                    .NoScheduleCheckBox().Checked = True
            End Select
            .BufferCheckBox().Checked = Parameters(0).EnableBuffer
            .StorageCheckBox().Checked = Parameters(0).EnableStorage
            .TextBox1().Text = Parameters(0).StorageCapacity
            .StorageLossRateTextBox().Text = Parameters(0).StorageLossRate * 100
            ' Both branches write the entry's Name here, unlike the temperature units, where
            ' IsActive chooses Unit.
            If Not CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive Then
                .Label3().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            Else
                .Label3().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            End If
            .Button21().Visible = False
            ' DateTimePicker2 always starts at the current time rather than at a stored value.
            .DateTimePicker2().Value = Now
            .TextBox33().Text = Parameters(0).RunTimeSeconds
            .Label65().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .GridChargeCheckBox().Checked = Parameters(0).UseGridCharge
            .TariffACheckBox().Checked = Parameters(0).UseTariffA
            .CheckBox1().Checked = Parameters(0).UseTariffC
            .StorageChargeCheckBox().Checked = Parameters(0).UseStorageCharge
            ' The check box shows the inverse of InvertMonitoring, so a ticked box stands for
            ' False.
            .MonitoringCheckBox().Checked = Not Parameters(0).InvertMonitoring
            .ShowHiddenCheckBox().Checked = Parameters(0).UseSummerMode
            If Not CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive Then
                ' The same IsActive scaling as the flow and return temperatures above, applied to
                ' the minimum and maximum flow temperatures.
                .TextBox4().Text = Format(Parameters(0).MinFlowTemperature, StringTable2.chy(643499700))  'VF_Zp
                .TextBox3().Text = Format(Parameters(0).MaxFlowTemperature, StringTable2.chy(643499700))  'RL_Zp
                .label6().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499755)   'VF_Zp_Einheit
                .MaxFlowTemperatureUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499755)    'RL_Zp_Einheit
            Else
                .TextBox4().Text = Format(Parameters(0).MinFlowTemperature * 100, StringTable2.chy(643499700))  'VF_Zp
                .TextBox3().Text = Format(Parameters(0).MaxFlowTemperature * 100, StringTable2.chy(643499700))  'RL_Zp
                .label6().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643499755)   'VF_Zp_Einheit
                .MaxFlowTemperatureUnitLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643499755)    'RL_Zp_Einheit
            End If
            ' Assigning a position outside the track bar's Minimum to Maximum throws, so
            ' ElectricityFactor must map into that range. The label shows the position divided by
            ' 10, so 250 appears as 25.
            .trackBar1().Value = (Parameters(0).ElectricityFactor - 1) * 1000
            .label32().Text = Format(.trackBar1().Value / 10, StringTable2.chy(643515915))
            .TariffBCheckBox().Checked = Parameters(0).UseTariffB
            DefaultTexts.ApplyText()
            ' Passes the picker's value, set from StartDate above, so that the year-dependent
            ' controls match the loaded plant.
            UpdateControlsForYear(ApplicationHost.GetForms().Hauptform.dateTimePicker1().Value)
            HeatPumpGridLoader.LoadOverview()
        End With
    End Sub
    ''' <summary>
    ''' Copies the general-tab controls back into Parameters(0), but only when ValidateInputs(False)
    ''' succeeds. On failure nothing is changed and IsLoaded keeps its value.
    ''' </summary>
    Public Sub ReadFormValues()
        If FormValidation.ValidateInputs(False) Then
            Dim mainForm As WindowsApplication1.Hauptform = ApplicationHost.GetForms().Hauptform
            With mainForm
                ' Registerkarte Allgemein
                ' TPs
                Parameters(0).ZoneSelectionA = .CountryComboBox().SelectedIndex + 1
                ' Adds 1 to undo the shift made in LoadFormFields, so a box with no selection (-1)
                ' is stored as 0.
                Parameters(0).ZoneSelectionB = .CityComboBox().SelectedIndex + 1
                Parameters(0).ZoneTemperaturesA(0) = CSng(.SearchTextBox2().Text)
                Parameters(0).ZoneTemperaturesB(0) = CSng(.ZipTextBox().Text)
                'Temp
                If Not CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive Then
                    Parameters(0).FlowTemperature = CSng(.TextBox17().Text)
                    Parameters(0).ReturnTemperature = CSng(.TextBox18().Text)
                Else
                    ' Dividing a control's Text by 100 makes Visual Basic convert the string to a
                    ' number in the current culture before dividing, which returns the values
                    ' shown times 100 to their stored scale.
                    Parameters(0).FlowTemperature = .TextBox17().Text / 100
                    Parameters(0).ReturnTemperature = .TextBox18().Text / 100
                End If
                Parameters(0).DhwShare = .TextBox6().Text / 100
                ' Registerkarte 2, Tab-Pages
                Parameters(0).BoilerLevel1 = .ComboBox1().Text 'VGR
                Parameters(0).BoilerLevel2 = .ComboBox2().Text
                Parameters(0).BoilerLevel3 = .ComboBox3().Text 'RLT
                Parameters(0).BoilerLevel4 = .ComboBox4().Text
                Parameters(0).BoilerLevel5 = .ComboBox5().Text 'WW
                Parameters(0).BoilerLevel6 = .ComboBox6().Text
                ' LoadFormFields set these ticks from whether each level pair is equal, unless the
                ' user has changed them since.
                Parameters(0).UseBoiler1 = .CheckBox32().Checked
                Parameters(0).UseBoiler2 = .CheckBox2().Checked
                Parameters(0).UseBoiler3 = .CheckBox1().Checked
                Parameters(0).BoilerLoadPercent = .TextBox5().Text / 100
            End With
            ' Runs after the boiler levels and load share are stored. IsLoaded then records that
            ' the form has been read, and SaveInputsToDatabase clears it again at its end.
            LoadProfile.MarkActiveHours()
            Utilities2.IsLoaded = True
        End If
    End Sub
    ''' <summary>
    ''' Has no body; ReadFormAll calls it between the two reads.
    ''' </summary>
    Public Sub Noop()
    End Sub
    ''' <summary>
    ''' Copies the option-tab controls into Parameters(0), but only when ValidateOptions(True)
    ''' succeeds.
    ''' </summary>
    Public Sub ReadFormOptions()
        If FormValidation.ValidateOptions(True) Then
            Parameters(0).EnablePumpA = ApplicationHost.GetForms().Hauptform.CheckBox5().Checked
            Parameters(0).EnablePumpB = ApplicationHost.GetForms().Hauptform.checkBox4().Checked
            Parameters(0).EnablePumpC = ApplicationHost.GetForms().Hauptform.CheckBox3().Checked
            Parameters(0).EnablePumpD = ApplicationHost.GetForms().Hauptform.CheckBox2().Checked
            Parameters(0).EnablePumpE = ApplicationHost.GetForms().Hauptform.checkBox12().Checked
            With ApplicationHost.GetForms().Hauptform
                ' The first ticked box of the first two wins, and any other state gives 2.
                If .ScheduleFromRecordsCheckBox().Checked Then
                    Parameters(0).HeatingMode = 0
                ElseIf .DefaultScheduleCheckBox().Checked Then
                    Parameters(0).HeatingMode = 1
                Else
                    Parameters(0).HeatingMode = 2
                End If
                Parameters(0).EnableBuffer = .BufferCheckBox().Checked
                Parameters(0).EnableStorage = .StorageCheckBox().Checked
                ' StorageCapacity is taken from the text as it is, while the loss rate is divided
                ' by 100, matching how LoadFormFields shows the two values.
                Parameters(0).StorageCapacity = .TextBox1().Text
                Parameters(0).StorageLossRate = .StorageLossRateTextBox().Text / 100
            End With
            Parameters(0).StartDate = ApplicationHost.GetForms().Hauptform.dateTimePicker1().Value
            Parameters(0).StartMonthIndex = ApplicationHost.GetForms().Hauptform.ComboBox1().SelectedIndex + 1    'Zeitschrittweite
            SelectedYear = ApplicationHost.GetForms().Hauptform.dateTimePicker1().Value.Year
            ' SelectedItem holds the year as text and is converted implicitly to Integer; when
            ' nothing is selected it becomes 0.
            Parameters(0).YearSelection = ApplicationHost.GetForms().Hauptform.ComboBox2().SelectedItem
            Parameters(0).ShowYearSelector = ApplicationHost.GetForms().Hauptform.SecondCheckBox().Checked
            ' The three checks run in turn, so when several controls are ticked the last one
            ' (FirstRadioButton) wins. When none is ticked, ScheduleMode keeps its earlier value.
            If ApplicationHost.GetForms().Hauptform.RadioButton11().Checked Then
                Parameters(0).ScheduleMode = 0
            End If
            If ApplicationHost.GetForms().Hauptform.ScheduleMode1CheckBox().Checked Then
                Parameters(0).ScheduleMode = 1
            End If
            If ApplicationHost.GetForms().Hauptform.FirstRadioButton().Checked Then
                Parameters(0).ScheduleMode = 2
            End If
            ' The text is converted implicitly to Long, so it must hold a whole number or the
            ' conversion throws.
            Parameters(0).RunTimeSeconds = ApplicationHost.GetForms().Hauptform.TextBox33().Text
            Parameters(0).ElectricityFactor = ApplicationHost.GetForms().Hauptform.trackBar1().Value / 1000 + 1
            Utilities2.IsLoaded = True
        End If
    End Sub
    ''' <summary>
    ''' Reads the values first, then the options. Each step checks its own validation, so one can
    ''' succeed while the other leaves its part of Parameters(0) untouched.
    ''' </summary>
    Public Sub ReadFormAll()
        ReadFormValues()
        Noop()
        ReadFormOptions()
    End Sub
#End Region
#Region "Speicher"
    ''' <summary>
    ''' Saves plant plantIndex. It reads the form, writes the main parameter statement, the price
    ''' rows and the plant data, then, unless skipDetails is True, the counts, storage units,
    ''' profile, record and pump data. The progress bar goes up by one per stage and reaches 5 on
    ''' both paths before it is hidden.
    ''' </summary>
    Public Sub SaveInputsToDatabase(ByVal plantIndex As Integer, ByVal skipDetails As Boolean)
        Dim connection As New System.Data.SQLite.SQLiteConnection
        Dim command As New System.Data.SQLite.SQLiteCommand
        ' Lets pending window messages run before the form is switched off and the progress bar is
        ' shown.
        Application.DoEvents()
        Utilities2.SetFormStatus(False, False, String.Empty)
        ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Visible = True
        ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Minimum = 0
        ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Maximum = 8
        ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Value = 0
        ' Reading the form first makes the stored values match the screen. Any part whose
        ' validation fails keeps its earlier values in Parameters(0), and those are what get
        ' saved.
        ReadFormAll()
        ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Value += 1
        Dim reader As System.Data.SQLite.SQLiteDataReader
        ' The connection string comes from Utilities2.TimeText; SaveResultRows opens a second
        ' connection with the same string.
        connection.ConnectionString = Utilities2.TimeText
        Try
            connection.Open()
            command.Connection = connection
            With command
                ' Builds one statement from table strings and field values in a fixed order.
                ' Numbers go through Format with a table pattern and then the same Replace pair
                ' with binary comparison. Booleans go through CByte, which gives 255 for True and
                ' 0 for False, and text goes through NormalizeText. A few positions are always
                ' written as 0, the session's user and machine names are included, and plantIndex
                ' comes last.
                .CommandText = StringTable2.chy(643499689) & Replace(Format(Parameters(0).FlowTemperature, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512698) & Replace(Format(Parameters(0).ReturnTemperature, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512675) & Parameters(0).BoilerLevel1 &
                    StringTable2.chy(643512647) & Parameters(0).BoilerLevel2 &
                    StringTable2.chy(643512619) & Parameters(0).BoilerLevel3 &
                    StringTable2.chy(643512589) & Parameters(0).BoilerLevel4 &
                    StringTable2.chy(643512823) & Parameters(0).BoilerLevel5 &
                    StringTable2.chy(643512793) & Parameters(0).BoilerLevel6 &
                    StringTable2.chy(643512771) & Replace(Format(Parameters(0).BoilerLoadPercent, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512745) & Replace(Format(Parameters(0).ReserveCapacity, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512724) & Replace(Format(Parameters(0).DhwShare, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512442) & Replace(Format(Parameters(0).TargetTemperature, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512396) & Parameters(0).SystemType &
                    StringTable2.chy(643512367) & Replace(Format(Parameters(0).StorageVolume, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512336) & Replace(Format(Parameters(0).BufferVolume, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512557) & Replace(Format(Parameters(0).EnergyPrice, StringTable2.chy(643515915)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512529) & Replace(Format(Parameters(0).BaseLoad, StringTable2.chy(643515915)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512506) & Parameters(0).HeatPumpType &
                    StringTable2.chy(643512479) & Replace(Format(0, StringTable2.chy(643515915)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512455) & 0 &
                    StringTable2.chy(643513196) & 0 &
                    StringTable2.chy(643513173) & Replace(Format(0, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643513148) & Replace(Format(Parameters(0).PeakPower, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643513126) & Parameters(0).HeatingMode &
                    StringTable2.chy(643513099) & Replace(Format(Parameters(0).OutdoorTempOffset, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643513325) & Replace(Format(Parameters(0).SeasonalFactors(0), StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643513303) & Replace(Format(Parameters(0).DesignLoad, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643513280) & Parameters(0).SimulationWeek &
                    StringTable2.chy(643513257) & Parameters(0).ScheduleMode &
                    StringTable2.chy(643513236) & Parameters(0).SecondaryType &
                    StringTable2.chy(643512957) & Replace(Format(Parameters(0).MonthlyFactors(0), StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512932) & Parameters(0).ConsumerCount &
                    StringTable2.chy(643512905) & Parameters(0).GeneratorCount &
                    StringTable2.chy(643512879) & Parameters(0).StorageCount &
                    StringTable2.chy(643512850) & Parameters(0).ZoneCount &
                    StringTable2.chy(643513079) & Parameters(0).UsageUnitsA &
                    StringTable2.chy(643513050) & Parameters(0).UsageUnitsB &
                    StringTable2.chy(643513016) & Parameters(0).UsageUnitsC &
                    StringTable2.chy(643512988) & Utilities2.NormalizeText(Parameters(0).ProjectName) &
                    StringTable2.chy(643512968) & CByte(Parameters(0).IsRenovation) &
                    StringTable2.chy(643513695) & Parameters(0).EnergyUnitsA &
                    StringTable2.chy(643513653) & Parameters(0).RunTimeSeconds &
                    StringTable2.chy(643513628) & Parameters(0).EnergyUnitsB &
                    StringTable2.chy(643513604) & Replace(Format(Parameters(0).InsulationFactor, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643513847) & Parameters(0).InsulationClass &
                    StringTable2.chy(643513826) & Utilities2.NormalizeText(ProjectForm.Data.ProjectNumber) &
                    StringTable2.chy(643513801) & Utilities2.NormalizeText(ProjectForm.Data.Name) &
                    StringTable2.chy(643513784) & Utilities2.NormalizeText(ProjectForm.Data.Code) &
                    StringTable2.chy(643513764) & Utilities2.NormalizeText(ProjectForm.Data.[Alias]) &
                    StringTable2.chy(643513741) & Utilities2.NormalizeText(ProjectForm.Data.Address) &
                    StringTable2.chy(643513469) & Utilities2.NormalizeText(ProjectForm.Data.Location) &
                    StringTable2.chy(643513453) & Utilities2.NormalizeText(ProjectForm.Data.Owner) &
                    StringTable2.chy(643513434) & Utilities2.NormalizeText(ProjectForm.Data.Contact) &
                    StringTable2.chy(643513414) & Utilities2.NormalizeText(ProjectForm.Data.Phone) &
                    StringTable2.chy(643513392) & Utilities2.NormalizeText(ProjectForm.Data.Fax) &
                    StringTable2.chy(643513374) & Utilities2.NormalizeText(ProjectForm.Data.Email) &
                    StringTable2.chy(643513345) & Utilities2.NormalizeText(ProjectForm.Data.Website) &
                    StringTable2.chy(643513573) & Utilities2.NormalizeText(ProjectForm.Data.Notes) &
                    StringTable2.chy(643513552) & Utilities2.NormalizeText(ProjectForm.Data.Remarks) &
                    StringTable2.chy(643513535) & CByte(Parameters(0).EnablePumpA) &
                    StringTable2.chy(643513517) & CByte(Parameters(0).EnablePumpB) &
                    StringTable2.chy(643513507) & CByte(Parameters(0).EnablePumpC) &
                    StringTable2.chy(643513489) & CByte(Parameters(0).EnablePumpD) &
                    StringTable2.chy(643513479) & CByte(Parameters(0).EnablePumpE) &
                    StringTable2.chy(643514229) & Format(Parameters(0).StartDate, StringTable2.chy(643514202)) &
                    StringTable2.chy(643514181) & Parameters(0).StartMonthIndex &
                    StringTable2.chy(643514161) & Format(Now, StringTable2.chy(643514136)) &
                    StringTable2.chy(643514114) & Utilities2.NormalizeText(ProjectForm.Data.SpareA) &
                    StringTable2.chy(643514347) & CByte(Parameters(0).EnableAux1) &
                    StringTable2.chy(643514313) & 0 &
                    StringTable2.chy(643514285) & CByte(Parameters(0).HasSolarOverride) &
                    StringTable2.chy(643514248) & Parameters(0).BoilerCount2 &
                    StringTable2.chy(643513953) & Replace(Format(Parameters(0).ElectricityFactor, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643513905) & Replace(Format(Parameters(0).ElectricityFactorMin, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643513878) & Replace(Format(Parameters(0).ElectricityFactorMax, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643514100) & Parameters(0).SpaceHeatingCount &
                    StringTable2.chy(643514075) & Parameters(0).HotWaterCount &
                    StringTable2.chy(643514047) & Utilities2.NormalizeText(Parameters(0).LabelA) &
                    StringTable2.chy(643514016) & Utilities2.NormalizeText(Parameters(0).LabelB) &
                    StringTable2.chy(643513988) & Utilities2.NormalizeText(Parameters(0).LabelC) &
                    StringTable2.chy(643510639) & CByte(Parameters(0).UseGridCharge) &
                    StringTable2.chy(643510604) & CByte(Parameters(0).UseStorageCharge) &
                    StringTable2.chy(643510576) & Parameters(0).YearSelection &
                    StringTable2.chy(643510546) & CByte(Parameters(0).ShowYearSelector) &
                    StringTable2.chy(643510776) & CByte(Parameters(0).InvertMonitoring) &
                    StringTable2.chy(643510738) & CByte(Parameters(0).UseSmartMeter) &
                    StringTable2.chy(643510701) & Parameters(0).RoomCount &
                    StringTable2.chy(643510678) & Parameters(0).FloorCount &
                    StringTable2.chy(643510395) & Parameters(0).CounterCount &
                    StringTable2.chy(643510361) & Replace(Format(Parameters(0).StandbyLoss, StringTable2.chy(643515915)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643510334) & CByte(Parameters(0).UseTariffA) &
                    StringTable2.chy(643510306) & CByte(Parameters(0).UseTariffB) &
                    StringTable2.chy(643510275) & CByte(Parameters(0).UseTariffC) &
                    StringTable2.chy(643510499) & CByte(Parameters(0).EnablePumpF) &
                    StringTable2.chy(643510481) & Replace(Format(Parameters(0).TariffRate, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643510452) & Parameters(0).TariffPeriods &
                    StringTable2.chy(643510438) & Replace(Format(Parameters(0).BaseTariff, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643510413) & Utilities2.NormalizeText(Parameters(0).TextA) &
                    StringTable2.chy(643511159) & Utilities2.NormalizeText(Parameters(0).TextB) &
                    StringTable2.chy(643511134) & Utilities2.NormalizeText(Parameters(0).TextC) &
                    StringTable2.chy(643511104) & Replace(Format(Parameters(0).PeakFactor, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511087) & Replace(Format(Parameters(0).OffPeakFactor, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511052) & Replace(Format(Parameters(0).MidPeakFactor, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511285) & Replace(Format(Parameters(0).ShoulderFactor, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511260) & Replace(Format(Parameters(0).EfficiencyFactor, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511224) & Replace(Format(Parameters(0).LossFactor, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511197) & Replace(Format(Parameters(0).ConversionFactor, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511171) & Replace(Format(Parameters(0).ReturnLossFactor, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643510876) & Replace(Format(Parameters(0).AmbientDesignTemp, StringTable2.chy(643510838)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643510820) & Parameters(0).CycleCountA &
                    StringTable2.chy(643510789) & Parameters(0).CycleCountB &
                    StringTable2.chy(643511012) & Parameters(0).CycleCountC &
                    StringTable2.chy(643510985) & Replace(Format(Parameters(0).AltFlowTemperature, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643510958) & Replace(Format(Parameters(0).AltReturnTemperature, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643510926) & CByte(Parameters(0).UseAltTemperatures) &
                    StringTable2.chy(643511659) & CByte(Parameters(0).UseHeatExchanger) &
                    StringTable2.chy(643511630) & Replace(Format(Parameters(0).HeatExchangerPower, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511599) & Replace(Format(Parameters(0).HeatExchangerArea, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511560) & Replace(Format(Parameters(0).HeatExchangerLoss, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511776) & CByte(Parameters(0).UseBypass) &
                    StringTable2.chy(643511750) & Environment.UserName &
                    StringTable2.chy(643511713) & Environment.MachineName &
                    StringTable2.chy(643511704) & Parameters(0).BypassCount &
                    StringTable2.chy(643511683) & Replace(Format(Parameters(0).BypassTemperature, StringTable2.chy(643499700)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511397) & Replace(Format(Parameters(0).MinFlowTemperature, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511372) & Replace(Format(Parameters(0).MaxFlowTemperature, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511351) & CByte(Parameters(0).UseCooling) &
                    StringTable2.chy(643511314) & Utilities2.NormalizeText(Parameters(0).CoolingLabel) &
                    StringTable2.chy(643511546) & CByte(Parameters(0).UseSummerMode) &
                    StringTable2.chy(643511501) & Replace(Format(Parameters(0).ZoneTemperaturesA(0), StringTable2.chy(643499700)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511478) & Replace(Format(Parameters(0).ZoneTemperaturesB(0), StringTable2.chy(643499700)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643511447) & Parameters(0).ZoneSelectionA &
                    StringTable2.chy(643512180) & Parameters(0).ZoneSelectionB &
                    StringTable2.chy(643512145) & Replace(Format(Parameters(0).ZoneSetpointsA(0), StringTable2.chy(643499700)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512114) & Replace(Format(Parameters(0).ZoneSetpointsB(0), StringTable2.chy(643499700)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512075) & Parameters(0).HeatPumpCountA &
                    StringTable2.chy(643512288) & Parameters(0).HeatPumpCountB &
                    StringTable2.chy(643512245) & Replace(Format(Parameters(0).SeasonalScale, StringTable2.chy(643499700)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643512212) & CByte(Parameters(0).UseHourlyLoad) &
                    StringTable2.chy(643511911) & CByte(Parameters(0).UseSeasonalLoad) &
                    StringTable2.chy(643511838) & CByte(Parameters(0).UseDailyLoad) &
                    StringTable2.chy(643511818) & Parameters(0).OperatingHours(1) &
                    StringTable2.chy(643512058) & Parameters(0).OperatingHours(2) &
                    StringTable2.chy(643512042) & Parameters(0).OperatingHours(3) &
                    StringTable2.chy(643512026) & Parameters(0).OperatingHours(4) &
                    StringTable2.chy(643512010) & Parameters(0).OperatingHours(5) &
                    StringTable2.chy(643511994) & Parameters(0).OperatingHours(6) &
                    StringTable2.chy(643511978) & Parameters(0).OperatingHours(7) &
                    StringTable2.chy(643511962) & Parameters(0).OperatingHours(8) &
                    StringTable2.chy(643511946) & Parameters(0).OperatingHours(9) &
                    StringTable2.chy(643508602) & Parameters(0).OperatingHours(10) &
                    StringTable2.chy(643508581) & Parameters(0).OperatingHours(11) &
                    StringTable2.chy(643508564) & Parameters(0).OperatingHours(12) &
                    StringTable2.chy(643508551) & Parameters(0).OperatingHours(13) &
                    StringTable2.chy(643508534) & Parameters(0).OperatingHours(14) &
                    StringTable2.chy(643508513) & Parameters(0).OperatingHours(15) &
                    StringTable2.chy(643508496) & Parameters(0).OperatingHours(16) &
                    StringTable2.chy(643508483) & Parameters(0).OperatingHours(17) &
                    StringTable2.chy(643508722) & Parameters(0).OperatingHours(18) &
                    StringTable2.chy(643508701) & Parameters(0).OperatingHours(19) &
                    StringTable2.chy(643508684) & Parameters(0).OperatingHours(20) &
                    StringTable2.chy(643508671) & Parameters(0).OperatingHours(21) &
                    StringTable2.chy(643508654) & Parameters(0).OperatingHours(22) &
                    StringTable2.chy(643508633) & Parameters(0).OperatingHours(23) &
                    StringTable2.chy(643508616) & Parameters(0).OperatingHours(24) &
                    StringTable2.chy(643508347) & Parameters(0).OperatingHoursTotal &
                    StringTable2.chy(643508308) & Replace(Format(Parameters(0).HeatLossFactor, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643508274) & CByte(Parameters(0).UseAutoTune) &
                    StringTable2.chy(643508236) & Parameters(0).TuningStep &
                    StringTable2.chy(643508460) & Parameters(0).TuningLimit &
                    StringTable2.chy(643508420) & Parameters(0).TuningOffset &
                    StringTable2.chy(643508380) & CByte(Parameters(0).UseManualTune) &
                    StringTable2.chy(643509095) & Parameters(0).TuningIndex &
                    StringTable2.chy(643509040) & CByte(Parameters(0).IsSolarActive) &
                    StringTable2.chy(643509005) & CByte(Parameters(0).UseFallback) &
                    StringTable2.chy(643509227) & CatalogLoader.SelectedIndex &
                    StringTable2.chy(643509207) & CByte(Parameters(0).UseBackupLoad) &
                    StringTable2.chy(643509154) & CByte(Parameters(0).EnableBuffer) &
                    StringTable2.chy(643508854) & CByte(Parameters(0).EnableStorage) &
                    StringTable2.chy(643508826) & Replace(Format(Parameters(0).StorageCapacity, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643508790) & Replace(Format(Parameters(0).StorageLossRate, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643508754) & Replace(Format(Parameters(0).ZoneLoad, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643508980) & Replace(Format(Parameters(0).ZoneLoss, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643508958) & Replace(Format(Parameters(0).ZoneGain, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643508928) & Replace(Format(Parameters(0).ZoneDemand, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643508910) & Replace(Format(Parameters(0).ZoneSupply, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                    StringTable2.chy(643508880) & Utilities2.NormalizeText(Parameters(0).ResultPath) &
                    StringTable2.chy(643509626) & CByte(Parameters(0).HasRangeA) &
                    StringTable2.chy(643509598) & CByte(Parameters(0).HasRangeB) &
                    StringTable2.chy(643509571) & CByte(Parameters(0).HasRangeC) &
                    StringTable2.chy(643509540) & CByte(Parameters(0).HasRangeD) &
                    StringTable2.chy(643509513) & Parameters(0).RangeAStart &
                    StringTable2.chy(643509744) & Parameters(0).RangeAEnd &
                    StringTable2.chy(643509723) & Parameters(0).RangeBStart &
                    StringTable2.chy(643509698) & Parameters(0).RangeBEnd &
                    StringTable2.chy(643509669) & Parameters(0).RangeCStart &
                    StringTable2.chy(643509644) & Parameters(0).RangeCEnd &
                    StringTable2.chy(643509367) & plantIndex & StringTable2.chy(643501819)
            End With
            ' The reader only runs the statement and is closed at once without reading any rows.
            reader = command.ExecuteReader()
            reader.Close()
        Catch ex As Exception
            ' On any failure the run is marked invalid, the display state is reset, the project is
            ' released and the error text is shown. Execution then goes on to the later saves
            ' below.
            State.IsValid = False
            FormValidation.ApplyDisplayState(False)
            ProjectLoader.Release()
            MsgBox(StringTable2.chy(643509340), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Value += 1
        connection.Close()
        ' The price rows and plant data are written even when the main statement failed.
        SaveResultRows(plantIndex)
        ' The plant data is saved for the same index right after the price rows.
        WindowsApplication1.CALDEFEN_Anlagen.SavePlantData(plantIndex)
        ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Value += 1
        ' With skipDetails the detail saves are skipped and the bar goes up by 2, so it ends at
        ' the same value as on the full path.
        If Not skipDetails Then
            SqliteDataSync.SaveCountsToDatabase(plantIndex)
            HeatStorageService.SaveStorageUnitsToDb(plantIndex)
            ' The extra record is written only when a configuration file has been loaded.
            If ConfigManager.Config.FileLoaded Then
                AppDatabase.WriteSqliteRecord(StringTable2.chy(643509262), CStr(plantIndex), True)
            End If
            ProfileStore.RecalculateProfile(plantIndex)
            ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Value += 1
            DatabaseUpdater.UpsertRecord(plantIndex)
            ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Value += 1
            ' The pump save is keyed by State.ActiveRunId, not by plantIndex.
            WindowsApplication1.CALDEFEN_Waermepumpe.SavePumpToDatabase(State.ActiveRunId)
        Else
            ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Value += 2
        End If
        ApplicationHost.GetForms().Hauptform.ToolStripProgressBar1().Visible = False
        ' After the bar is hidden, the list is refreshed, the main form is reset and IsLoaded is
        ' cleared, so the next save needs a fresh read.
        ProfileStore.RefreshList(True)
        Utilities2.ResetMainForm()
        Utilities2.IsLoaded = False
    End Sub
#End Region
#Region "Langsweepicher"
    ''' <summary>
    ''' Writes one row for each price record from 1 to PriceTable.RecordCount for this plant. A
    ''' count query decides between an insert and an update keyed by plantIndex and row. When
    ''' RecordCount is below 1, nothing is written.
    ''' </summary>
    Public Sub SaveResultRows(ByVal plantIndex As Integer)
        Dim exists As Boolean
        Dim connection As New System.Data.SQLite.SQLiteConnection
        Dim command As New System.Data.SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        ' Opened outside the Try, so a failure to open is not caught here and goes to the caller.
        connection.Open()
        command.Connection = connection
        Dim startIndex As Integer = 1
        Dim reader As System.Data.SQLite.SQLiteDataReader
        For row As Integer = startIndex To PriceTable.RecordCount
            Try
                With command
                    ' Count query keyed by plantIndex and row; the update below ends with the same
                    ' key.
                    .CommandText = StringTable2.chy(643509486) & plantIndex & StringTable2.chy(643509417) & row & StringTable2.chy(643501819)
                    reader = command.ExecuteReader()
                    ' Only the last row returned decides. If the query returns no rows, exists
                    ' keeps the value from the previous record, starting from False.
                    Do While reader.Read
                        If reader.GetInt32(0) > 0 Then exists = True Else exists = False
                    Loop
                    reader.Close()
                    If Not exists Then
                        command.Connection = connection
                        With command
                            ' The insert lists the values in a fixed order, separated by one
                            ' repeated table string. Booleans use CByte (255 or 0), except
                            ' IsActive, which goes through Math.Abs(CInt(...)) and so becomes 1 or
                            ' 0.
                            .CommandText = StringTable2.chy(643509392) & plantIndex &
                                StringTable2.chy(643509791) & row &
                                StringTable2.chy(643509791) & PriceTable.Records(row).Code &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Prices(0), StringTable2.chy(643509776)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Factor, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).BaseAmount, StringTable2.chy(643510838)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Math.Abs(CInt(PriceTable.Records(row).IsActive)) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).InterestRate, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Minimum, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Maximum, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Typical, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Cost, StringTable2.chy(643509760)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Density, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Surcharge, StringTable2.chy(643509760)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Tax, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509791) & PriceTable.Records(row).Level &
                                StringTable2.chy(643509791) & CByte(PriceTable.Records(row).IsLocked) &
                                StringTable2.chy(643509791) & CByte(PriceTable.Records(row).IsHidden) &
                                StringTable2.chy(643509791) & CByte(PriceTable.Records(row).IsDefault) &
                                StringTable2.chy(643509791) & CByte(PriceTable.Records(row).IsPreferred) &
                                StringTable2.chy(643509791) & CByte(PriceTable.Records(row).IsArchived) &
                                StringTable2.chy(643509791) & PriceTable.Records(row).OptionIndex &
                                StringTable2.chy(643509791) & Replace(Format(PriceTable.Records(row).Discount, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643510001)
                            reader = command.ExecuteReader()
                            reader.Close()
                        End With
                    ElseIf exists Then
                        command.Connection = connection
                        With command
                            ' The update carries the same fields, formats and order as the insert,
                            ' each after its own table string, so a field added to one statement
                            ' must be added to the other as well.
                            .CommandText = StringTable2.chy(643509992) & PriceTable.Records(row).Code &
                                StringTable2.chy(643509944) & Replace(Format(PriceTable.Records(row).Prices(0), StringTable2.chy(643509776)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509917) & Replace(Format(PriceTable.Records(row).Factor, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643509897) & Replace(Format(PriceTable.Records(row).BaseAmount, StringTable2.chy(643510838)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506544) & Math.Abs(CInt(PriceTable.Records(row).IsActive)) &
                                StringTable2.chy(643506517) & Replace(Format(PriceTable.Records(row).InterestRate, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506492) & Replace(Format(PriceTable.Records(row).Minimum, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506469) & Replace(Format(PriceTable.Records(row).Maximum, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506450) & Replace(Format(PriceTable.Records(row).Typical, StringTable2.chy(643499655)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506673) & Replace(Format(PriceTable.Records(row).Cost, StringTable2.chy(643509760)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506652) & Replace(Format(PriceTable.Records(row).Density, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506625) & Replace(Format(PriceTable.Records(row).Surcharge, StringTable2.chy(643509760)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506603) & Replace(Format(PriceTable.Records(row).Tax, StringTable2.chy(643512411)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506583) & PriceTable.Records(row).Level &
                                StringTable2.chy(643506290) & CByte(PriceTable.Records(row).IsLocked) &
                                StringTable2.chy(643506259) & CByte(PriceTable.Records(row).IsHidden) &
                                StringTable2.chy(643506217) & CByte(PriceTable.Records(row).IsDefault) &
                                StringTable2.chy(643506183) & CByte(PriceTable.Records(row).IsPreferred) &
                                StringTable2.chy(643506393) & CByte(PriceTable.Records(row).IsArchived) &
                                StringTable2.chy(643506366) & PriceTable.Records(row).OptionIndex &
                                StringTable2.chy(643506339) & Replace(Format(PriceTable.Records(row).Discount, StringTable2.chy(643513917)), StringTable2.chy(643498903), StringTable2.chy(643532695), , , CompareMethod.Binary) &
                                StringTable2.chy(643506310) & plantIndex & StringTable2.chy(643509417) & row & StringTable2.chy(643501819)
                            reader = command.ExecuteReader()
                            reader.Close()
                        End With
                    End If
                End With
            Catch ex As Exception
                ' Handles failure as SaveInputsToDatabase does, except that the message text comes
                ' from StringResources for the current step counter.
                State.IsValid = False
                FormValidation.ApplyDisplayState(False)
                ProjectLoader.Release()
                MsgBox(StringResources.dgm(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                MessageBox.Show(ex.Message)
                connection.Close()
                ' The connection is closed, so the later records are not written.
                Exit For
            End Try
        Next
        connection.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Prepares the per-plant arrays for a calculation run, with the plant count taken from
    ''' Utilities2.StatusCode. The resizes come before the copy loop because that loop writes
    ''' Parameters(1) through Parameters(StatusCode).
    ''' </summary>
    Public Sub InitializeArrays() ' Diverse Initialisierungen
        PriceTable.ComputeSchedules()
        ' ReDim Preserve keeps plant 0 and any existing plants; new slots hold default values
        ' until the loop below fills them.
        ReDim Preserve Parameters(Utilities2.StatusCode)
        WindowsApplication1.MWaerme.ProjectFutureValues()
        HeatStorageService.RecalculateTemperatureProfiles()
        ' With ReDim Preserve only the last dimension of a two-dimensional array may change, so
        ' the first dimension stays at 8760 hours and the plant dimension follows StatusCode.
        ReDim Preserve RatioCalculator.Cells(8760, Utilities2.StatusCode)
        ReDim Preserve PlantAnalysis._hourlyEnergy(8760, Utilities2.StatusCode)
        For plant As Integer = 1 To Utilities2.StatusCode  'Anlage 0 ist die Standard-Anlage.
            ' Structure assignment copies the scalar fields, but array fields such as
            ' OperatingHours end up shared, so writing an element through one plant changes it for
            ' every copy.
            Parameters(plant) = Parameters(0)
            ' The choice of active temperatures is written to plant 0 inside the loop. When
            ' StatusCode is 0 the loop body never runs, and these fields are not set here.
            If Parameters(0).UseAltTemperatures Then
                Parameters(0).ActiveFlowTemperature = Parameters(0).AltFlowTemperature
                Parameters(0).ActiveReturnTemperature = Parameters(0).AltReturnTemperature
            Else
                Parameters(0).ActiveFlowTemperature = Parameters(0).FlowTemperature
                Parameters(0).ActiveReturnTemperature = Parameters(0).ReturnTemperature
            End If
        Next
        LoadProfile.FillHourlyCalendar(True)
        LoadProfile.ProjectYearlyValues()
        PriceHelper.ComputeCompoundPrices()
        With Parameters(0)
            ' The 96 quarter-hour slots of a day, indexed 1 to 96; index 0 is never set.
            Dim blockedSlots(96) As Boolean
            ' Nothing is blocked unless HasRangeA is set. Each span is then blocked only when its
            ' own flag is set: HasRangeB for the RangeA bounds, HasRangeC for RangeB and HasRangeD
            ' for RangeC.
            If .HasRangeA Then
                If .HasRangeB Then
                    ' Start is exclusive and End is inclusive: RangeAStart 32 and RangeAEnd 40
                    ' block slots 33 to 40, which are all of hours 9 and 10.
                    For slot As Integer = .RangeAStart + 1 To .RangeAEnd
                        blockedSlots(slot) = True
                    Next
                End If
                If .HasRangeC Then
                    For slot As Integer = .RangeBStart + 1 To .RangeBEnd
                        blockedSlots(slot) = True
                    Next
                End If
                If .HasRangeD Then
                    For slot As Integer = .RangeCStart + 1 To .RangeCEnd
                        blockedSlots(slot) = True
                    Next
                End If
            End If
            ' A new array on each call, so the profile is rebuilt from scratch. It is assigned to
            ' plant 0 only, after the plant copies above were made.
            .WeeklyProfile = New Single(8760) {}
            For hour As Integer = 1 To 24
                ' Each hour adds 1/4 for each of its four quarters that is not blocked. With slots
                ' 33 and 34 blocked, hour 9 gets 2 * 1/4 = 0.5, and a fully free hour gets 1.
                For slot As Integer = (hour - 1) * 4 + 1 To (hour - 1) * 4 + 4
                    If Not blockedSlots(slot) Then .WeeklyProfile(hour) += 1 / 4
                Next
            Next
            ' Needed before the loop: hour 48, hour 72 and every later multiple of 24 read index 0
            ' (48 Mod 24 = 0), which must then hold hour 24's value.
            .WeeklyProfile(0) = .WeeklyProfile(24)
            ' Every later hour repeats its hour of day, so hour 27 takes the value of hour 3 and
            ' all days share one daily pattern.
            For hour As Integer = 25 To 8760
                .WeeklyProfile(hour) = .WeeklyProfile(hour Mod 24)
            Next
            ' Since 8760 Mod 24 = 0, this again gives index 0 the value of hour 24.
            .WeeklyProfile(0) = .WeeklyProfile(8760)
        End With
    End Sub
    ''' <summary>
    ''' Adds 24 hours for each day of a non-leap year before the picker's day, starting from 1, so
    ''' HourOffset is the one-based hour at which that day starts. For example, 3 February gives 1 +
    ''' 31 * 24 + 2 * 24 = 793, and 1 January gives 1.
    ''' </summary>
    Public Sub ComputeHourOffset()
        Dim daysInMonth As Byte
        HourOffset = 1
        For month As Byte = 1 To 12
            Select Case month
                Case 1, 3, 5, 7, 8, 10, 12 ' Monate mit 31 Tagen
                    daysInMonth = 31
                Case 4, 6, 9, 11
                    daysInMonth = 30
                Case 2  ' Februar
                    daysInMonth = 28
            End Select
            For day As Byte = 1 To daysInMonth
                ' February is taken as 28 days, so a picker set to 29 February never matches, and
                ' the loops end with HourOffset at 1 + 365 * 24 = 8761.
                If month = ApplicationHost.GetForms().Hauptform.dateTimePicker1().Value.Month And day = ApplicationHost.GetForms().Hauptform.dateTimePicker1().Value.Day Then Exit Sub
                HourOffset += 24
            Next
        Next
    End Sub
    ''' <summary>
    ''' Selects the long-term data year in ComboBox2, assuming the list holds 2002 up to the current
    ''' year in order.
    ''' </summary>
    Public Sub SelectYearItem()
        With ApplicationHost.GetForms().Hauptform
            If .ComboBox2().Items.Count = 0 Then Exit Sub
            Dim targetYear As Integer
            Dim found As Integer
            ' 9999 means the year follows StartDate.
            If Parameters(0).YearSelection = 9999 Then
                targetYear = Year(Parameters(0).StartDate)
            Else
                targetYear = Parameters(0).YearSelection
            End If
            ' The index is the year minus 2002, so 2015 selects index 13. A year before 2002 or
            ' after the current one is not found.
            For yearValue As Integer = 2002 To Year(Now)
                If yearValue = targetYear Then
                    .ComboBox2().SelectedIndex = yearValue - 2002
                    found = 1
                    Exit For
                End If
            Next
            ' A year that is not found falls back to the last item, the current year.
            If found = 0 Then
                .ComboBox2().SelectedIndex = .ComboBox2().Items.Count - 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' For start years after 2020, the two cost check boxes are disabled and CheckBox6 is unticked
    ''' and hidden. For 2020 or earlier they are enabled and shown again, but CheckBox6's tick is
    ''' left as it is.
    ''' </summary>
    Public Sub UpdateControlsForYear(ByVal startDate As Date)
        If Year(startDate) > 2020 Then
            ApplicationHost.GetForms().Hauptform.StorageChargeCheckBox().Enabled = False 'Stromkostenzuschlag. Faktor wird abgefragt
            ApplicationHost.GetForms().Hauptform.MonitoringCheckBox().Enabled = False 'Stromkostenentlastung. Faktor wird abgefragt
            ApplicationHost.GetForms().Hauptform.CheckBox6().Checked = False 'Solaranlagen über 7kWp
            ApplicationHost.GetForms().Hauptform.CheckBox6().Visible = False 'Solaranlagen über 7kWp
        Else
            ApplicationHost.GetForms().Hauptform.StorageChargeCheckBox().Enabled = True 'Stromkostenzuschlag. Faktor wird abgefragt
            ApplicationHost.GetForms().Hauptform.MonitoringCheckBox().Enabled = True 'Stromkostenentlastung. Faktor wird abgefragt
            ApplicationHost.GetForms().Hauptform.CheckBox6().Visible = True 'Solaranlagen über 7kWp
        End If
    End Sub
End Module
