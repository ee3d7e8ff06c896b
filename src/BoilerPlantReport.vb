' Turns the hourly results already stored for the HeatPumps entry at index e into yearly and
' whole-period economic and energy figures. After the reset and plant aggregation calls, it sums
' surcharges, prices each module's external power hour by hour, adds generator fuel cost and heat
' export revenue, and from these builds per-year total cost, savings against PreviousPortfolio and
' CurrentPortfolio, net present value and cash flow. It then totals self-consumption, boiler heat,
' uncovered demand, stored heat, partial-load hour counts, maintenance, standby losses and group
' heat production, and ends by writing an energy balance into CurrentPortfolio.anlagen(0).
' Throughout, Utilities2.StatusCode is the number of years and index 0 of a year or hour dimension
' collects the sum over the others. Many of those index-0 slots are added to without being cleared
' here, so they must hold zero on entry.
Imports WindowsApplication1.MWP_Anlagen
Imports WindowsApplication1.CALDEFEN_Anlagen
Imports WindowsApplication1.MWaerme

Partial Module BoilerPlantReport
    ''' <summary>
    ''' e selects the HeatPumps entry that is read and written; year arrays are expected to run 0 to
    ''' Utilities2.StatusCode and hourly arrays 0 to 8760. Later blocks depend on earlier ones: the
    ''' NPV needs the yearly savings before they are made cumulative, and the closing energy balance
    ''' needs the group heat totals built just before it.
    ''' </summary>
    Public Sub CalculatePlantEconomics(ByVal e As Integer)
        Dim ii As Integer
        Dim jj As Integer

        ' Holds one hour's teilbetrieb value for the continuous partial-load classification.
        Dim wert As Double
        Dim k As Integer
        ' The meaning of i changes between blocks: mostly a year, but a module column in the
        ' surcharge text block and a storage index in the standby block.
        Dim i As Integer
        Dim j As Integer
        Dim m As Integer

        ' Holds one hour's heating or hot water balance; only its sign picks the branch.
        Dim waermeueberproduktion As Double
        Dim z As Integer
        ' In fixed-stage mode, the smallest distance found so far between teilbetrieb and a stage.
        Dim n As Double


        ' The same reset is called again after the power and fuel cost steps, right before the
        ' heat export sums.
        Call PlantAnalysis.ResetHeatSeries(e)
        Call PlantEnergyAllocator.AggregatePlantTotals()

        'zuschlaege
        If HeatPumps(e).zeitversatz_vorhanden = True Then
            ' With a time offset the surcharge loops cover the module columns 1 to
            ' anzahleinzelmodule; without one they cover only column 0. For example, with 3
            ' modules jj = 1 and ii = 3. With the flag set and no modules, jj = 1 and ii = 0, so
            ' every loop over jj to ii is skipped.
            jj = 1
            ii = HeatPumps(e).anzahleinzelmodule
        ElseIf HeatPumps(e).zeitversatz_vorhanden = False Then
            jj = 0
            ii = 0
        End If

        HeatPumps(e).zuschlaggesamt = 0.0#
        HeatPumps(e).zuschlaggesamtnurpositiv = 0.0#
        HeatPumps(e).zuschlaggesamtnurnegativ = 0.0#
        ' ReDim clears the yearly sums. Their index 0 is never written below because the year loop
        ' starts at 1; the whole-period figure goes into zuschlaggesamt.
        ReDim HeatPumps(e).zuschlagsummejahr(Utilities2.StatusCode)
        ReDim HeatPumps(e).zuschlagsummejahrnurpositiv(Utilities2.StatusCode)
        ReDim HeatPumps(e).zuschlagsummejahrnurnegativ(Utilities2.StatusCode)
        ' Only when there are at least two module columns, each enabled schedule entry adds every
        ' module's amounts, including the whole-period amount at m = 0, into column 0. The roi and
        ' formula-text code further down read column 0. Example: modules with 100 and 50 in year 3
        ' add 150 to column 0's year 3. With exactly one module jj = ii = 1 and nothing is rolled
        ' up.
        If jj < ii Then    'wenn zeitversatz vorhanden
            For k = 1 To CashflowLoader.ScheduleLength
                If HeatPumps(e).zuschlag(k, 0).Enabled = True Then
                    For j = jj To ii
                        For m = 0 To Utilities2.StatusCode
                            HeatPumps(e).zuschlag(k, 0).Items(0).Amounts(m) = HeatPumps(e).zuschlag(k, 0).Items(0).Amounts(m) + HeatPumps(e).zuschlag(k, j).Items(0).Amounts(m)
                        Next
                    Next
                End If
            Next
        End If
        ' Because jj is 1 whenever module columns are used, column 0 is left out here, so the
        ' amounts just rolled into it are not counted a second time.
        For j = jj To ii    '0 insgesamt, 1 erster einzelmodulzuschlag
            For k = 1 To CashflowLoader.ScheduleLength
                If HeatPumps(e).zuschlag(k, j).Enabled = True Then
                    For m = 1 To Utilities2.StatusCode
                        HeatPumps(e).zuschlagsummejahr(m) = HeatPumps(e).zuschlagsummejahr(m) + HeatPumps(e).zuschlag(k, j).Items(0).Amounts(m)
                        ' A zero amount goes to the negative branch, which leaves those sums
                        ' unchanged.
                        If HeatPumps(e).zuschlag(k, j).Items(0).Amounts(m) > 0.0# Then
                            HeatPumps(e).zuschlagsummejahrnurpositiv(m) = HeatPumps(e).zuschlagsummejahrnurpositiv(m) + HeatPumps(e).zuschlag(k, j).Items(0).Amounts(m)
                            HeatPumps(e).zuschlaggesamtnurpositiv = HeatPumps(e).zuschlaggesamtnurpositiv + HeatPumps(e).zuschlag(k, j).Items(0).Amounts(m)
                        Else
                            HeatPumps(e).zuschlagsummejahrnurnegativ(m) = HeatPumps(e).zuschlagsummejahrnurnegativ(m) + HeatPumps(e).zuschlag(k, j).Items(0).Amounts(m)
                            HeatPumps(e).zuschlaggesamtnurnegativ = HeatPumps(e).zuschlaggesamtnurnegativ + HeatPumps(e).zuschlag(k, j).Items(0).Amounts(m)
                        End If
                    Next
                    ' zuschlaggesamt takes the stored whole-period amount Amounts(0) once per
                    ' enabled entry, not the sum of the yearly amounts added above.
                    HeatPumps(e).zuschlaggesamt = HeatPumps(e).zuschlaggesamt + HeatPumps(e).zuschlag(k, j).Items(0).Amounts(0)
                End If
            Next
        Next


        ' kostensummestromfremd is (module, year): (j, i) is one module's yearly cost, (0, i) the
        ' year's total over modules, and (j, 0) a module's total over years, which is added to
        ' without being cleared here.
        For i = 1 To Utilities2.StatusCode
            HeatPumps(e).kostensummestromfremd(0, i) = 0.0#    'spitzenlast
            For j = 1 To HeatPumps(e).anzahleinzelmodule      'kosten stromfremdbezug aus solldeckung einzelmodule
                HeatPumps(e).kostensummestromfremd(j, i) = 0.0#
                ' Every year has exactly 8760 hours, matching the size of the hourly arrays.
                For k = 1 To 8760
                    ' Each hour is priced at ActiveFlowTemperature when the load profile flags it with aoq and at
                    ' ActiveReturnTemperature otherwise. The yearly base and demand charges are then added on top of
                    ' each module's energy cost.
                    If LoadProfile.HourlyData(k, i).IsActive Then
                        HeatPumps(e).kostensummestromfremd(j, i) = HeatPumps(e).kostensummestromfremd(j, i) + HeatPumps(e).einzelmodule(j).stromfremdeinsatz(k, i) * FormDataStore.Parameters(i).ActiveFlowTemperature
                    Else
                        HeatPumps(e).kostensummestromfremd(j, i) = HeatPumps(e).kostensummestromfremd(j, i) + HeatPumps(e).einzelmodule(j).stromfremdeinsatz(k, i) * FormDataStore.Parameters(i).ActiveReturnTemperature
                    End If
                Next
                ' Example: two modules whose hourly energy costs come to 400 and 600 in a year
                ' with grundpreis 50 and leistungspreis 30 end at 480 and 680, so (0, i) becomes
                ' 1160.
                HeatPumps(e).kostensummestromfremd(j, i) = HeatPumps(e).kostensummestromfremd(j, i) + HeatPumps(e).kostensummestromfremd_grundpreis(i)
                HeatPumps(e).kostensummestromfremd(j, i) = HeatPumps(e).kostensummestromfremd(j, i) + HeatPumps(e).kostensummestromfremd_leistungspreis(i)
                HeatPumps(e).kostensummestromfremd(0, i) = HeatPumps(e).kostensummestromfremd(0, i) + HeatPumps(e).kostensummestromfremd(j, i)
                HeatPumps(e).kostensummestromfremd(j, 0) = HeatPumps(e).kostensummestromfremd(j, 0) + HeatPumps(e).kostensummestromfremd(j, i)
            Next
        Next

        ' After the loop above, i holds Utilities2.StatusCode + 1, so these arrays run from 0 to
        ' Utilities2.StatusCode + 1. ReDim also zeroes them, so index 0 starts clean for the fuel
        ' sums. They are reallocated even when no generator is active, and their later reads are
        ' guarded by stromerzeuger_aktiv.
        ReDim HeatPumps(e).stromerzeuger_brennstoffeinsatz(i)
        ReDim HeatPumps(e).stromerzeuger_brennstoffkosten(i)
        If HeatPumps(e).stromerzeuger_aktiv = True Then    'stromerzeuger
            For i = 1 To Utilities2.StatusCode
                For j = 1 To 8760
                    ' stromerzeuger_map is (hour, year). Row 0 receives each year's hourly sum and
                    ' (0, 0) the total over years, both added to whatever those slots already
                    ' hold.
                    HeatPumps(e).stromerzeuger_map(0, i) = HeatPumps(e).stromerzeuger_map(0, i) + HeatPumps(e).stromerzeuger_map(j, i)
                Next
                HeatPumps(e).stromerzeuger_map(0, 0) = HeatPumps(e).stromerzeuger_map(0, 0) + HeatPumps(e).stromerzeuger_map(0, i)
            Next
            'brennstoffkosten
            For i = 1 To Utilities2.StatusCode
                ' Fuel input is yearly output divided by the efficiency stromerzeuger_wirk, and
                ' its cost uses that year's Shares of the price record chosen by
                ' stromerzeuger_brennstoff. Example: 900 of output at efficiency 0.3 needs 3000,
                ' which at a price of 0.05 costs 150.
                HeatPumps(e).stromerzeuger_brennstoffeinsatz(i) = HeatPumps(e).stromerzeuger_map(0, i) / HeatPumps(e).stromerzeuger_wirk
                HeatPumps(e).stromerzeuger_brennstoffeinsatz(0) = HeatPumps(e).stromerzeuger_brennstoffeinsatz(0) + HeatPumps(e).stromerzeuger_brennstoffeinsatz(i)
                HeatPumps(e).stromerzeuger_brennstoffkosten(i) = HeatPumps(e).stromerzeuger_brennstoffeinsatz(i) * PriceTable.Records(HeatPumps(e).stromerzeuger_brennstoff).Shares(i)
                HeatPumps(e).stromerzeuger_brennstoffkosten(0) = HeatPumps(e).stromerzeuger_brennstoffkosten(0) + HeatPumps(e).stromerzeuger_brennstoffkosten(i)
            Next
        End If

        ' Repeats the earlier reset before the heat export and balance sums.
        Call PlantAnalysis.ResetHeatSeries(e)

        ' These two arrays are reallocated on each call, so the export sums below start from zero,
        ' unlike several accumulators further down.
        ReDim HeatPumps(e).summewaermeeinspeisung(Utilities2.StatusCode)    'waermeeinspeisung
        ReDim HeatPumps(e).einnahmenwaermeeinspeisung(Utilities2.StatusCode)
        For i = 1 To Utilities2.StatusCode
            For j = 1 To 8760
                HeatPumps(e).summewaermeeinspeisung(i) = HeatPumps(e).summewaermeeinspeisung(i) + HeatPumps(e).waermeeinspeisung(j, i)
            Next
            ' summewaermeeinspeisung(i) is the sum of the hourly waermeeinspeisung of year i.
            HeatPumps(e).summewaermeeinspeisung(0) = HeatPumps(e).summewaermeeinspeisung(0) + HeatPumps(e).summewaermeeinspeisung(i)
            ' Revenue for each year is that year's exported heat times that year's price HeatExchangerArea.
            ' Index 0 collects both totals.
            HeatPumps(e).einnahmenwaermeeinspeisung(i) = HeatPumps(e).summewaermeeinspeisung(i) * FormDataStore.Parameters(i).HeatExchangerArea
            HeatPumps(e).einnahmenwaermeeinspeisung(0) = HeatPumps(e).einnahmenwaermeeinspeisung(0) + HeatPumps(e).einnahmenwaermeeinspeisung(i)
        Next

        ' The three whole-period totals restart at zero, so they only collect the years added in
        ' the summary loop.
        HeatPumps(e).kostensummeinstandgesamt = 0.0#
        HeatPumps(e).kostensummegeneralgesamt = 0.0#
        HeatPumps(e).kostensummestromfremdgesamt = 0.0#

        HeatPumps(e).kostensummestromfremdgesamt = 0.0#

        ' roi, kapitalwert and cashflow are reallocated and zeroed each call; their index 0 is
        ' never written later and stays 0.
        ReDim HeatPumps(e).roi(Utilities2.StatusCode)
        ReDim HeatPumps(e).kapitalwert(Utilities2.StatusCode)
        ReDim HeatPumps(e).cashflow(Utilities2.StatusCode)

        'Zusammenfassung
        For i = 1 To Utilities2.StatusCode
            ' Each index-0 slot is overwritten with the running total on every pass, so after the
            ' last year it equals the sum over all years. Example: yearly external power totals
            ' 1160 and 1200 leave kostensummestromfremd(0, 0) at 2360.
            HeatPumps(e).kostensummestromfremdgesamt = HeatPumps(e).kostensummestromfremdgesamt + HeatPumps(e).kostensummestromfremd(0, i)
            HeatPumps(e).kostensummestromfremd(0, 0) = HeatPumps(e).kostensummestromfremdgesamt
            HeatPumps(e).kostensummeinstandgesamt = HeatPumps(e).kostensummeinstandgesamt + HeatPumps(e).kostensummeinstand(i)
            HeatPumps(e).kostensummeinstand(0) = HeatPumps(e).kostensummeinstandgesamt
            HeatPumps(e).kostensummegeneralgesamt = HeatPumps(e).kostensummegeneralgesamt + HeatPumps(e).kostensummegeneral(i)
            HeatPumps(e).kostensummegeneral(0) = HeatPumps(e).kostensummegeneralgesamt

            'kostensumme gesamt
            HeatPumps(e).kostensummegesamt(i) = 0.0#
            ' Example for one year: external power 1160, kostensummewaermekessel 300,
            ' kostensummeinstand 50, kostensummegeneral 20, no generator and export revenue 200
            ' give kostensummegesamt(i) = 1330.
            HeatPumps(e).kostensummegesamt(i) = HeatPumps(e).kostensummegesamt(i) + HeatPumps(e).kostensummestromfremd(0, i)
            HeatPumps(e).kostensummegesamt(i) = HeatPumps(e).kostensummegesamt(i) + HeatPumps(e).kostensummewaermekessel(i)
            HeatPumps(e).kostensummegesamt(i) = HeatPumps(e).kostensummegesamt(i) + HeatPumps(e).kostensummeinstand(i)
            HeatPumps(e).kostensummegesamt(i) = HeatPumps(e).kostensummegesamt(i) + HeatPumps(e).kostensummegeneral(i)
            If HeatPumps(e).stromerzeuger_aktiv = True Then
                HeatPumps(e).kostensummegesamt(i) = HeatPumps(e).kostensummegesamt(i) + HeatPumps(e).stromerzeuger_brennstoffkosten(i)
            End If
            HeatPumps(e).kostensummegesamt(i) = HeatPumps(e).kostensummegesamt(i) - HeatPumps(e).einnahmenwaermeeinspeisung(i)
        Next

        ' Years 1 onward are cleared; ReDim has already zeroed them, and index 0 is not used.
        For i = 1 To Utilities2.StatusCode
            HeatPumps(e).roi(i) = 0.0#
            HeatPumps(e).kapitalwert(i) = 0.0#
        Next

        For i = 1 To Utilities2.StatusCode
            ' The yearly saving is the previous portfolio's cost minus this plant's total plus the
            ' current portfolio's cost, so it is positive when the new setup is cheaper. Example:
            ' 5000 - (1330 + 3000) = 670. Enabled surcharges then add their column-0 amount for
            ' year i, including any module amounts rolled in above.
            HeatPumps(e).roi(i) = (PreviousPortfolio.kosten(0, i, 0) - (HeatPumps(e).kostensummegesamt(i) + CurrentPortfolio.kosten(0, i, 0)))
            'zuschlag hinzu
            For k = 1 To CashflowLoader.ScheduleLength
                If HeatPumps(e).zuschlag(k, 0).Enabled = True Then    'wenn zuschlag
                    HeatPumps(e).roi(i) = HeatPumps(e).roi(i) + HeatPumps(e).zuschlag(k, 0).Items(0).Amounts(i)
                End If
            Next
        Next

        ' Net present value up to year i: investment and storage cost at the start, then each
        ' year's saving discounted at rate BoilerLoadPercent, given as a fraction. Example with savings of 1000,
        ' rate 0.05 and outlay 1800: year 1 gives -847.62, year 2 gives 59.41.
        For i = 1 To Utilities2.StatusCode
            ' Each kapitalwert(i) is rebuilt from scratch: the full investment kosteninvest(0) and
            ' waermespeicher(0).Volume are taken off once, then the discounted savings of years 1
            ' to i are added.
            HeatPumps(e).kapitalwert(i) = HeatPumps(e).kapitalwert(i) - HeatPumps(e).kosteninvest(0)
            HeatPumps(e).kapitalwert(i) = HeatPumps(e).kapitalwert(i) - HeatPumps(e).waermespeicher(0).Volume
            ' This must run while roi still holds yearly savings. Further down roi becomes
            ' cumulative, and after that each roi(m) would already include the earlier years.
            For m = 1 To i
                HeatPumps(e).kapitalwert(i) = HeatPumps(e).kapitalwert(i) + (HeatPumps(e).roi(m) / (1 + FormDataStore.Parameters(0).BoilerLoadPercent) ^ m)
            Next
        Next

        'Kapitalwert
        For i = 1 To Utilities2.StatusCode 'für gleichstand mit gut
            ' Cash flow uses each year's own investment kosteninvest(i), while roi and kapitalwert
            ' use the whole-period kosteninvest(0). Example: a saving of 670 with kosteninvest(1)
            ' = 1000 and storage cost 200 gives cashflow(1) = -530.
            HeatPumps(e).cashflow(i) = HeatPumps(e).roi(i)
            HeatPumps(e).cashflow(i) = HeatPumps(e).cashflow(i) - HeatPumps(e).kosteninvest(i)
        Next
        HeatPumps(e).cashflow(1) = HeatPumps(e).cashflow(1) - HeatPumps(e).waermespeicher(0).Volume
        ' From here roi is cumulative: year 1 carries the whole investment and storage cost, and
        ' each later year adds the previous total. Example: savings 670 and 700, investment 1000
        ' and storage 200 give roi(1) = -530 and roi(2) = 170, so year 2 is the first in which the
        ' accumulated savings cover the outlay.
        HeatPumps(e).roi(1) = HeatPumps(e).roi(1) - HeatPumps(e).kosteninvest(0)
        HeatPumps(e).roi(1) = HeatPumps(e).roi(1) - HeatPumps(e).waermespeicher(0).Volume
        For i = 2 To Utilities2.StatusCode
            HeatPumps(e).roi(i) = HeatPumps(e).roi(i) + HeatPumps(e).roi(i - 1)
        Next


        ' For the whole-period total, surcharges and export revenue reduce it. Investment,
        ' storage, RunTimeSeconds, generator fuel, grid power, maintenance, overhaul and the current
        ' portfolio's total raise it.
        HeatPumps(e).kostengesamt = 0.0#

        ' zuschlaggesamt is built from the Amounts(0) values summed earlier and is subtracted, so
        ' positive surcharges lower the total.
        HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt - HeatPumps(e).zuschlaggesamt

        HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt - HeatPumps(e).einnahmenwaermeeinspeisung(0)
        HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt + HeatPumps(e).kosteninvest(0)
        HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt + HeatPumps(e).waermespeicher(0).Volume
        HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt + FormDataStore.Parameters(0).RunTimeSeconds

        If HeatPumps(e).stromerzeuger_aktiv = True Then
            HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt + HeatPumps(e).stromerzeuger_brennstoffkosten(0)
        End If

        HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt + HeatPumps(e).kostensummestromfremdgesamt
        HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt + HeatPumps(e).kostensummeinstandgesamt
        HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt + HeatPumps(e).kostensummegeneralgesamt

        ' CurrentPortfolio.kosten(0, 0, 0) is added with no PreviousPortfolio term, so
        ' kostengesamt is this setup's total cost over the period, not a saving.
        HeatPumps(e).kostengesamt = HeatPumps(e).kostengesamt + CurrentPortfolio.kosten(0, 0, 0)

        ' These year sums are reallocated and zeroed. brennstoffeinsatzkessel is (fuel record,
        ' year), sized by PriceTable.RecordCount.
        ReDim HeatPumps(e).summewaermekessel(Utilities2.StatusCode)
        ReDim HeatPumps(e).summeheizungungedeckt(Utilities2.StatusCode)
        ReDim HeatPumps(e).summewwungedeckt(Utilities2.StatusCode)
        ReDim HeatPumps(e).brennstoffeinsatzkessel(PriceTable.RecordCount, Utilities2.StatusCode)

        For i = 1 To Utilities2.StatusCode
            For j = 1 To 8760
                ' The hourly self-consumption series are summed into row 0 of year i; row 0 is not
                ' cleared first.
                HeatPumps(e).waermeselbstverbrauchgesamt(0, i) = HeatPumps(e).waermeselbstverbrauchgesamt(0, i) + HeatPumps(e).waermeselbstverbrauchgesamt(j, i)
                HeatPumps(e).waermeselbstverbrauchheizung(0, i) = HeatPumps(e).waermeselbstverbrauchheizung(0, i) + HeatPumps(e).waermeselbstverbrauchheizung(j, i)
                HeatPumps(e).waermeselbstverbrauchww(0, i) = HeatPumps(e).waermeselbstverbrauchww(0, i) + HeatPumps(e).waermeselbstverbrauchww(j, i)

                ' Hours are split by whether the group module einzelmodule(0) is on. When it is
                ' on, each balance's sign decides between counting waste and counting boiler heat
                ' plus uncovered demand. When it is off, the boiler heat for both uses, both
                ' balances and the waste are all added. Example: an on-hour with
                ' waermesaldoheizung = -5 and waermesaldoww = 3 adds waermevergeudung(j, i) once,
                ' the hot water boiler output, and 3 to summewwungedeckt(i).
                If HeatPumps(e).einzelmodule(0).eingeschaltet(j, i) = True Then
                    If HeatPumps(e).kaeltesaldo(j, i) <= 0.0# Then
                    ElseIf HeatPumps(e).kaeltesaldo(j, i) > 0.0# Then
                        ' Only hours with a positive kaeltesaldo add to summekaeltefremdbezug,
                        ' which is not reallocated here and so adds to its prior contents.
                        HeatPumps(e).summekaeltefremdbezug(i) = HeatPumps(e).summekaeltefremdbezug(i) + HeatPumps(e).kaeltesaldo(j, i)
                    End If

                    waermeueberproduktion = HeatPumps(e).waermesaldoheizung(j, i)
                    If waermeueberproduktion < 0.0# Then
                        HeatPumps(e).waermevergeudung(0, i) = HeatPumps(e).waermevergeudung(0, i) + HeatPumps(e).waermevergeudung(j, i)
                    ElseIf waermeueberproduktion >= 0.0# Then
                        ' CurrentPortfolio.EnergyFlows arrays are indexed (year, hour), the reverse of the
                        ' HeatPumps arrays' (hour, year). et(11) is taken for heating and et(17)
                        ' for hot water.
                        HeatPumps(e).summewaermekessel(i) = HeatPumps(e).summewaermekessel(i) + CurrentPortfolio.EnergyFlows(11).erzeugung(i, j)
                        ' A non-negative heating balance in an on-hour is counted as uncovered
                        ' heating, and the boiler's heating output for that hour is added.
                        HeatPumps(e).summeheizungungedeckt(i) = HeatPumps(e).summeheizungungedeckt(i) + HeatPumps(e).waermesaldoheizung(j, i)
                    End If
                    waermeueberproduktion = HeatPumps(e).waermesaldoww(j, i)
                    If waermeueberproduktion < 0.0# Then
                        HeatPumps(e).waermevergeudung(0, i) = HeatPumps(e).waermevergeudung(0, i) + HeatPumps(e).waermevergeudung(j, i)
                    ElseIf waermeueberproduktion >= 0.0# Then
                        HeatPumps(e).summewaermekessel(i) = HeatPumps(e).summewaermekessel(i) + CurrentPortfolio.EnergyFlows(17).erzeugung(i, j)
                        HeatPumps(e).summewwungedeckt(i) = HeatPumps(e).summewwungedeckt(i) + HeatPumps(e).waermesaldoww(j, i)
                    End If

                    'wenn einspeisung = ivgm
                Else
                    ' When the group is off, boiler output for heating and hot water is taken in
                    ' full and both balances count as uncovered.
                    HeatPumps(e).summewaermekessel(i) = HeatPumps(e).summewaermekessel(i) + CurrentPortfolio.EnergyFlows(11).erzeugung(i, j) + CurrentPortfolio.EnergyFlows(17).erzeugung(i, j)
                    HeatPumps(e).summeheizungungedeckt(i) = HeatPumps(e).summeheizungungedeckt(i) + HeatPumps(e).waermesaldoheizung(j, i)
                    HeatPumps(e).summewwungedeckt(i) = HeatPumps(e).summewwungedeckt(i) + HeatPumps(e).waermesaldoww(j, i)
                    HeatPumps(e).waermevergeudung(0, i) = HeatPumps(e).waermevergeudung(0, i) + HeatPumps(e).waermevergeudung(j, i)
                End If
            Next
            ' Only plants in gruppe 1 whose basiskessel fuel is 1, 4, 5, 7 or 8 contribute. Each
            ' adds its own EnergyFlows(fuel).verbrauch(i, 0) into the row for that fuel, and other
            ' fuel numbers are ignored. Plants are read from index 1, and anlagen(0) is rebuilt at
            ' the end of this method.
            For j = 1 To CurrentPortfolio.anzahlanlagen
                With CurrentPortfolio.anlagen(j)
                    If (.gruppe = 1) Then
                        Select Case .basiskessel.brennstoff
                            Case 1, 4, 5, 7, 8
                                HeatPumps(e).brennstoffeinsatzkessel(.basiskessel.brennstoff, i) = HeatPumps(e).brennstoffeinsatzkessel(.basiskessel.brennstoff, i) + .EnergyFlows(.basiskessel.brennstoff).verbrauch(i, 0)
                        End Select
                    End If
                End With
            Next

            'stromfremderzeugung
            CurrentPortfolio.EnergyFlows(20).erzeugung(i, 0) = CurrentPortfolio.EnergyFlows(20).erzeugung(i, 0) + HeatPumps(e).einzelmodule(0).stromfremdeinsatz(0, i) * FormDataStore.Parameters(0).PeakPower
            ' Together with the line before, the group's yearly stromfremdeinsatz scaled by
            ' Parameters(0).PeakPower is added to both year i and (0, 0) of EnergyFlows(20). (0,
            ' 0) therefore ends as the sum over the years, on top of any value already held in
            ' CurrentPortfolio.
            CurrentPortfolio.EnergyFlows(20).erzeugung(0, 0) = CurrentPortfolio.EnergyFlows(20).erzeugung(0, 0) + HeatPumps(e).einzelmodule(0).stromfremdeinsatz(0, i) * FormDataStore.Parameters(0).PeakPower

            'selbstverbrauchsummen
            HeatPumps(e).waermeselbstverbrauchgesamt(0, 0) = HeatPumps(e).waermeselbstverbrauchgesamt(0, 0) + HeatPumps(e).waermeselbstverbrauchgesamt(0, i)
            HeatPumps(e).waermeselbstverbrauchheizung(0, 0) = HeatPumps(e).waermeselbstverbrauchheizung(0, 0) + HeatPumps(e).waermeselbstverbrauchheizung(0, i)
            HeatPumps(e).waermeselbstverbrauchww(0, 0) = HeatPumps(e).waermeselbstverbrauchww(0, 0) + HeatPumps(e).waermeselbstverbrauchww(0, i)

            HeatPumps(e).waermevergeudung(0, 0) = HeatPumps(e).waermevergeudung(0, 0) + HeatPumps(e).waermevergeudung(0, i)

            'nicht gedeckt
            HeatPumps(e).summeheizungungedeckt(0) = HeatPumps(e).summeheizungungedeckt(0) + HeatPumps(e).summeheizungungedeckt(i)
            HeatPumps(e).summewwungedeckt(0) = HeatPumps(e).summewwungedeckt(0) + HeatPumps(e).summewwungedeckt(i)
            HeatPumps(e).summewaermekessel(0) = HeatPumps(e).summewaermekessel(0) + HeatPumps(e).summewaermekessel(i)
            ' Starting k at 0 also folds fuel row 0 into the period column.
            For k = 0 To PriceTable.RecordCount
                HeatPumps(e).brennstoffeinsatzkessel(k, 0) = HeatPumps(e).brennstoffeinsatzkessel(k, 0) + HeatPumps(e).brennstoffeinsatzkessel(k, i)
            Next
        Next



        ' eigenwaermeanteil is waermeselbstverbrauchgesamt over the group's waermeerzeugunggesamt,
        ' for example 800 / 1000 = 0.8. When production is zero or negative the share is set to 1,
        ' not 0.
        ReDim HeatPumps(e).eigenwaermeanteil(Utilities2.StatusCode)
        For i = 1 To Utilities2.StatusCode
            If HeatPumps(e).einzelmodule(0).waermeerzeugunggesamt(0, i) > 0.0# Then 'sonst 1
                HeatPumps(e).eigenwaermeanteil(i) = HeatPumps(e).waermeselbstverbrauchgesamt(0, i) / HeatPumps(e).einzelmodule(0).waermeerzeugunggesamt(0, i)
            Else
                HeatPumps(e).eigenwaermeanteil(i) = 1.0#
            End If
        Next
        If HeatPumps(e).einzelmodule(0).waermeerzeugunggesamt(0, 0) > 0.0# Then    'jahres
            HeatPumps(e).eigenwaermeanteil(0) = HeatPumps(e).waermeselbstverbrauchgesamt(0, 0) / HeatPumps(e).einzelmodule(0).waermeerzeugunggesamt(0, 0)
        Else
            HeatPumps(e).eigenwaermeanteil(0) = 1.0#
        End If

        ' The loop starts at 0, so the whole-period share is computed the same way as each year's.
        ' Zero demand in YearlyNormalizedValues gives 0, unlike the default of 1 above.
        ReDim HeatPumps(e).deckungsanteilheizung(Utilities2.StatusCode)
        For i = 0 To Utilities2.StatusCode
            If YearlyNormalizedValues(0, i).wertheizungsumme > 0.0# Then
                HeatPumps(e).deckungsanteilheizung(i) = HeatPumps(e).waermeselbstverbrauchheizung(0, i) / YearlyNormalizedValues(0, i).wertheizungsumme
            Else
                HeatPumps(e).deckungsanteilheizung(i) = 0.0#
            End If
        Next

        ReDim HeatPumps(e).deckungsanteilww(Utilities2.StatusCode)
        For i = 0 To Utilities2.StatusCode
            If YearlyNormalizedValues(0, i).wertww > 0.0# Then
                HeatPumps(e).deckungsanteilww(i) = HeatPumps(e).waermeselbstverbrauchww(0, i) / YearlyNormalizedValues(0, i).wertww
            Else
                HeatPumps(e).deckungsanteilww(i) = 0.0#
            End If
        Next

        ReDim HeatPumps(e).deckungsanteilkaelte(Utilities2.StatusCode)
        For i = 0 To Utilities2.StatusCode
            If YearlyNormalizedValues(0, i).wertkaelte > 0.0# Then
                ' The cold share uses the group's kaelteerzeugung, which this method reads but
                ' does not sum.
                HeatPumps(e).deckungsanteilkaelte(i) = HeatPumps(e).einzelmodule(0).kaelteerzeugung(0, i) / YearlyNormalizedValues(0, i).wertkaelte
            Else
                HeatPumps(e).deckungsanteilkaelte(i) = 0.0#
            End If
        Next


        ' Here i runs over surcharge columns jj to ii, not years, but the enabled test always
        ' reads column 0. Only records marked IsCapitalized or IsGuaranteed get formula texts.
        ' Example: Items(1).Amounts(0) = 500 and Total = 4000 give ValuesD(0) = 0.125, and a
        ' tranche factor of 0.5 gives ValuesC(0) = 0.25.
        For i = jj To ii
            For k = 1 To CashflowLoader.ScheduleLength
                If HeatPumps(e).zuschlag(k, 0).Enabled = True Then
                    If CashflowLoader.Records(k).IsCapitalized = True Or CashflowLoader.Records(k).IsGuaranteed = True Then
                        With HeatPumps(e).zuschlag(k, i)
                            ' ValuesD is updated only when Total is positive and otherwise keeps
                            ' its previous value. ValuesC likewise skips a zero Factor.
                            If .Total > 0.0# Then
                                .ValuesD(0) = .Items(1).Amounts(0) / .Total
                            End If
                            If CashflowLoader.Records(k).Tranches(1).Factor <> 0 Then
                                .ValuesC(0) = .ValuesD(0) / CashflowLoader.Records(k).Tranches(1).Factor
                            End If
                        End With
                        ' The IsActive flag picks the unit label Name or Unit, and with Unit the values
                        ' are scaled by 100. Chr(178) is the superscript two of the "/m²" unit.
                        ' awx is appended to, not replaced, on each pass.
                        For m = 1 To 5     '1 rohstoffpreis formel
                            ' m runs over the five TextTable245 entries. With IsActive false and
                            ' ValuesD(0) = 0.125, TextsB(m) starts with "0.125". With IsActive
                            ' true the value becomes 12.5 and is formatted as "12.50".
                            If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                                HeatPumps(e).zuschlag(k, i).Items(1).TextsB(m) = Format(HeatPumps(e).zuschlag(k, i).ValuesD(0), "0.00#") + " " + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name + "/m" & Chr(178) & "" 'formel
                                ' The unit name and the LabelSet3 suffix chosen by
                                ' FormTextLoader.StepCounter are part of the custom format string
                                ' itself, and Schedule(k, 1) factors are indexed by the surcharge
                                ' column i.
                                HeatPumps(e).zuschlag(k, i).Items(1).TextsC(m) = HeatPumps(e).zuschlag(k, i).Items(1).TextsC(m) + StringTable.TextTable245(m) + "[=]" + Format(HeatPumps(e).zuschlag(k, i).ValuesC(0), "0.000#") _
                                + " = " + Format(CashflowLoader.Schedule(k, 1).Tranches(1).Factors(i), "0.00# " + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name + "/m" & Chr(178) & StringResources.LabelSet3(FormTextLoader.StepCounter)) + "" 'formel
                            ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = True Then
                                HeatPumps(e).zuschlag(k, i).Items(1).TextsB(m) = Format(HeatPumps(e).zuschlag(k, i).ValuesD(0) * 100.0#, "0.00#") + " " + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit + "/m" & Chr(178) & "" 'formel
                                HeatPumps(e).zuschlag(k, i).Items(1).TextsC(m) = HeatPumps(e).zuschlag(k, i).Items(1).TextsC(m) + StringTable.TextTable245(m) + "[=]" + Format(HeatPumps(e).zuschlag(k, i).ValuesC(0), "0.000#") _
                                + " = " + Format(CashflowLoader.Schedule(k, 1).Tranches(1).Factors(i) * 100.0#, "0.00# " + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit + "/m" & Chr(178) & StringResources.LabelSet3(FormTextLoader.StepCounter)) + ""                       'formel
                            End If
                        Next
                    End If
                End If
            Next
        Next

        ' Only positive hourly pufferaktivitaet values count, so hours with negative values add
        ' nothing. Example: 4, -2 and 3 give 7. Per storage z and year i the sum also goes into
        ' (z, 0), (0, i) and, after the years, (0, 0). Storage row 0 of pufferaktivitaet is not
        ' read here because z starts at 1.
        ReDim HeatPumps(e).summewaermegespeichertheizung(HeatPumps(e).anzahlwaermespeicher, Utilities2.StatusCode)
        ReDim HeatPumps(e).summewaermegespeichertww(HeatPumps(e).anzahlwaermespeicher, Utilities2.StatusCode)
        For z = 1 To HeatPumps(e).anzahlwaermespeicher
            For i = 1 To Utilities2.StatusCode
                For j = 1 To 8760
                    If HeatPumps(e).pufferaktivitaetheizung(z, j, i) > 0.0# Then
                        HeatPumps(e).summewaermegespeichertheizung(z, i) = HeatPumps(e).summewaermegespeichertheizung(z, i) + HeatPumps(e).pufferaktivitaetheizung(z, j, i)
                    End If
                    If HeatPumps(e).pufferaktivitaetww(z, j, i) > 0.0# Then
                        HeatPumps(e).summewaermegespeichertww(z, i) = HeatPumps(e).summewaermegespeichertww(z, i) + HeatPumps(e).pufferaktivitaetww(z, j, i)
                    End If
                Next
                HeatPumps(e).summewaermegespeichertheizung(z, 0) = HeatPumps(e).summewaermegespeichertheizung(z, 0) + HeatPumps(e).summewaermegespeichertheizung(z, i)
                HeatPumps(e).summewaermegespeichertww(z, 0) = HeatPumps(e).summewaermegespeichertww(z, 0) + HeatPumps(e).summewaermegespeichertww(z, i)

                HeatPumps(e).summewaermegespeichertheizung(0, i) = HeatPumps(e).summewaermegespeichertheizung(0, i) + HeatPumps(e).summewaermegespeichertheizung(z, i)
                HeatPumps(e).summewaermegespeichertww(0, i) = HeatPumps(e).summewaermegespeichertww(0, i) + HeatPumps(e).summewaermegespeichertww(z, i)
            Next

            HeatPumps(e).summewaermegespeichertheizung(0, 0) = HeatPumps(e).summewaermegespeichertheizung(0, 0) + HeatPumps(e).summewaermegespeichertheizung(z, 0)
            HeatPumps(e).summewaermegespeichertww(0, 0) = HeatPumps(e).summewaermegespeichertww(0, 0) + HeatPumps(e).summewaermegespeichertww(z, 0)
        Next


        ' Hour counts per partial-load band are built for each module and for the group entry 0,
        ' and reallocated so every count starts at zero.
        For j = 0 To HeatPumps(e).anzahleinzelmodule
            With HeatPumps(e).einzelmodule(j)
                ReDim .bh100(Utilities2.StatusCode)
                ReDim .bh100bis75(Utilities2.StatusCode)
                ReDim .bh75bis50(Utilities2.StatusCode)
                ReDim .bh50bis25(Utilities2.StatusCode)
                ReDim .bh25bis0(Utilities2.StatusCode)
                ReDim .bh0(Utilities2.StatusCode)

                For i = 1 To Utilities2.StatusCode
                    For k = 1 To 8760
                        If HeatPumps(e).einzelmodule(j).festemodstufen = False Then
                            wert = HeatPumps(e).einzelmodule(j).teilbetrieb(k, i)    'teilbetrieb
                            ' Continuous mode buckets teilbetrieb as exactly 0, below 0.25, below
                            ' 0.5, below 0.75, below 1, and exactly 1. Example: 0.6 counts in
                            ' bh75bis50. Negative values land in bh25bis0, and values above 1
                            ' match no branch and are not counted.
                            If wert = 0 Then
                                .bh0(i) = .bh0(i) + 1
                            ElseIf wert < 1 / 4 Then
                                .bh25bis0(i) = .bh25bis0(i) + 1
                            ElseIf wert < 1 / 2 Then
                                .bh50bis25(i) = .bh50bis25(i) + 1
                            ElseIf wert < 3 / 4 Then
                                .bh75bis50(i) = .bh75bis50(i) + 1
                            ElseIf wert < 1 Then
                                .bh100bis75(i) = .bh100bis75(i) + 1
                            ElseIf wert = 1 Then
                                .bh100(i) = .bh100(i) + 1
                            End If
                        ElseIf HeatPumps(e).einzelmodule(j).festemodstufen = True Then
                            n = HeatPumps(e).einzelmodule(j).teilbetrieb(k, i)    'teilbetrieb
                            m = 0
                            ' Fixed-stage mode snaps to the nearest of 0, 0.5, 0.75 and 1,
                            ' starting from the distance to 0 (the value itself). Because the
                            ' comparisons are strict, a tie keeps the lower stage. Example: 0.6 is
                            ' 0.1 from 0.5, 0.15 from 0.75 and 0.4 from 1, so it is 50. A value of
                            ' 0.9 becomes 100. A negative value stays at 0.
                            If Math.Abs(HeatPumps(e).einzelmodule(j).teilbetrieb(k, i) - (1 / 2)) < n Then
                                n = Math.Abs(HeatPumps(e).einzelmodule(j).teilbetrieb(k, i) - (1 / 2))
                                m = 50
                            End If
                            If Math.Abs(HeatPumps(e).einzelmodule(j).teilbetrieb(k, i) - (3 / 4)) < n Then
                                n = Math.Abs(HeatPumps(e).einzelmodule(j).teilbetrieb(k, i) - (3 / 4))
                                m = 75
                            End If
                            If Math.Abs(HeatPumps(e).einzelmodule(j).teilbetrieb(k, i) - (1)) < n Then
                                n = Math.Abs(HeatPumps(e).einzelmodule(j).teilbetrieb(k, i) - (1))
                                m = 100
                            End If
                            ' Stages map to bands by their upper edge: 50 goes to bh75bis50 and 75
                            ' to bh100bis75. bh50bis25 and bh25bis0 are never counted in this
                            ' mode.
                            Select Case m
                                Case 0
                                    .bh0(i) = .bh0(i) + 1
                                Case 50
                                    .bh75bis50(i) = .bh75bis50(i) + 1
                                Case 75
                                    .bh100bis75(i) = .bh100bis75(i) + 1
                                Case 100
                                    .bh100(i) = .bh100(i) + 1
                            End Select
                        End If

                    Next
                    ' Each year's band counts are added into index 0, which ReDim zeroed at the
                    ' start of this module's pass.
                    .bh100(0) = .bh100(0) + .bh100(i)
                    .bh100bis75(0) = .bh100bis75(0) + .bh100bis75(i)
                    .bh75bis50(0) = .bh75bis50(0) + .bh75bis50(i)
                    .bh50bis25(0) = .bh50bis25(0) + .bh50bis25(i)
                    .bh25bis0(0) = .bh25bis0(0) + .bh25bis0(i)
                    .bh0(0) = .bh0(0) + .bh0(i)
                Next
            End With
        Next

        'Strom Jahr
        HeatPumps(e).strom_jahrespitze_real(0) = 0.0#
        ' Starting from 0 makes index 0 the largest yearly peak, or 0 if none is positive.
        ' Example: 40, 55 and 50 give 55.
        For i = 1 To Utilities2.StatusCode    'spitzenlast
            If HeatPumps(e).strom_jahrespitze_real(0) < HeatPumps(e).strom_jahrespitze_real(i) Then
                HeatPumps(e).strom_jahrespitze_real(0) = HeatPumps(e).strom_jahrespitze_real(i)
            End If
        Next

        ' These whole-period tariff totals are built for the entry PlantAnalysis.SelectedPlantIndex,
        ' which need not be e.
        HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_grundpreis(0) = 0.0#
        HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_leistungspreis(0) = 0.0#    'jahr
        HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_arbeitspreis(0) = 0.0#
        HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_hochtarif(0) = 0.0#
        HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_niedertarif(0) = 0.0#
        ' The index-0 tariff totals are cleared just above, so repeated calls do not pile up here.
        For i = 1 To Utilities2.StatusCode
            HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_grundpreis(0) = HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_grundpreis(0) + HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_grundpreis(i)
            HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_leistungspreis(0) = HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_leistungspreis(0) + HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_leistungspreis(i)
            HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_arbeitspreis(0) = HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_arbeitspreis(0) + HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_arbeitspreis(i)
            HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_hochtarif(0) = HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_hochtarif(0) + HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_hochtarif(i)
            HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_niedertarif(0) = HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_niedertarif(0) + HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummestromfremd_niedertarif(i)
        Next

        For j = 0 To HeatPumps(e).anzahleinzelmodule
            With HeatPumps(e).einzelmodule(j)
                ' For every module including the group entry 0, each maintenance and overhaul
                ' item's kostenjahr(0) is reset and rebuilt from its yearly values. Items are
                ' numbered from 1.
                For i = 1 To .anzahlwartung

                    .wartungdetail(i).kostenjahr(0) = 0.0#
                    For k = 1 To Utilities2.StatusCode
                        .wartungdetail(i).kostenjahr(0) = .wartungdetail(i).kostenjahr(0) + .wartungdetail(i).kostenjahr(k)
                    Next

                Next

                For i = 1 To .anzahlgeneral

                    .generaldetail(i).kostenjahr(0) = 0.0#
                    For k = 1 To Utilities2.StatusCode
                        .generaldetail(i).kostenjahr(0) = .generaldetail(i).kostenjahr(0) + .generaldetail(i).kostenjahr(k)
                    Next


                Next
            End With
        Next

        'Bereitschaft
        For i = 1 To HeatPumps(e).anzahlwaermespeicher
            ' For each storage i and year k, standby losses go into the storage's period slot (i,
            ' 0), the year's total over storages (0, k) and (0, 0). The storage's hourly
            ' pufferaktivitaet is also added into storage row 0. The stored-heat sums above read
            ' only storages 1 onward, so filling row 0 here does not change them.
            For k = 1 To Utilities2.StatusCode

                HeatPumps(e).summebereitschaftsverlusteheizung(i, 0) = HeatPumps(e).summebereitschaftsverlusteheizung(i, 0) + HeatPumps(e).summebereitschaftsverlusteheizung(i, k)
                HeatPumps(e).summebereitschaftsverlusteww(i, 0) = HeatPumps(e).summebereitschaftsverlusteww(i, 0) + HeatPumps(e).summebereitschaftsverlusteww(i, k)

                HeatPumps(e).summebereitschaftsverlusteheizung(0, k) = HeatPumps(e).summebereitschaftsverlusteheizung(0, k) + HeatPumps(e).summebereitschaftsverlusteheizung(i, k)
                HeatPumps(e).summebereitschaftsverlusteww(0, k) = HeatPumps(e).summebereitschaftsverlusteww(0, k) + HeatPumps(e).summebereitschaftsverlusteww(i, k)

                HeatPumps(e).summebereitschaftsverlusteheizung(0, 0) = HeatPumps(e).summebereitschaftsverlusteheizung(0, 0) + HeatPumps(e).summebereitschaftsverlusteheizung(0, k)
                HeatPumps(e).summebereitschaftsverlusteww(0, 0) = HeatPumps(e).summebereitschaftsverlusteww(0, 0) + HeatPumps(e).summebereitschaftsverlusteww(0, k)
                For j = 1 To 8760
                    HeatPumps(e).pufferaktivitaetheizung(0, j, k) = HeatPumps(e).pufferaktivitaetheizung(0, j, k) + HeatPumps(e).pufferaktivitaetheizung(i, j, k)
                    HeatPumps(e).pufferaktivitaetww(0, j, k) = HeatPumps(e).pufferaktivitaetww(0, j, k) + HeatPumps(e).pufferaktivitaetww(i, j, k)
                Next
            Next
        Next

        'erzeuger gruppen
        For i = 1 To HeatPumps(e).anzahleinzelmodule
            ' Each module's hourly heating and hot water are added into the group entry 0 hour by
            ' hour. Only on the last module, once the hourly rows are complete, are they summed
            ' into (0, k) and (0, 0). With no modules, nothing runs and module 0 keeps its
            ' existing values.
            For k = 1 To Utilities2.StatusCode
                For j = 1 To 8760
                    HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(j, k) = HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(j, k) + HeatPumps(e).einzelmodule(i).waermeerzeugungheizung(j, k)
                    HeatPumps(e).einzelmodule(0).waermeerzeugungww(j, k) = HeatPumps(e).einzelmodule(0).waermeerzeugungww(j, k) + HeatPumps(e).einzelmodule(i).waermeerzeugungww(j, k)

                    If i = HeatPumps(e).anzahleinzelmodule Then
                        HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(0, k) = HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(0, k) + HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(j, k)
                        HeatPumps(e).einzelmodule(0).waermeerzeugungww(0, k) = HeatPumps(e).einzelmodule(0).waermeerzeugungww(0, k) + HeatPumps(e).einzelmodule(0).waermeerzeugungww(j, k)
                    End If
                Next
                If i = HeatPumps(e).anzahleinzelmodule Then
                    HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(0, 0) = HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(0, 0) + HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(0, k)
                    HeatPumps(e).einzelmodule(0).waermeerzeugungww(0, 0) = HeatPumps(e).einzelmodule(0).waermeerzeugungww(0, 0) + HeatPumps(e).einzelmodule(0).waermeerzeugungww(0, k)
                End If
            Next
        Next

        'energiebilanz
        With CurrentPortfolio.anlagen(0)
            ' Reallocating EnergyFlows drops whatever anlagen(0) held before. Only entries 0, 11,
            ' 13 and 17 get erzeugung and aufwandkosten arrays, each with the single slot (0, 0).
            ' The fixed indices need PriceTable.RecordCount to be at least 17.
            ReDim .EnergyFlows(PriceTable.RecordCount)

            ReDim .EnergyFlows(0).erzeugung(0, 0)
            ReDim .EnergyFlows(11).erzeugung(0, 0)
            ReDim .EnergyFlows(13).erzeugung(0, 0)
            ReDim .EnergyFlows(17).erzeugung(0, 0)

            ReDim .EnergyFlows(0).aufwandkosten(0, 0)
            ReDim .EnergyFlows(11).aufwandkosten(0, 0)
            ReDim .EnergyFlows(13).aufwandkosten(0, 0)
            ReDim .EnergyFlows(17).aufwandkosten(0, 0)

            ' Heating and hot water use the group totals built in the block just above, which is
            ' why this balance comes last.
            .EnergyFlows(11).erzeugung(0, 0) = HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(0, 0)
            .EnergyFlows(13).erzeugung(0, 0) = HeatPumps(e).einzelmodule(0).kaelteerzeugung(0, 0)
            .EnergyFlows(17).erzeugung(0, 0) = HeatPumps(e).einzelmodule(0).waermeerzeugungww(0, 0)

            .EnergyFlows(0).erzeugung(0, 0) = .EnergyFlows(11).erzeugung(0, 0) + .EnergyFlows(13).erzeugung(0, 0) + .EnergyFlows(17).erzeugung(0, 0)

            ' The whole-period external power cost is divided among heating, cold and hot water by
            ' their share of total production. Example: 600, 100 and 300 of production with a cost
            ' of 2000 give 1200, 200 and 600.
            .EnergyFlows(11).aufwandkosten(0, 0) = .EnergyFlows(11).erzeugung(0, 0) / .EnergyFlows(0).erzeugung(0, 0) * HeatPumps(e).kostensummestromfremdgesamt
            .EnergyFlows(13).aufwandkosten(0, 0) = .EnergyFlows(13).erzeugung(0, 0) / .EnergyFlows(0).erzeugung(0, 0) * HeatPumps(e).kostensummestromfremdgesamt
            .EnergyFlows(17).aufwandkosten(0, 0) = .EnergyFlows(17).erzeugung(0, 0) / .EnergyFlows(0).erzeugung(0, 0) * HeatPumps(e).kostensummestromfremdgesamt

        End With
    End Sub
End Module
