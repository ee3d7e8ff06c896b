' The project as the hidden SQL and InitializeArrays would leave it for the calculation: one year
' from 1 January at 0 °C outside, a low-temperature heating demand of 5 kW in every hour, all
' hours in the low tariff at 0.20 (0.30 high), no base or demand price, an old plant that cost
' 0.50 an hour, an additional investment of 500, a backup boiler, and heat-pump variants of one
' module each that give output kW at COP cop at 35 °C flow.
Friend Module CalculationWorld

    Friend Function Plant(name As String, output As Double, cop As Double) As MWP_Anlagen.wptyp
        Dim p As New MWP_Anlagen.wptyp With {.anzahleinzelmodule = 1, .fuehrungsart = 1, .projektnummer = -1}
        ReDim p.einzelmodule(1)
        Dim maker As New CALDEFEN_Hersteller.herstellertyp With {.nummer = 0, .name = "Maker"}
        p.einzelmodule(0) = New MWP_Anlagen.wpeinzelmodultyp With {.name = name, .art = 1, .hersteller = maker, .thleistung = output, .cop = cop}
        p.einzelmodule(1) = New MWP_Anlagen.wpeinzelmodultyp With {
            .name = name, .art = 1, .hersteller = maker, .thleistung = output, .leistungsregelung = 1, .modulierbarbis = 0.3,
            .wanzahlmess = 2, .wmess = {Nothing, Point(-1, 35, output, cop), Point(1, 35, output, cop)},
            .kmess = {Nothing},
            .heiz_atempmin = -20, .heiz_atempmax = 20, .heiz_itempmin = 25, .heiz_itempmax = 55,
            .ww_atempmin = -20, .ww_atempmax = 35, .ww_itempmin = 45, .ww_itempmax = 55}
        Return p
    End Function

    ' The calculation's time frame: years from hour offset of the selected year, flow temperatures of
    ' 55/45/35 °C and a return of 18 °C in every hour, no demand, no tariff hours, no surcharge
    ' schedule, and an old plant without cost.
    Friend Sub SetUpYears(years As Byte, offset As Integer)
        Utilities2.StatusCode = years
        FormDataStore.HourOffset = offset
        FormDataStore.SelectedYear = Year(Now)
        ReDim FormDataStore.Parameters(years)
        With FormDataStore.Parameters(0)
            ReDim .ResultSeriesA(8760) : ReDim .ResultSeriesB(8760) : ReDim .ResultSeriesC(8760)
            ReDim .ResultSeriesD(8760) : ReDim .ResultSeriesH(8760) : ReDim .WeeklyProfile(8760)
            For h = 0 To 8760
                .ResultSeriesB(h) = 55 : .ResultSeriesC(h) = 45 : .ResultSeriesD(h) = 35 : .ResultSeriesH(h) = 18
                .WeeklyProfile(h) = 1
            Next
            .ZoneLoad = 55 : .ZoneLoss = 45 : .ZoneGain = 35 : .ZoneDemand = 50 : .ZoneSupply = 18
            .RunTimeSeconds = 500
            .PriceIncreaseFactor = 1
        End With
        ReDim MWaerme.YearlyNormalizedValues(8760, years)
        ReDim LoadProfile.HourlyData(8760, years)
        CashflowLoader.ScheduleLength = 0
        CALDEFEN_Anlagen.PreviousPortfolio = New CALDEFEN_Anlagen.gesamtanlagentyp
        ReDim CALDEFEN_Anlagen.PreviousPortfolio.kosten(CALDEFEN_Anlagen.CostCategoryCount, years, 8760)
    End Sub

    Friend Sub SetUp(ParamArray variants As MWP_Anlagen.wptyp())
        ' A fresh, unopened main window (its lists keep handles and rows between tests).
        ApplicationHost.GetForms().Hauptform = Nothing
        SetUpYears(1, 1)
        With FormDataStore.Parameters(0)
            .ObservationYears = 1
            .MaxVariants = 10
            .StartDate = New Date(Year(Now), 1, 1)
            .ActiveFlowTemperature = 0.3F : .ActiveReturnTemperature = 0.2F
            .ZoneTemperaturesA = {0.0} : .ZoneTemperaturesB = {0.0} : .ZoneSetpointsA = {0.0} : .ZoneSetpointsB = {0.0}
            .CoefficientsA = {0} : .CoefficientsB = {0}
        End With
        FormDataStore.Parameters(1) = FormDataStore.Parameters(0)
        For h = 1 To 8760
            MWaerme.YearlyNormalizedValues(h, 1).wertheizungnt = 5
        Next
        MWaerme.YearlyNormalizedValues(0, 0).wertheizungundwwsumme = 5 * 8760
        ' Twenty carriers at price 1 (heating 11, hot water 17, CO2 20); the backup boiler of the
        ' project burns carrier 1 at 90 % for up to 20 kW of heating; the reference cooling that
        ' ApplyGroupRules adds to every portfolio serves carrier 13.
        PriceTable.RecordCount = 20
        ReDim PriceTable.Records(20)
        For c = 0 To 20
            PriceTable.Records(c) = New PriceEntry With {.Prices = {1.0, 1.0}, .Shares = {1.0, 1.0}, .Factor = 1, .Density = 1, .Names = {"", "", "", "", "", ""}}
        Next
        CALDEFEN_Anlagen.CurrentPortfolio = New CALDEFEN_Anlagen.gesamtanlagentyp With {.anzahlanlagen = 2}
        ReDim CALDEFEN_Anlagen.CurrentPortfolio.anlagen(2)
        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(2)
            .gruppe = 2 : .inbetriebnahme_art = 3
            .basisreferenzkaelte.arbeitspreis = {0.18} : .basisreferenzkaelte.grundpreis_jaehrlich = {0.0}
            ReDim .input(20) : ReDim .output(20) : ReDim .aktiv(8760, 1)
            .output(EU.ck).aktiv = True
        End With
        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1)
            .gruppe = 1 : .inbetriebnahme_art = 3
            .basiskessel.brennstoff = 1 : .basiskessel.leistung = 20 : .basiskessel.EfficiencyHi = 0.9
            ReDim .input(20) : ReDim .output(20) : ReDim .aktiv(8760, 1)
            .input(1).aktiv = True
            .output(EU.wh).aktiv = True : .output(EU.wa).aktiv = True : .output(EU.co2).aktiv = True
            For h = 1 To 8760
                .aktiv(h, 1) = True
            Next
        End With
        For h = 1 To 8760
            CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 1, h) = 0.5F
        Next
        CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 1, 0) = 4380
        CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 0, 0) = 4380
        ' The old plant's heating, cooling and hot-water flows, as portfolio action 3 keeps them.
        ReDim CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(20)
        For Each c In {0, EU.wh, EU.ck, EU.wa}
            With CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(c)
                ReDim .erzeugung(1, 8760) : ReDim .aufwandkosten(1, 8760) : ReDim .restbedarfe(1, 8760)
            End With
        Next

        MWP_Anlagen.PartTypeCount = 1
        ReDim MWP_Anlagen.PartTypes(1)
        MWP_Anlagen.PartTypes(1) = New MWP_Anlagen.wparttyp With {.nummer = 1, .name = {"", "Luft/Wasser", "", "", "", ""}, .beruecksichtigt = True}
        ManufacturerList.ManufacturerCount = 0
        ReDim ManufacturerList.Manufacturers(0)
        ManufacturerList.Manufacturers(0) = New CALDEFEN_Hersteller.herstellertyp With {.nummer = 0, .name = "Maker", .beruecksichtigt = True}
        ReDim CatalogLoader.Entries(0)
        CatalogLoader.SelectedIndex = 0
        ControlDefaults.InitializeControls()
        MWP_Anlagen.InitializeCoefficients()
        ReDim LookupTableLoader.LookupTable(5, 5)

        MWP_Anlagen.HeatPumpCount = variants.Length
        ReDim MWP_Anlagen.HeatPumps(variants.Length)
        For i = 1 To variants.Length
            MWP_Anlagen.HeatPumps(i) = variants(i - 1)
            MWP_Anlagen.HeatPumps(i).nummer = i
        Next
    End Sub

End Module
