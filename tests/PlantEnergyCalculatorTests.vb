' The hourly booking of a heat pump (SimulateAnnualBalance), with the plant, the demand and the
' tariff set up as the hidden SQL and InitializeArrays would leave them.
Public Class PlantEnergyCalculatorTests

    ' The given years from the start hour, one plant with one module. At 0 °C outside the two symmetric
    ' measurement points give 7 kW at COP 3.5 at every flow temperature; at 30 °C the cooling
    ' points give 8 kW at EER 3.
    Private Shared Sub SetUpPlant(years As Byte, offset As Integer)
        MWP_Anlagen.InitializeCoefficients()    ' as the start-up sequence does
        CalculationWorld.SetUpYears(years, offset)
        With FormDataStore.Parameters(0)
            .StorageMode = 0
            .IterationCount = 1     ' yearly base price
            .RepetitionCount = 1    ' yearly demand price
        End With
        For y = 1 To years
            With FormDataStore.Parameters(y)
                .ActiveFlowTemperature = 0.3F
                .ActiveReturnTemperature = 0.2F
                .CoefficientsA = {0, 100}
                .CoefficientsB = {0, 10}
            End With
        Next
        PriceTable.RecordCount = 0
        CALDEFEN_Anlagen.CurrentPortfolio = New CALDEFEN_Anlagen.gesamtanlagentyp

        ReDim MWP_Anlagen.HeatPumps(1)
        MWP_Anlagen.HeatPumpCount = 1
        With MWP_Anlagen.HeatPumps(1)
            .anzahleinzelmodule = 1
            .fuehrungsart = 0
            .gewaehlt = True
            ReDim .einzelmodule(1)
        End With
        MWP_Anlagen.HeatPumps(1).einzelmodule(1) = New MWP_Anlagen.wpeinzelmodultyp With {
            .thleistung = 7, .coleistung = 8, .leistungsregelung = 1, .modulierbarbis = 0.3,
            .macht_warmwasser = True, .macht_ht = True,
            .wanzahlmess = 2, .wmess = {Nothing, Point(-1, 35, 8, 3), Point(1, 35, 6, 4)},
            .kanzahlmess = 2, .kmess = {Nothing, Point(29, 18, 10, 2), Point(31, 18, 6, 4)},
            .heiz_atempmin = -20, .heiz_atempmax = 20, .heiz_itempmin = 25, .heiz_itempmax = 55,
            .ww_atempmin = -20, .ww_atempmax = 35, .ww_itempmin = 45, .ww_itempmax = 55,
            .co_atempmin = 20, .co_atempmax = 40, .co_itempmin = 6, .co_itempmax = 20}
    End Sub

    <Fact>
    Public Sub HourlyBookingServesHotWaterFirstAndPricesTheElectricity()
        SetUpPlant(1, 1)
        Dim demand = MWaerme.YearlyNormalizedValues
        demand(10, 1).wertheizungnt = 3.5                                   ' half the hour
        demand(11, 1).wertheizungnt = 10                                    ' 3 kWh left over
        demand(12, 1).wertww = 2 : demand(12, 1).wertheizungnt = 10         ' hot water first
        demand(13, 1).wertheizungnt = 5 : FormDataStore.Parameters(0).WeeklyProfile(13) = 0
        demand(14, 1).wertheizungnt = 4 : FormDataStore.Parameters(0).ResultSeriesA(14) = -25
        demand(15, 1).wertkaelte = 12 : FormDataStore.Parameters(0).ResultSeriesA(15) = 30
        LoadProfile.HourlyData(10, 1).IsActive = True                      ' HT hours
        LoadProfile.HourlyData(11, 1).IsActive = True
        For h = 1 To 8760
            CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 1, h) = 0.1F       ' cost of the old plant
        Next

        PlantEnergyCalculator.SimulateAnnualBalance(1, False, False, 1)

        With MWP_Anlagen.HeatPumps(1)
            Dim m1 = .einzelmodule(1)
            Assert.Equal(3.5, m1.waermeerzeugungheizung(10, 1), 9)
            Assert.Equal(0.5, m1.teilbetrieb(10, 1), 9)
            Assert.Equal(1, m1.stromfremdeinsatz(10, 1), 9)
            Assert.Equal(7, m1.waermeerzeugungheizung(11, 1), 9)
            Assert.Equal(3, .waermesaldont(11, 1), 9)
            ' Hot water takes 2/7 of the hour, heating gets the 5 kWh the rest of it gives.
            Assert.Equal(2, m1.waermeerzeugungww(12, 1), 9)
            Assert.Equal(5, m1.waermeerzeugungheizung(12, 1), 9)
            Assert.Equal(2, m1.stromfremdeinsatz(12, 1), 9)
            ' No availability, and too cold: nothing runs.
            Assert.Equal(0, m1.waermeerzeugunggesamt(13, 1))
            Assert.Equal(0, m1.teilbetrieb(13, 1))
            Assert.Equal(0, m1.waermeerzeugunggesamt(14, 1))
            Assert.Equal(8, m1.kaelteerzeugung(15, 1), 9)
            Assert.Equal(8 / 3, m1.stromfremdeinsatz(15, 1), 9)
            ' Unmet demand: heating 3 + 5 + 5 + 4, cooling 12 - 8.
            Assert.Equal(17, .summeheizungungedeckt(1), 9)
            Assert.Equal(0, .summewwungedeckt(1), 9)
            Assert.Equal(4, .summekaelteungedeckt(1), 9)
            ' Running hours and starts (10 to 12 and 15 are two runs).
            Assert.Equal(3.5, m1.betriebsstunden(1), 9)
            Assert.Equal(4, m1.betriebsstunden2(1))
            Assert.Equal(2, m1.einschaltvorgaenge(1))
            Assert.Equal(3.5, .einzelmodule(0).betriebsstundenschnitt, 9)
            Assert.Equal(17.5, .einzelmodule(0).waermeerzeugunggesamt(0, 1), 9)
            Assert.Equal(25.5 / (5 + 8 / 3), .gesamtjahresnutzungsgrad(1), 9)
            ' Electricity: HT hours 10-11 at 0.30, NT hours 12 and 15 at 0.20, base price 100 and
            ' demand price 10 per kW of the peak hour (8/3 kW).
            Assert.Equal(3 * 0.3, .kostensummestromfremd_hochtarif(1), 5)
            Assert.Equal((2 + 8 / 3) * 0.2, .kostensummestromfremd_niedertarif(1), 5)
            Assert.Equal(100, .kostensummestromfremd_grundpreis(1), 5)
            Assert.Equal(8 / 3, .strom_jahrespitze_real(1), 9)
            Assert.Equal(10 * 8 / 3, .kostensummestromfremd_leistungspreis(1), 4)
            Dim cost = 0.9 + (2 + 8 / 3) * 0.2 + 100 + 80 / 3
            Assert.Equal(cost, .kostensummestromfremd(0, 1), 4)
            ' Savings: the old plant's 876 less the new cost, after the additional investment of
            ' 500; the payback falls inside the year.
            Assert.Equal(500, .kosteninvest_overall, 9)
            Assert.Equal(-500 + 876 - cost, .ersparnis, 2)
            Assert.Equal(500 / (876 - cost), .amortisation, 4)
            Assert.Equal(CLng(.amortisation * 8760), .amortisationsstunde)
            Assert.True(.gewaehlt)
        End With
    End Sub

    <Fact>
    Public Sub MidYearStartBooksTheFirstYearFromTheStartHourAndTheLastYearBeforeIt()
        ' Start on 1 July (hour 4345) over two calendar years that make one year together.
        SetUpPlant(2, 4345)
        FormDataStore.Parameters(0).StartDate = New Date(Year(Now), 7, 1)
        For y = 1 To 2
            MWaerme.YearlyNormalizedValues(100, y).wertheizungnt = 3.5
            MWaerme.YearlyNormalizedValues(5000, y).wertheizungnt = 3.5
        Next

        PlantEnergyCalculator.SimulateAnnualBalance(1, True, False, 1)

        With MWP_Anlagen.HeatPumps(1)
            Dim m1 = .einzelmodule(1)
            Assert.Equal(0, m1.waermeerzeugungheizung(100, 1))
            Assert.Equal(3.5, m1.waermeerzeugungheizung(5000, 1), 9)
            Assert.Equal(3.5, m1.waermeerzeugungheizung(100, 2), 9)
            Assert.Equal(0, m1.waermeerzeugungheizung(5000, 2))
            Assert.Equal(0.5, m1.betriebsstunden(1), 9)
            Assert.Equal(0.5, m1.betriebsstunden(2), 9)
            ' The two part years count as one year in the average.
            Assert.Equal(1, .einzelmodule(0).betriebsstundenschnitt, 9)
            ' Each year pays its own hour (1 kWh at the NT price) and its base and demand price.
            Assert.Equal(0.2, .kostensummestromfremd_niedertarif(1), 5)
            Assert.Equal(0.2, .kostensummestromfremd_niedertarif(2), 5)
            Assert.Equal(100, .kostensummestromfremd_grundpreis(2), 5)
            Assert.Equal(10, .kostensummestromfremd_leistungspreis(1), 4)
            Assert.Equal(10, .kostensummestromfremd_leistungspreis(2), 4)
        End With
    End Sub

    ' The portfolio as ApplyGroupRules and AllocateActivityMatrices leave it: a gas boiler of 20 kW
    ' (heating and hot water, 90 % efficiency, fuel at 0.08 per kWh) and the reference chiller that
    ' covers cooling (0.25 per kWh), both active in every hour.
    Private Shared Sub AddPortfolio()
        PriceTable.RecordCount = 20
        ReDim PriceTable.Records(20)
        PriceTable.Records(1).Density = 1
        PriceTable.Records(1).Shares = {0, 0.08}
        PriceTable.Records(1).Reserve = 0.2
        With CALDEFEN_Anlagen.CurrentPortfolio
            .anzahlanlagen = 2
            ReDim .anlagen(2)
        End With
        For i = 1 To 2
            With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(i)
                .gruppe = i
                .inbetriebnahme_art = 3
                ReDim .aktiv(8760, 1)
                For h = 0 To 8760
                    .aktiv(h, 1) = True
                Next
                ReDim .input(20) : ReDim .output(20)
                .output(EU.co2).aktiv = True
            End With
        Next
        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1)
            .input(1).aktiv = True
            .output(EU.wh).aktiv = True
            .output(EU.wa).aktiv = True
            .basiskessel.brennstoff = 1
            .basiskessel.leistung = 20
            .basiskessel.EfficiencyHi = 0.9
            .basiskessel.warmwasserbereitungintegriert = True
            .basiskessel.warmwasser_leistung = 20
            .basiskessel.warmwasser_nutzungsgradhi = 0.9
        End With
        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(2)
            .output(EU.ck).aktiv = True
            .basisreferenzkaelte.arbeitspreis = {0.25}
            .basisreferenzkaelte.grundpreis_jaehrlich = {0}
        End With
    End Sub

    <Fact>
    Public Sub PortfolioBoilerTakesWhatThePumpLeavesInControlMode3()
        SetUpPlant(1, 1)
        AddPortfolio()
        Dim demand = MWaerme.YearlyNormalizedValues
        demand(11, 1).wertheizungnt = 10 : demand(11, 1).wertheizungsumme = 10
        ' Too cold for the pump: the boiler gives hot water first, heating gets the rest of its hour.
        demand(20, 1).wertww = 8 : demand(20, 1).wertheizungnt = 15 : demand(20, 1).wertheizungsumme = 15
        FormDataStore.Parameters(0).ResultSeriesA(20) = -25
        demand(15, 1).wertkaelte = 12 : FormDataStore.Parameters(0).ResultSeriesA(15) = 30
        For h = 1 To 8760
            CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 1, h) = 0.1F
        Next

        PlantEnergyCalculator.SimulateAnnualBalance(1, False, False, 3)

        Dim boiler = CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1)
        Dim fuelPerKwh = 0.08 / 0.9
        With MWP_Anlagen.HeatPumps(1)
            Assert.Equal(7, .einzelmodule(1).waermeerzeugungheizung(11, 1), 9)
            Assert.Equal(3, boiler.EnergyFlows(EU.wh).erzeugung(1, 11), 4)
            Assert.Equal(0, .waermesaldoheizung(11, 1), 4)
            Assert.Equal(3 * fuelPerKwh, CALDEFEN_Anlagen.CurrentPortfolio.kosten(0, 1, 11), 4)
            Assert.Equal(8, boiler.EnergyFlows(EU.wa).erzeugung(1, 20), 4)
            Assert.Equal(12, boiler.EnergyFlows(EU.wh).erzeugung(1, 20), 4)
            Assert.Equal(1, boiler.teilbetrieb(20, 1), 6)
            Assert.Equal(20 * fuelPerKwh, CALDEFEN_Anlagen.CurrentPortfolio.kosten(0, 1, 20), 4)
            ' The pump cools 8 kWh, the chiller the other 4.
            Assert.Equal(8, .einzelmodule(1).kaelteerzeugung(15, 1), 9)
            Assert.Equal(4, CALDEFEN_Anlagen.CurrentPortfolio.anlagen(2).EnergyFlows(EU.ck).erzeugung(1, 15), 4)
            Assert.Equal(1, CALDEFEN_Anlagen.CurrentPortfolio.kosten(0, 1, 15), 4)
            Assert.Equal(0, .summekaelteungedeckt(1), 4)
            ' Only the 3 kWh the boiler could not give stay unmet.
            Assert.Equal(3, .summeheizungungedeckt(1), 4)
            Assert.Equal(0, .summewwungedeckt(1), 4)
            Assert.Equal(3 + 8 + 12, .summewaermekessel(1), 4)
            ' Unmet heat above the cut-off point raises the bivalent point to that hour's 0 °C.
            Assert.Equal(0, .bivalenzpunkt(1), 9)
            ' The pump's electricity (2 + 8/3 kWh at NT, base 100, demand 10 per kW of the 8/3 kW
            ' peak), the boiler's fuel and the chiller's cold all come off the old plant's cost.
            Assert.Equal(-500 + 876 - 23 * fuelPerKwh - 1 - ((2 + 8 / 3) * 0.2 + 100 + 80 / 3), .ersparnis, 2)
        End With
    End Sub

    <Fact>
    Public Sub BoilerWithoutHotWaterCountsItsHeatingOnly()
        SetUpPlant(1, 1)
        AddPortfolio()
        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1)
            .output(EU.wa).aktiv = False
            .basiskessel.warmwasserbereitungintegriert = False
            .basiskessel.warmwasser_leistung = 0
        End With
        ' ApplyGroupRules then adds a district-heating link for the hot water.
        With CALDEFEN_Anlagen.CurrentPortfolio
            .anzahlanlagen = 3
            ReDim Preserve .anlagen(3)
            .anlagen(3).gruppe = 3
            .anlagen(3).aktiv = .anlagen(1).aktiv
            ReDim .anlagen(3).input(20) : ReDim .anlagen(3).output(20)
            .anlagen(3).input(18).aktiv = True
            .anlagen(3).output(EU.wh).aktiv = True
            .anlagen(3).output(EU.wa).aktiv = True
            .anlagen(3).output(EU.co2).aktiv = True
            .anlagen(3).basisfernwaermeanbindung.arbeitspreis = {0.1}
            .anlagen(3).basisfernwaermeanbindung.grundpreis_jaehrlich = {0}
        End With
        MWaerme.YearlyNormalizedValues(11, 1).wertheizungnt = 10
        MWaerme.YearlyNormalizedValues(11, 1).wertheizungsumme = 10
        ' Too cold for the pump: the hot water passes the boiler and goes to the link.
        MWaerme.YearlyNormalizedValues(20, 1).wertww = 5
        FormDataStore.Parameters(0).ResultSeriesA(20) = -25

        PlantEnergyCalculator.SimulateAnnualBalance(1, False, False, 3)

        Dim plants = CALDEFEN_Anlagen.CurrentPortfolio.anlagen
        Assert.Equal(3, plants(1).EnergyFlows(EU.wh).erzeugung(1, 11), 4)
        Assert.Equal(0, plants(1).teilbetrieb(20, 1), 9)
        Assert.Equal(5, plants(3).EnergyFlows(EU.wa).erzeugung(1, 20), 4)
        Assert.Equal(0.5, CALDEFEN_Anlagen.CurrentPortfolio.kosten(0, 1, 20), 4)
        ' Boiler heat in the pump's figures is its heating only.
        Assert.Equal(3, MWP_Anlagen.HeatPumps(1).summewaermekessel(1), 4)
        Assert.Equal(0, MWP_Anlagen.HeatPumps(1).summeheizungungedeckt(1), 4)
        Assert.Equal(0, MWP_Anlagen.HeatPumps(1).summewwungedeckt(1), 4)
    End Sub

    <Fact>
    Public Sub HeatingRodTopsUpOnlyInTheRodControlMode()
        SetUpPlant(1, 1)
        MWaerme.YearlyNormalizedValues(10, 1).wertheizungnt = 10
        FormDataStore.Parameters(0).ResultSeriesA(10) = 0
        With MWP_Anlagen.HeatPumps(1)
            .fuehrungsart = 2
            .einzelmodule(0).heizstableistung = 3
            .einzelmodule(1).heizstableistung = 3
        End With

        PlantEnergyCalculator.SimulateAnnualBalance(1, False, False, 1)

        With MWP_Anlagen.HeatPumps(1)
            ' The compressor gives 7 kWh at COP 3.5, the rod the missing 3 kWh at 1 kWh each.
            Assert.Equal(10, .einzelmodule(1).waermeerzeugungheizung(10, 1), 9)
            Assert.Equal(2 + 3, .einzelmodule(1).stromfremdeinsatz(10, 1), 9)
            Assert.Equal(0, .summeheizungungedeckt(1), 9)
            Assert.Equal(1, .einzelmodule(1).teilbetrieb(10, 1), 9)
            ' The rod ran at 0 °C, which raises the bivalent point from -20 °C.
            Assert.Equal(0, .bivalenzpunkt(1), 9)
            Assert.Equal(-20, .abschaltpunkt(1), 9)
        End With

        ' Control mode 1 is for pumps without a rod: this one is left out with no running time.
        MWP_Anlagen.HeatPumps(1).fuehrungsart = 1
        PlantEnergyCalculator.SimulateAnnualBalance(1, False, False, 1)
        Assert.Equal(0, MWP_Anlagen.HeatPumps(1).einzelmodule(0).betriebsstundenschnitt)
        Assert.Equal(0, MWP_Anlagen.HeatPumps(1).ersparnis)
    End Sub

    <Fact>
    Public Sub GrantsOfEveryDelayedModuleReachTheSavings()
        ' Two modules, the second commissioned a year later; one fixed investment grant of 1000
        ' for which both qualify (output 7 lies inside 0..100).
        SetUpPlant(2, 1)
        With MWP_Anlagen.HeatPumps(1)
            .anzahleinzelmodule = 2
            ReDim Preserve .einzelmodule(2)
            .einzelmodule(2) = .einzelmodule(1)
            .einzelmodule(2).versetzte_inbetriebnahme_stunden = 8760
        End With
        CashflowLoader.ScheduleLength = 1
        ReDim CashflowLoader.Records(1)
        ReDim CashflowLoader.Schedule(1, 2)
        Dim tranche As New CashflowLoader.Bucket With {.Lines = New String(5) {}, .Notes = New String(5) {}, .Grid = New String(5, 2) {}, .Factors = {1000}}
        CashflowLoader.Schedule(1, 1) = New CashflowLoader.ScheduleCell With {
            .TrancheCount = 1, .Tranches = {tranche, tranche}, .IsInvestmentGrant = True, .YieldB = 0, .Yield = 100}
        ReDim MWP_Anlagen.HeatPumps(1).zuschlag(1, 2)
        MWP_Anlagen.HeatPumps(1).ersparnis = 0

        PlantEnergyCalculator.InitializeStorageArrays(1)

        With MWP_Anlagen.HeatPumps(1)
            Assert.True(.zeitversatz_vorhanden)
            Assert.Equal(1000, .zuschlag(1, 2).Items(1).Amounts(2))
            ' Both grants, less the additional investment of 500.
            Assert.Equal(2 * 1000 - 500, .ersparnis, 9)
        End With
    End Sub

    <Fact>
    Public Sub StoreStartsTheMidYearStartAtItsInitialTemperature()
        ' A heating store of 1000 l that loses 45 kWh a day at 65 °C, from 1 July (hour 4345) on;
        ' nothing charges it, so it stays at its initial 20 °C and loses nothing.
        SetUpPlant(2, 4345)
        With FormDataStore.Parameters(0)
            .StorageMode = 1
            ReDim .ResultSeriesE(8760) : ReDim .ResultSeriesF(8760) : ReDim .ResultSeriesG(8760)
            For h = 0 To 8760
                .ResultSeriesE(h) = 44 : .ResultSeriesF(h) = 36 : .ResultSeriesG(h) = 28
            Next
        End With
        With MWP_Anlagen.HeatPumps(1)
            .anzahlwaermespeicher = 1
            ReDim .waermespeicher(1)
            .waermespeicher(1).Height = 1000
            .waermespeicher(1).HeatLoss = 45
        End With

        PlantEnergyCalculator.SimulateAnnualBalance(1, True, False, 1)

        With MWP_Anlagen.HeatPumps(1)
            Assert.Equal(20, .puffertempverlauf_heiz(1, 4345), 9)
            Assert.Equal(0, .summebereitschaftsverlusteheizung(1, 1), 9)
        End With
    End Sub

    ' With the plant's own stores kept (storage mode 1), store 0 holds the totals over them: a
    ' second run of the same pump gives the same totals, not twice the limit and the loss.
    <Fact>
    Public Sub KeptStoresGiveTheSameTotalsOnEveryRun()
        SetUpPlant(1, 1)
        FormDataStore.Parameters(0).StorageMode = 1
        With MWP_Anlagen.HeatPumps(1)
            .anzahlwaermespeicher = 1
            ReDim .waermespeicher(1)
            .waermespeicher(1).Volume = 800
            .waermespeicher(1).HeatLoss = 45
            .waermespeicher(1).UpperLimit = 4
            .waermespeicher(1).ReserveCapacity = 30
        End With

        PlantEnergyCalculator.SimulateAnnualBalance(1, True, False, 1)
        PlantEnergyCalculator.SimulateAnnualBalance(1, True, False, 1)

        With MWP_Anlagen.HeatPumps(1).waermespeicher(0)
            Assert.Equal(800, .Volume)
            Assert.Equal(45, .HeatLoss, 9)
            Assert.Equal(4, .UpperLimit, 9)
            Assert.Equal(30, .ReserveCapacity, 9)
        End With
    End Sub

End Class
