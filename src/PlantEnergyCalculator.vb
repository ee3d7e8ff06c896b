''' <summary>
''' Simulates one plant entry, HeatPumps(e), hour by hour over year indices 1 to
''' Utilities2.StatusCode, and books its energy, costs, subsidies and payback. SimulateAnnualBalance
''' sizes the subsidy and balance arrays and then calls InitializeStorageArrays. That routine
''' allocates every per-module and per-store array, derives store parameters, computes investment
''' grants and fills the measured-performance grids. Each year then gets two passes over 8760 hours.
''' The first pass meets the demand balances from stores, then from heat pump time and heizstab
''' capacity, charges stores with leftover time and runs the maintenance counters; the second prices
''' the electricity of the aggregate module 0 and adds base and demand charges. All state lives in
''' the shared HeatPumps, FormDataStore, CashflowLoader and portfolio structures, and ersparnis
''' accumulates over the whole run, so it is reset to zero before InitializeStorageArrays adds
''' grants to it.
''' </summary>
Module PlantEnergyCalculator
    ''' <summary>
    ''' Prepares every array and derived value that SimulateAnnualBalance reads for plant e. The
    ''' caller must already have sized zuschlag to (ScheduleLength, anzahleinzelmodule) and zeroed
    ''' ersparnis, because this routine writes subsidy entries into zuschlag and adds grants to
    ''' ersparnis while subtracting up-front costs. The steps run in a fixed order: cost arrays,
    ''' activity masks, subsidy entries, store data and totals, grants, maintenance escalation,
    ''' hourly result arrays, and finally the measurement tables and grids. Later steps read values
    ''' that earlier ones set, such as store 0's totals and module 0's temperature range.
    ''' </summary>
    Public Sub InitializeStorageArrays(ByVal e As Integer)
        Dim bj As Integer
        Dim z As Integer
        Dim a As Integer
        Dim i As Integer
        Dim u As Integer
        Dim ae As Integer
        Dim jj As Integer
        Dim ac As Boolean
        Dim ah As Integer
        Dim bu As Integer
        Dim o As Integer
        Dim bh As Integer
        Dim findex As Integer
        Dim helfer As Integer
        Dim item As Integer
        Dim p As Integer
        Dim x As Integer
        Dim y As Integer
        Dim f As Integer
        Dim g As Integer
        Dim betrag As Double
        Dim reihgesucht As Integer
        ' Axis of outside temperatures for the wmessgrid tables, matched exactly against
        ' wmess(...).aussentemp further down. Index 0 is a placeholder because every grid loop
        ' starts at 1. The usable axis therefore has 11 points, and the grids get upper bound
        ' UBound(temps) = 11.
        Dim gg1(0 To 11) As Double
        gg1(0) = 0
        gg1(1) = -20
        gg1(2) = -15
        gg1(3) = -10
        gg1(4) = -7
        gg1(5) = -5
        gg1(6) = 2
        gg1(7) = 7
        gg1(8) = 10
        gg1(9) = 20
        gg1(10) = 30
        gg1(11) = 35
        Dim temps As Double() = gg1
        ' Axis of inside temperatures for the same grids, matched exactly against
        ' wmess(...).innentemp. Index 0 is skipped here as well, which leaves 6 usable points.
        Dim gg2(0 To 6) As Double
        gg2(0) = 0
        gg2(1) = 35
        gg2(2) = 45
        gg2(3) = 55
        gg2(4) = 60
        gg2(5) = 65
        gg2(6) = 70
        Dim sollaus As Double() = gg2
        ' ac ends up True only when fuehrungsart is above 2 and at least one plant of
        ' CurrentPortfolio has gruppe 1; the GoTo leaves the scan at the first hit. ac later
        ' disables every subsidy entry whose FundingKind is 1. With fuehrungsart 1 or 2 the scan
        ' is skipped and ac stays False.
        Dim fjk As Boolean = HeatPumps(e).fuehrungsart > 2
        If fjk Then
            Dim anfangbest As Integer = 1
            For findex = anfangbest To CurrentPortfolio.anzahlanlagen
                If CurrentPortfolio.anlagen(findex).gruppe = 1 Then
                    ac = True
                    GoTo nachber
                End If
            Next findex
        End If
nachber:
        AllocateCostArrays()
        ' ReDim Preserve keeps kosteninvest(0). With projektnummer -1 the existing value stays as
        ' the investment total. Otherwise index 0 is rebuilt below as the sum of every
        ' investdetail cost of modules 1..anzahleinzelmodule.
        ReDim Preserve HeatPumps(e).kosteninvest(Utilities2.StatusCode)
        If HeatPumps(e).projektnummer = -1 Then
        Else
            HeatPumps(e).kosteninvest(0) = 0
            For z = 1 To HeatPumps(e).anzahleinzelmodule
                For bj = 1 To HeatPumps(e).einzelmodule(z).anzahlinvest
                    ' Preserve keeps kosten(0), the base cost, which is copied into year 1 and
                    ' added to the plant total. Years 2 and up are not set here, so they keep what
                    ' Preserve kept or zero.
                    ReDim Preserve HeatPumps(e).einzelmodule(z).investdetail(bj).kosten(Utilities2.StatusCode)
                    HeatPumps(e).einzelmodule(z).investdetail(bj).kosten(1) = HeatPumps(e).einzelmodule(z).investdetail(bj).kosten(0)
                    HeatPumps(e).kosteninvest(0) += HeatPumps(e).einzelmodule(z).investdetail(bj).kosten(0)
                Next bj
            Next z
        End If
        ' Year 1 of the plant investment equals the total in index 0, whichever branch above
        ' produced it.
        HeatPumps(e).kosteninvest(1) = HeatPumps(e).kosteninvest(0)
        ' kostensummestromfremd is two-dimensional (module, year), but the cost pass only writes
        ' row 0. The plain ReDims below clear all per-year cost sums for a fresh run.
        ReDim HeatPumps(e).kostensummestromfremd(HeatPumps(e).anzahleinzelmodule, Utilities2.StatusCode)
        ReDim HeatPumps(e).kostensummeinstand(Utilities2.StatusCode)
        ReDim HeatPumps(e).kostensummegeneral(Utilities2.StatusCode)
        With HeatPumps(e)
            ReDim .kostensummestromfremd_hochtarif(Utilities2.StatusCode)
            ReDim .kostensummestromfremd_niedertarif(Utilities2.StatusCode)
            ReDim .kostensummestromfremd_arbeitspreis(Utilities2.StatusCode)
            ReDim .kostensummestromfremd_grundpreis(Utilities2.StatusCode)
            ReDim .kostensummestromfremd_leistungspreis(Utilities2.StatusCode)
            ReDim .strom_jahrespitze_real(Utilities2.StatusCode)
        End With
        ReDim HeatPumps(e).kostensummewaermekessel(Utilities2.StatusCode)
        ReDim HeatPumps(e).kostensummegesamt(Utilities2.StatusCode)
        ReDim HeatPumps(e).gesamtjahresnutzungsgrad(Utilities2.StatusCode)
        ' Builds aktiv(hour, year) for each real module. Without a delayed start, year 1 is active
        ' from HourOffset on, the last year only before HourOffset (or all year when HourOffset is
        ' 1), and middle years in every hour. Example: HourOffset 2001 with three years gives
        ' hours 2001..8760, 1..8760 and 1..2000. With a single year, Case 1 is tested first, so
        ' that year runs from HourOffset to 8760.
        For z = 1 To HeatPumps(e).anzahleinzelmodule
            ReDim HeatPumps(e).einzelmodule(z).aktiv(8760, Utilities2.StatusCode)
            For bu = 1 To Utilities2.StatusCode
                For a = 1 To 8760
                    If HeatPumps(e).einzelmodule(z).versetzte_inbetriebnahme_stunden = 0 Then
                        Select Case bu
                            Case 1
                                If a >= FormDataStore.HourOffset Then
                                    HeatPumps(e).einzelmodule(z).aktiv(a, bu) = True
                                End If
                            Case Utilities2.StatusCode
                                If a < FormDataStore.HourOffset Or FormDataStore.HourOffset = 1 Then
                                    HeatPumps(e).einzelmodule(z).aktiv(a, bu) = True
                                End If
                            Case Else
                                HeatPumps(e).einzelmodule(z).aktiv(a, bu) = True
                        End Select
                    Else
                        ' Any module with a nonzero delay sets zeitversatz_vorhanden. The flag
                        ' switches subsidies and grants from the single aggregate entry 0 to one
                        ' entry per module. This routine only ever sets the flag; otherwise it
                        ' keeps the value it had on entry.
                        HeatPumps(e).zeitversatz_vorhanden = True
                        ' Gives the year in which the delayed module starts: whole years of delay
                        ' plus one. Example: 8760 hours gives year 2, and 100 hours gives year 1.
                        ' Years before it stay False. Case zeitversatz is tested before Case
                        ' Utilities2.StatusCode, so a module that starts in the last year runs
                        ' from HourOffset there rather than up to it.
                        Dim zeitversatz As Integer = (HeatPumps(e).einzelmodule(z).versetzte_inbetriebnahme_stunden \ 8760) + 1
                        Select Case bu
                            Case Is < zeitversatz
                            Case zeitversatz
                                If a >= FormDataStore.HourOffset Then
                                    HeatPumps(e).einzelmodule(z).aktiv(a, bu) = True
                                End If
                            Case Utilities2.StatusCode
                                If a < FormDataStore.HourOffset Or FormDataStore.HourOffset = 1 Then
                                    HeatPumps(e).einzelmodule(z).aktiv(a, bu) = True
                                End If
                            Case Else
                                HeatPumps(e).einzelmodule(z).aktiv(a, bu) = True
                        End Select
                    End If
                Next a
            Next bu
        Next z
        ' Module 0 carries the aggregate of all modules and is marked active in every hour of
        ' every year; the loop runs once.
        For z = 0 To 0
            ReDim HeatPumps(e).einzelmodule(z).aktiv(8760, Utilities2.StatusCode)
            For bu = 1 To Utilities2.StatusCode
                For a = 1 To 8760
                    HeatPumps(e).einzelmodule(z).aktiv(a, bu) = True
                Next a
            Next bu
        Next z
        ' ae..jj is the range of zuschlag columns in use. Without delays only column 0 is used;
        ' with delays, columns 1..anzahleinzelmodule. SimulateAnnualBalance derives moduleFrom and
        ' moduleTo the same way, and the two must stay in step.
        If Not HeatPumps(e).zeitversatz_vorhanden Then
            ae = 0
            jj = 0
        ElseIf HeatPumps(e).zeitversatz_vorhanden = True Then
            ae = 1
            jj = HeatPumps(e).anzahleinzelmodule
        End If
        ' Sets up each subsidy entry (schedule row u, column z). Count comes from the schedule's
        ' first year. Items is sized 0..Count, so item 0 can carry the entry total while items
        ' 1..Count are the tranches.
        For z = ae To jj
            For u = 1 To CashflowLoader.ScheduleLength
                With HeatPumps(e).zuschlag(u, z)
                    .Enabled = True
                    .Count = CashflowLoader.Schedule(u, 1).TrancheCount
                    ReDim .Items(.Count)
                    ' An entry is disabled when it has no items, when its category or funding kind
                    ' is not allowed, or when the module's thleistung is not above YieldB or
                    ' exceeds Yield. Example: YieldB 10 and Yield 50 admit outputs
                    ' above 10 up to 50.
                    If .Count = 0 Then .Enabled = False
                    If CashflowLoader.Records(u).Category = 1 And FormDataStore.Parameters(0).AllowSubsidyCategory1 = False Then .Enabled = False
                    If CashflowLoader.Schedule(u, 1).FundingKind = 1 And ac Then .Enabled = False
                    If CashflowLoader.Schedule(u, 1).FundingKind = 2 And FormDataStore.Parameters(0).AllowSubsidyCategory2 = False Then .Enabled = False
                    ' Without delays z is 0, so these output limits are checked against module 0's
                    ' thleistung. With delays, each module's own thleistung decides its own entry.
                    If CashflowLoader.Schedule(u, 1).YieldB >= HeatPumps(e).einzelmodule(z).thleistung Then .Enabled = False
                    If CashflowLoader.Schedule(u, 1).Yield < HeatPumps(e).einzelmodule(z).thleistung Then .Enabled = False
                    For i = 1 To .Count
                        ReDim .Items(i).Amounts(Utilities2.StatusCode)
                    Next i
                    ' Texts and grid texts are copied only for enabled entries. Disabled entries
                    ' still get their Amounts arrays, so the zeroing and revoke loops can index
                    ' them.
                    For item = 0 To .Count
                        ReDim .Items(item).Amounts(Utilities2.StatusCode)
                        If .Enabled Then
                            If HeatPumps(e).zeitversatz_vorhanden = False Then
                                ' Without delays, the tranche's Lines array is taken over as it
                                ' stands.
                                .Items(item).Texts = CashflowLoader.Schedule(u, 1).Tranches(item).Lines
                            ElseIf HeatPumps(e).zeitversatz_vorhanden = True Then
                                ReDim .Items(item).Texts(5)
                                For helfer = 1 To 5
                                    ' With delays, each of the five lines gets
                                    ' StringTable.TextTable051(FormTextLoader.StepCounter) and the
                                    ' module number z appended, so per-module entries can be told
                                    ' apart. When the record asks to keep its original text, the
                                    ' tranche lines are assigned whole instead.
                                    If CashflowLoader.Records(u).KeepOriginalText = False Then
                                        .Items(item).Texts(helfer) = CashflowLoader.Schedule(u, 1).Tranches(item).Lines(helfer) & " " & StringTable.TextTable051(FormTextLoader.StepCounter) & " " & z
                                    ElseIf CashflowLoader.Records(u).KeepOriginalText Then
                                        .Items(item).Texts = CashflowLoader.Schedule(u, 1).Tranches(item).Lines
                                    End If
                                Next helfer
                            End If
                            ReDim .Items(item).TextsC(5)
                            ReDim .Items(item).TextsB(5)
                            For p = 1 To 5
                                ' TextsB takes the column of Grid that belongs to module z, and
                                ' TextsC takes the tranche notes. Both hold five lines, with index
                                ' 0 unused.
                                .Items(item).TextsB(p) = CashflowLoader.Schedule(u, 1).Tranches(item).Grid(p, z)
                                .Items(item).TextsC(p) = CashflowLoader.Schedule(u, 1).Tranches(item).Notes(p)
                            Next p
                        End If
                    Next item
                    ' Per-year arrays filled by the RevokeSubsidies step of SimulateAnnualBalance:
                    ' a flag, the revoked value and five label lines for each year.
                    ReDim .EnabledFlags(Utilities2.StatusCode)
                    ReDim .Values(Utilities2.StatusCode)
                    ReDim .Labels(5, Utilities2.StatusCode)
                    ReDim .ValuesB(Utilities2.StatusCode)
                    ReDim .ValuesC(Utilities2.StatusCode)
                    ReDim .ValuesD(Utilities2.StatusCode)
                End With
            Next u
        Next z
        ' Zeroes the per-year amounts of items 1..Count for every used entry. Item 0 keeps the
        ' zeros from its ReDim above.
        For bu = 1 To Utilities2.StatusCode
            For z = ae To jj
                For u = 1 To CashflowLoader.ScheduleLength
                    For y = 1 To HeatPumps(e).zuschlag(u, z).Count
                        HeatPumps(e).zuschlag(u, z).Items(y).Amounts(bu) = 0
                    Next y
                Next u
            Next z
        Next bu
        ' With delays, column 0 becomes a summary of the per-module entries. It is enabled when
        ' any module's entry is enabled, and its Count is the largest module Count. Example:
        ' module counts 2 and 3 give a summary Count of 3, and item texts are copied from the
        ' schedule's tranches 0..3.
        If HeatPumps(e).zeitversatz_vorhanden Then
            For u = 1 To CashflowLoader.ScheduleLength
                ah = 0
                HeatPumps(e).zuschlag(u, 0).Enabled = False
                For z = ae To jj
                    ah = Math.Max(ah, HeatPumps(e).zuschlag(u, z).Count)
                    If HeatPumps(e).zuschlag(u, z).Enabled Then HeatPumps(e).zuschlag(u, 0).Enabled = True
                Next z
                If HeatPumps(e).zuschlag(u, 0).Enabled Then
                    HeatPumps(e).zuschlag(u, 0).Count = ah
                    ReDim HeatPumps(e).zuschlag(u, 0).Items(HeatPumps(e).zuschlag(u, 0).Count)
                    For x = 0 To ah
                        ReDim HeatPumps(e).zuschlag(u, 0).Items(x).Texts(5)
                        For p = 1 To 5
                            HeatPumps(e).zuschlag(u, 0).Items(x).Texts(p) = CashflowLoader.Schedule(u, 1).Tranches(x).Lines(p)
                        Next p
                        ' Each pass reallocates Amounts; after the last pass it is sized
                        ' 0..StatusCode and is all zero.
                        For bu = 1 To Utilities2.StatusCode
                            ReDim HeatPumps(e).zuschlag(u, 0).Items(x).Amounts(bu)
                        Next bu
                    Next x
                End If
            Next u
        End If
        ' Store mode 0 leaves only store 0, so all store loops below run zero times. Mode 2 copies
        ' the store list from the zone models. In any other mode, the existing waermespeicher
        ' array and count are kept as they are.
        If FormDataStore.Parameters(0).StorageMode = 0 Then
            ReDim HeatPumps(e).waermespeicher(0)
            HeatPumps(e).anzahlwaermespeicher = 0
        End If
        If FormDataStore.Parameters(0).StorageMode = 2 Then
            HeatPumps(e).anzahlwaermespeicher = FormDataStore.Parameters(0).StorageStateIndex
            ReDim HeatPumps(e).waermespeicher(HeatPumps(e).anzahlwaermespeicher)
            For i = 1 To FormDataStore.Parameters(0).StorageStateIndex
                HeatPumps(e).waermespeicher(i).Name = FormDataStore.Parameters(0).ZoneModels(i).Name
                HeatPumps(e).waermespeicher(i).Volume = FormDataStore.Parameters(0).ZoneModels(i).Volume
                HeatPumps(e).waermespeicher(i).Diameter = FormDataStore.Parameters(0).ZoneModels(i).Diameter
                HeatPumps(e).waermespeicher(i).Height = FormDataStore.Parameters(0).ZoneModels(i).Height
                HeatPumps(e).waermespeicher(i).Insulation = FormDataStore.Parameters(0).ZoneModels(i).Insulation
                HeatPumps(e).waermespeicher(i).HeatingTemperature = FormDataStore.Parameters(0).ZoneModels(i).HeatingTemperature
                HeatPumps(e).waermespeicher(i).WaterTemperature = FormDataStore.Parameters(0).ZoneModels(i).WaterTemperature
                ' Material and Connection are integer offsets of the two temperatures, rounded by
                ' CInt. Example: HeatingTemperature 55 gives Material 35, and WaterTemperature 60
                ' gives Connection 20.
                HeatPumps(e).waermespeicher(i).Material = CInt(HeatPumps(e).waermespeicher(i).HeatingTemperature - 20)
                HeatPumps(e).waermespeicher(i).Connection = CInt(HeatPumps(e).waermespeicher(i).WaterTemperature - 40)
                HeatPumps(e).waermespeicher(i).HeatLoss = FormDataStore.Parameters(0).ZoneModels(i).HeatLoss
                HeatPumps(e).waermespeicher(i).Location = FormDataStore.Parameters(0).ZoneModels(i).Location
                With HeatPumps(e).waermespeicher(i)
                    .IsEnabled = False
                    .ReturnTemperature = HeatStorageService.ScaleFlowValue(.Height, False, .Material)
                    .FlowTemperature = HeatStorageService.ScaleFlowValue(.Insulation, False, .Connection)
                    ' UpperLimit is the sum of the two scaled values, and both later results are
                    ' shares of it. Example: ReturnTemperature 2 and FlowTemperature 3 give
                    ' UpperLimit 5. With HeatLoss 48, SetpointTemperature is 48/24 × 3/5 = 1.2.
                    ' With Material 35 and Connection 20, ReserveCapacity is 35 × 0.4 + 20 × 0.6 =
                    ' 26.
                    .UpperLimit = (.ReturnTemperature + .FlowTemperature)
                    .SetpointTemperature = ((.HeatLoss / 24) * .FlowTemperature / .UpperLimit)
                    .ReserveCapacity = (.Material * .ReturnTemperature / .UpperLimit + .Connection * .FlowTemperature / .UpperLimit)
                End With
            Next i
        End If
        ' Store 0 holds the totals over all stores. They are cleared here, as a kept store 0 still
        ' holds the totals of the last run.
        HeatPumps(e).waermespeicher(0).Volume = 0
        HeatPumps(e).waermespeicher(0).Diameter = 0
        HeatPumps(e).waermespeicher(0).UpperLimit = 0
        HeatPumps(e).waermespeicher(0).ReturnTemperature = 0
        HeatPumps(e).waermespeicher(0).FlowTemperature = 0
        HeatPumps(e).waermespeicher(0).SetpointTemperature = 0
        HeatPumps(e).waermespeicher(0).HeatLoss = 0
        HeatPumps(e).waermespeicher(0).ReserveCapacity = 0
        ' Simple sums over stores 1..anzahlwaermespeicher. ReserveCapacity is left out here
        ' because it needs the finished UpperLimit total.
        For i = 1 To HeatPumps(e).anzahlwaermespeicher
            With HeatPumps(e).waermespeicher(0)
                .Volume += HeatPumps(e).waermespeicher(i).Volume
                .Diameter += HeatPumps(e).waermespeicher(i).Diameter
                .UpperLimit += HeatPumps(e).waermespeicher(i).UpperLimit
                .ReturnTemperature += HeatPumps(e).waermespeicher(i).ReturnTemperature
                .FlowTemperature += HeatPumps(e).waermespeicher(i).FlowTemperature
                .SetpointTemperature += HeatPumps(e).waermespeicher(i).SetpointTemperature
                .HeatLoss += HeatPumps(e).waermespeicher(i).HeatLoss
            End With
        Next i
        ' ReserveCapacity of store 0 is the mean of the store values, weighted by each store's
        ' share of the total UpperLimit. Example: stores with UpperLimit 5 and 15 and
        ' ReserveCapacity 26 and 30 give 0.25 × 26 + 0.75 × 30 = 29.
        For i = 1 To HeatPumps(e).anzahlwaermespeicher
            HeatPumps(e).waermespeicher(0).ReserveCapacity += ((HeatPumps(e).waermespeicher(i).UpperLimit / HeatPumps(e).waermespeicher(0).UpperLimit) * HeatPumps(e).waermespeicher(i).ReserveCapacity)
        Next i
        For i = 1 To HeatPumps(e).anzahlwaermespeicher
            ReDim HeatPumps(e).waermespeicher(i).HourlyTemperatures(Utilities2.StatusCode)
        Next i
        ' Store balance and temperature series are indexed by store and by a running hour index
        ' 0..8760 × StatusCode that continues across years. Row 0 is used for store 0.
        ReDim HeatPumps(e).puffersaldoht(HeatPumps(e).anzahlwaermespeicher, 8760 * Utilities2.StatusCode)
        ReDim HeatPumps(e).puffersaldomt(HeatPumps(e).anzahlwaermespeicher, 8760 * Utilities2.StatusCode)
        ReDim HeatPumps(e).puffersaldont(HeatPumps(e).anzahlwaermespeicher, 8760 * Utilities2.StatusCode)
        ReDim HeatPumps(e).puffersaldoww(HeatPumps(e).anzahlwaermespeicher, 8760 * Utilities2.StatusCode)
        ReDim HeatPumps(e).puffertempverlauf_heiz(HeatPumps(e).anzahlwaermespeicher, 8760 * Utilities2.StatusCode)
        ReDim HeatPumps(e).puffertempverlauf_ww(HeatPumps(e).anzahlwaermespeicher, 8760 * Utilities2.StatusCode)
        ' Index 0 holds each store's starting temperatures: 20 for the heating side and 10 for hot
        ' water. The first balanced hour copies them, because storeHourIndex starts at 0.
        For i = 1 To HeatPumps(e).anzahlwaermespeicher
            HeatPumps(e).puffertempverlauf_heiz(i, 0) = 20
            HeatPumps(e).puffertempverlauf_ww(i, 0) = 10
        Next i
        ReDim HeatPumps(e).pufferaktivitaetheizung(HeatPumps(e).anzahlwaermespeicher, 8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).pufferaktivitaetww(HeatPumps(e).anzahlwaermespeicher, 8760, Utilities2.StatusCode)
        ' Computes investment grants for each enabled entry whose schedule marks an investment
        ' grant. A fixed grant is Factors(0) of tranche 1. A relative grant is the investment
        ' total, capped at MaxEligibleCost when that is positive, times Factors(0). Example:
        ' investment 100000, cap 60000 and factor 0.3 give 18000.
        For z = ae To jj
            For u = 1 To CashflowLoader.ScheduleLength
                If HeatPumps(e).zuschlag(u, z).Enabled Then
                    If CashflowLoader.Schedule(u, 1).IsInvestmentGrant Then
                        betrag = HeatPumps(e).kosteninvest(0)
                        If Not CashflowLoader.Schedule(u, 1).IsRelative Then
                            betrag = CashflowLoader.Schedule(u, 1).Tranches(1).Factors(0)
                        ElseIf CashflowLoader.Schedule(u, 1).IsRelative = True Then
                            If CashflowLoader.Schedule(u, 1).MaxEligibleCost > 0 Then
                                betrag = Math.Min(CashflowLoader.Schedule(u, 1).MaxEligibleCost, betrag)
                            End If
                            betrag *= CashflowLoader.Schedule(u, 1).Tranches(1).Factors(0)
                        End If
                        ' The grant is booked in year slot z - ae + 1: year 1 without delays, and
                        ' year k for module k with delays. It is also added to ersparnis and
                        ' mirrored into the totals Amounts(0) and item 0, which RevokeSubsidies
                        ' reads later.
                        HeatPumps(e).zuschlag(u, z).Items(1).Amounts(z - ae + 1) = betrag
                        HeatPumps(e).zuschlag(u, z).Items(1).Amounts(z - ae + 1) = Math.Min(HeatPumps(e).zuschlag(u, z).Items(1).Amounts(z - ae + 1), betrag)
                        HeatPumps(e).ersparnis += HeatPumps(e).zuschlag(u, z).Items(1).Amounts(z - ae + 1)
                        HeatPumps(e).zuschlag(u, z).Items(1).Amounts(0) = HeatPumps(e).zuschlag(u, z).Items(1).Amounts(z - ae + 1)
                        HeatPumps(e).zuschlag(u, z).Items(0).Amounts(z - ae + 1) = HeatPumps(e).zuschlag(u, z).Items(1).Amounts(z - ae + 1)
                        HeatPumps(e).zuschlag(u, z).Items(0).Amounts(0) = HeatPumps(e).zuschlag(u, z).Items(1).Amounts(z - ae + 1)
                        ' Fixed grants get empty grid texts. Relative grants show the factor and
                        ' the eligible base betrag / factor, formatted with format strings from
                        ' StringTable2, with the selected catalog entry's name appended to the
                        ' last format string.
                        If Not CashflowLoader.Schedule(u, 1).IsRelative Then
                            For p = 1 To 5
                                HeatPumps(e).zuschlag(u, z).Items(1).TextsB(p) = String.Empty
                            Next p
                        ElseIf CashflowLoader.Schedule(u, 1).IsRelative = True Then
                            For p = 1 To 5
                                HeatPumps(e).zuschlag(u, z).Items(1).TextsB(p) = Format(CashflowLoader.Schedule(u, 1).Tranches(1).Factors(0), StringTable2.GetText(643530957)) & StringTable2.GetText(643507284) & Format(betrag / CashflowLoader.Schedule(u, 1).Tranches(1).Factors(0), StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                            Next p
                        End If
                    End If
                End If
            Next u
        Next z
        ' With projektnummer -1, the whole investment is charged at once. Otherwise
        ' SimulateAnnualBalance charges each module's investdetail costs year by year at
        ' HourOffset. Store 0's Volume total and Parameters(0).RunTimeSeconds are charged here in
        ' every case and are also part of kosteninvest_overall below.
        If HeatPumps(e).projektnummer = -1 Then
            HeatPumps(e).ersparnis -= HeatPumps(e).kosteninvest(0)
        End If
        HeatPumps(e).ersparnis -= HeatPumps(e).waermespeicher(0).Volume
        HeatPumps(e).ersparnis -= FormDataStore.Parameters(0).RunTimeSeconds
        ' kostenjahr records, per year, the maintenance costs the simulation actually books;
        ' module 0 is included.
        For z = 0 To HeatPumps(e).anzahleinzelmodule
            For i = 1 To HeatPumps(e).einzelmodule(z).anzahlwartung
                ReDim HeatPumps(e).einzelmodule(z).wartungdetail(i).kostenjahr(Utilities2.StatusCode)
            Next i
            For i = 1 To HeatPumps(e).einzelmodule(z).anzahlgeneral
                ReDim HeatPumps(e).einzelmodule(z).generaldetail(i).kostenjahr(Utilities2.StatusCode)
            Next i
        Next z
        ' Escalates each maintenance cost as kosten(u) = kosten(0) × PriceIncreaseFactor ^ (u - 1
        ' + SelectedYear - current year). Example: factor 1.02 with SelectedYear one year after
        ' the current year gives kosten(2) = kosten(0) × 1.02 ^ 2. The result depends on the
        ' system clock through Year(Now).
        For z = 0 To HeatPumps(e).anzahleinzelmodule
            For bj = 1 To HeatPumps(e).einzelmodule(z).anzahlwartung
                ReDim Preserve HeatPumps(e).einzelmodule(z).wartungdetail(bj).kosten(Utilities2.StatusCode)
                For u = 1 To Utilities2.StatusCode
                    HeatPumps(e).einzelmodule(z).wartungdetail(bj).kosten(u) = HeatPumps(e).einzelmodule(z).wartungdetail(bj).kosten(0) * FormDataStore.Parameters(0).PriceIncreaseFactor ^ ((u - 1 + FormDataStore.SelectedYear) - Year(Now))
                Next u
            Next bj
        Next z
        ' Applies the same escalation to general entries. Their kosten arrays are not resized
        ' here, so they must already reach index StatusCode.
        For z = 0 To HeatPumps(e).anzahleinzelmodule
            For bj = 1 To HeatPumps(e).einzelmodule(z).anzahlgeneral
                For u = 1 To Utilities2.StatusCode
                    HeatPumps(e).einzelmodule(z).generaldetail(bj).kosten(u) = HeatPumps(e).einzelmodule(z).generaldetail(bj).kosten(0) * FormDataStore.Parameters(0).PriceIncreaseFactor ^ ((u - 1 + FormDataStore.SelectedYear) - Year(Now))
                Next u
            Next bj
        Next z
        ' Creates fresh hourly result arrays for every module, including the aggregate 0, all
        ' starting at zero or False. The simulation adds into module 0's arrays, so they must be
        ' cleared for each run.
        For z = 0 To HeatPumps(e).anzahleinzelmodule
            ReDim HeatPumps(e).einzelmodule(z).betriebsstunden(Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).betriebsstunden2(Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).eingeschaltet(8760, Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).teilbetrieb(8760, Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).eingeschaltet(8760, Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).waermeerzeugunggesamt(8760, Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).waermeerzeugungheizung(8760, Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).waermeerzeugungww(8760, Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).kaelteerzeugung(8760, Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).einschaltvorgaenge(Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).kostenmit(8760, Utilities2.StatusCode)
            ReDim HeatPumps(e).einzelmodule(z).stromfremdeinsatz(8760, Utilities2.StatusCode)
            ' Each maintenance counter starts at its entry's interval stunden. The simulation
            ' counts it down until it reaches zero or below.
            ReDim HeatPumps(e).einzelmodule(z).wartungzaehlerdetails(HeatPumps(e).einzelmodule(z).anzahlwartung)
            ReDim HeatPumps(e).einzelmodule(z).generalzaehlerdetails(HeatPumps(e).einzelmodule(z).anzahlgeneral)
            For bh = 1 To HeatPumps(e).einzelmodule(z).anzahlwartung
                HeatPumps(e).einzelmodule(z).wartungzaehlerdetails(bh) = HeatPumps(e).einzelmodule(z).wartungdetail(bh).stunden
            Next bh
            For bh = 1 To HeatPumps(e).einzelmodule(z).anzahlgeneral
                HeatPumps(e).einzelmodule(z).generalzaehlerdetails(bh) = HeatPumps(e).einzelmodule(z).generaldetail(bh).stunden
            Next bh
        Next z
        ReDim HeatPumps(e).waermeeinspeisung(8760, Utilities2.StatusCode)
        ' Total investment: module investments plus store 0's Volume total plus
        ' Parameters(0).RunTimeSeconds, the same amounts charged against ersparnis above.
        HeatPumps(e).kosteninvest_overall = HeatPumps(e).kosteninvest(0) + HeatPumps(e).waermespeicher(0).Volume + FormDataStore.Parameters(0).RunTimeSeconds
        If HeatPumps(e).stromerzeuger_aktiv Then ReDim HeatPumps(e).stromerzeuger_map(8760, Utilities2.StatusCode)
        ' Converts the end-after-years limit to hours, which are compared against hours since the
        ' start hour. Example: beendet_j_wert 5 gives 43800.
        For z = 0 To HeatPumps(e).anzahleinzelmodule
            For o = 1 To HeatPumps(e).einzelmodule(z).anzahlwartung
                HeatPumps(e).einzelmodule(z).wartungdetail(o).beendet_j_wert_std = (HeatPumps(e).einzelmodule(z).wartungdetail(o).beendet_j_wert * 8760)
            Next o
        Next z
        ReDim HeatPumps(e).summebereitschaftsverlusteheizung(HeatPumps(e).anzahlwaermespeicher, Utilities2.StatusCode)
        ReDim HeatPumps(e).summebereitschaftsverlusteww(HeatPumps(e).anzahlwaermespeicher, Utilities2.StatusCode)
        ' Lookup tables of measured heating points, indexed by outside temperature × 10 + 500 and
        ' inside temperature × 10. Example: -7.5 outside and 35 inside land in cell (425, 350).
        ' The first index covers -50..50. The second is sized from the larger of ZoneLoad and
        ' ZoneDemand, so a point beyond either bound raises an index error. The Double indices are
        ' rounded to integers.
        Dim summen_tempmess As Double = Math.Max(FormDataStore.Parameters(0).ZoneLoad, FormDataStore.Parameters(0).ZoneDemand)
        For z = 1 To HeatPumps(e).anzahleinzelmodule
            ReDim HeatPumps(e).einzelmodule(z).tempmess_th(1000, summen_tempmess * 10)
            ReDim HeatPumps(e).einzelmodule(z).tempmess_cop(1000, summen_tempmess * 10)
            For o = 1 To HeatPumps(e).einzelmodule(z).wanzahlmess
                With HeatPumps(e).einzelmodule(z)
                    HeatPumps(e).einzelmodule(z).tempmess_th(.wmess(o).aussentemp * 10 + 500, .wmess(o).innentemp * 10) = HeatPumps(e).einzelmodule(z).wmess(o).leistung
                    HeatPumps(e).einzelmodule(z).tempmess_cop(.wmess(o).aussentemp * 10 + 500, .wmess(o).innentemp * 10) = HeatPumps(e).einzelmodule(z).wmess(o).cop
                End With
            Next o
        Next z
        ' Cooling tables use the same layout, with the inside axis sized from ZoneSupply.
        summen_tempmess = FormDataStore.Parameters(0).ZoneSupply
        For z = 1 To HeatPumps(e).anzahleinzelmodule
            ReDim HeatPumps(e).einzelmodule(z).tempmess_co(1000, summen_tempmess * 10)
            ReDim HeatPumps(e).einzelmodule(z).tempmess_eer(1000, summen_tempmess * 10)
            For o = 1 To HeatPumps(e).einzelmodule(z).kanzahlmess
                With HeatPumps(e).einzelmodule(z)
                    HeatPumps(e).einzelmodule(z).tempmess_co(.kmess(o).aussentemp * 10 + 500, .kmess(o).innentemp * 10) = HeatPumps(e).einzelmodule(z).kmess(o).leistung
                    HeatPumps(e).einzelmodule(z).tempmess_eer(.kmess(o).aussentemp * 10 + 500, .kmess(o).innentemp * 10) = HeatPumps(e).einzelmodule(z).kmess(o).cop
                End With
            Next o
        Next z
        ' Module 0 gets the widest heating outside-temperature range over all modules. Module 1
        ' seeds it, and later modules lower the minimum or raise the maximum. Example: ranges
        ' -15..35 and -20..30 give -20..35.
        For z = 1 To HeatPumps(e).anzahleinzelmodule
            With HeatPumps(e).einzelmodule(z)
                If z = 1 Then
                    HeatPumps(e).einzelmodule(0).heiz_atempmin = HeatPumps(e).einzelmodule(1).heiz_atempmin
                    HeatPumps(e).einzelmodule(0).heiz_atempmax = HeatPumps(e).einzelmodule(1).heiz_atempmax
                Else
                    If .heiz_atempmin < HeatPumps(e).einzelmodule(0).heiz_atempmin Then HeatPumps(e).einzelmodule(0).heiz_atempmin = .heiz_atempmin
                    If .heiz_atempmax > HeatPumps(e).einzelmodule(0).heiz_atempmax Then HeatPumps(e).einzelmodule(0).heiz_atempmax = .heiz_atempmax
                End If
            End With
        Next z
        ' Bivalence and cut-off points start at that combined minimum for every year. The
        ' simulation raises the cut-off point from there. The bivalence point is raised too, or
        ' set equal to the cut-off point in mode 5.
        ReDim HeatPumps(e).bivalenzpunkt(Utilities2.StatusCode)
        ReDim HeatPumps(e).abschaltpunkt(Utilities2.StatusCode)
        For bu = 1 To Utilities2.StatusCode
            HeatPumps(e).bivalenzpunkt(bu) = HeatPumps(e).einzelmodule(0).heiz_atempmin
            HeatPumps(e).abschaltpunkt(bu) = HeatPumps(e).einzelmodule(0).heiz_atempmin
        Next bu
        ReDim HeatPumps(e).summeheizungungedeckt(Utilities2.StatusCode)
        ReDim HeatPumps(e).summewwungedeckt(Utilities2.StatusCode)
        ReDim HeatPumps(e).summekaelteungedeckt(Utilities2.StatusCode)
        ' For each module, a circuit is usable only when its required temperature lies inside the
        ' module's range. In addition, ht needs macht_ht, ww needs macht_warmwasser and cooling
        ' needs coleistung > 0. Example: heating range 25..60 with ZoneLoad 65 switches ht off,
        ' while mt and nt are judged on their own values.
        For z = 1 To HeatPumps(e).anzahleinzelmodule
            With HeatPumps(e).einzelmodule(z)
                If .macht_ht And FormDataStore.Parameters(0).ZoneLoad <= .heiz_itempmax And FormDataStore.Parameters(0).ZoneLoad >= .heiz_itempmin Then .ht_aktiv = True Else .ht_aktiv = False
                If FormDataStore.Parameters(0).ZoneLoss <= .heiz_itempmax And FormDataStore.Parameters(0).ZoneLoss >= .heiz_itempmin Then .mt_aktiv = True Else .mt_aktiv = False
                If FormDataStore.Parameters(0).ZoneGain <= .heiz_itempmax And FormDataStore.Parameters(0).ZoneGain >= .heiz_itempmin Then .nt_aktiv = True Else .nt_aktiv = False
                If .macht_warmwasser And FormDataStore.Parameters(0).ZoneDemand <= .ww_itempmax And FormDataStore.Parameters(0).ZoneDemand >= .ww_itempmin Then .ww_aktiv = True Else .ww_aktiv = False
                If .coleistung > 0 And FormDataStore.Parameters(0).ZoneSupply <= .co_itempmax And FormDataStore.Parameters(0).ZoneSupply >= .co_itempmin Then .co_aktiv = True Else .co_aktiv = False
                ' Grids of 11 × 6 usable cells. Each measured point is placed in the cell whose
                ' axis values match it exactly. After the first match, the GoTo moves on to the
                ' next point, and points off the axes are ignored.
                ReDim .wmessgridleist(UBound(temps), UBound(sollaus))
                ReDim .wmessgridcop(UBound(temps), UBound(sollaus))
                For reihgesucht = 1 To .wanzahlmess
                    For f = 1 To UBound(temps)
                        For g = 1 To UBound(sollaus)
                            If .wmess(reihgesucht).aussentemp = temps(f) And .wmess(reihgesucht).innentemp = sollaus(g) Then
                                .wmessgridleist(f, g) = .wmess(reihgesucht).leistung
                                .wmessgridcop(f, g) = .wmess(reihgesucht).cop
                                GoTo naechstermesswert
                            End If
                        Next g
                    Next f
naechstermesswert:
                Next reihgesucht
                ' Cells still zero are filled from CalculateRegressionCop, kind 1 for output and
                ' kind 2 for COP. A measured output of exactly 0 counts as missing, so that cell's
                ' output and COP are both replaced.
                For f = 1 To UBound(temps)
                    For g = 1 To UBound(sollaus)
                        If .wmessgridleist(f, g) = 0 Then
                            .wmessgridleist(f, g) = CalculateRegressionCop(1, .thleistung, temps(f), sollaus(g))
                            .wmessgridcop(f, g) = CalculateRegressionCop(2, .thleistung, temps(f), sollaus(g))
                        End If
                    Next g
                Next f
            End With
        Next z
    End Sub

    ''' <summary>
    ''' Runs the hourly simulation of plant e and books savings, costs, subsidies and payback.
    ''' respectStartHour leaves out hours before HourOffset in the first year and from HourOffset on
    ''' in the last. listMode advances the main progress bar and frees the large arrays at the end.
    ''' controlMode above 2 lets unmet demand move the bivalence or cut-off point and calls
    ''' PlantEnergyAllocator; above 3 it adds a cost comparison against the previous portfolio.
    ''' </summary>
    Public Sub SimulateAnnualBalance(ByVal e As Integer, ByVal respectStartHour As Boolean, ByVal listMode As Boolean, ByVal controlMode As Integer)
        Dim heatCostSum As Double
        Dim moduleTo As Integer
        Dim costNew As Double
        Dim costOld As Double
        Dim hourIndex As Long
        Dim storeHourIndex As Long
        Dim moduleFrom As Integer
        Dim peakDemand As Double
        Dim hourCost As Double
        Dim hourCostSum As Double
        Dim hourCounter As Byte
        Dim boilerCostSum As Double
        Dim basePriceDone As Boolean
        Dim modulationFactor As Double
        Dim outageHours() As Long
        Dim heatCost As Double
        Dim yr As Integer
        Dim portfolioIndex As Integer
        Dim m As Integer
        Dim monthIndex As Integer
        Dim s As Integer
        Dim h As Integer
        Dim chargeCapacity As Double
        Dim efficiency As Double
        Dim savingsAtStart As Double
        Dim demandHt As Double
        Dim demandCold As Double
        Dim specificCost As Double
        Dim capacity As Double
        Dim delivered As Double
        Dim demandMt As Double
        Dim demandNt As Double
        Dim standbyLoss As Double
        Dim demandWw As Double
        Dim targetTemp As Double
        Dim boilerCost As Double
        Dim maintenanceIndex As Integer
        Dim heatingShares(2) As Double
        Dim hotWaterShares(2) As Double
        Dim coolingShares(2) As Double
        Dim hoursSinceStart As Long
        Dim maintenanceCost As Double
        Dim investIndex As Integer
        Dim wi As Integer
        Dim gi As Integer
        Dim efficiencyCorrection As Double
        Dim modulationDegree As Double
        Dim loadRatio As Double
        Dim priceIndex As Integer
        Dim schedIndex As Integer
        Dim labelIndex As Integer
        Dim itemIndex As Integer

        ' zuschlag is sized here because InitializeStorageArrays, called below, fills it without
        ' resizing.
        ReDim HeatPumps(e).zuschlag(CashflowLoader.ScheduleLength, HeatPumps(e).anzahleinzelmodule)
        ReDim HeatPumps(e).kaeltesaldo(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermesaldogesamt(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermesaldoheizung(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermesaldoht(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermesaldomt(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermesaldont(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermesaldoww(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermesaldokaelte(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermevergeudung(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).summewaermekessel(Utilities2.StatusCode)
        ReDim HeatPumps(e).summewaermeeinspeisung(Utilities2.StatusCode)
        ReDim HeatPumps(e).waermeselbstverbrauchgesamt(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermeselbstverbrauchheizung(8760, Utilities2.StatusCode)
        ReDim HeatPumps(e).waermeselbstverbrauchww(8760, Utilities2.StatusCode)
        ' outageHours(m) counts the remaining downtime hours of module m after maintenance. Index
        ' 0 gates the whole balancing step of an hour.
        ReDim outageHours(HeatPumps(e).anzahleinzelmodule)
        HeatPumps(e).kostensummestromfremdgesamt = 0
        HeatPumps(e).kostensummeinstandgesamt = 0
        HeatPumps(e).kostensummegeneralgesamt = 0
        ' ersparnis is the running savings total of the whole run. It must start at zero before
        ' InitializeStorageArrays adds grants and subtracts up-front costs.
        HeatPumps(e).ersparnis = 0
        HeatPumps(e).amortisation = 0
        HeatPumps(e).amortisationsstunde = 0
        ' Invalid combinations end the run early: fuehrungsart 1 with a heizstab, or fuehrungsart
        ' 2 without one. Module 0's average operating hours are set to 0 and control jumps to
        ' Cleanup, so in list mode the entry shows zero hours and no switch-on count.
        If HeatPumps(e).fuehrungsart = 1 Then
            If HeatPumps(e).einzelmodule(0).heizstableistung > 0 Or HeatPumps(e).einzelmodule(0).muss_heizstab_haben Then
                HeatPumps(e).einzelmodule(0).betriebsstundenschnitt = 0
                GoTo Cleanup
            End If
        End If
        If HeatPumps(e).fuehrungsart = 2 Then
            If HeatPumps(e).einzelmodule(0).heizstableistung = 0 And Not HeatPumps(e).einzelmodule(0).muss_heizstab_haben Then
                HeatPumps(e).einzelmodule(0).betriebsstundenschnitt = 0
                GoTo Cleanup
            End If
        End If
        InitializeStorageArrays(e)
        ' Subsidy column range, matching ae..jj in InitializeStorageArrays: column 0 only, or
        ' columns 1..anzahleinzelmodule when any module starts late.
        If Not HeatPumps(e).zeitversatz_vorhanden Then
            moduleFrom = 0
            moduleTo = 0
        ElseIf HeatPumps(e).zeitversatz_vorhanden = True Then
            moduleFrom = 1
            moduleTo = HeatPumps(e).anzahleinzelmodule
        End If
        For yr = 1 To Utilities2.StatusCode
            ' Savings at the start of the year, used to interpolate the payback point within the
            ' year.
            savingsAtStart = HeatPumps(e).ersparnis
            For m = 1 To HeatPumps(e).anzahleinzelmodule
                HeatPumps(e).einzelmodule(m).betriebsstunden(yr) = 0
                HeatPumps(e).einzelmodule(m).betriebsstunden2(yr) = 0
            Next m
            HeatPumps(e).kostensummewaermekessel(yr) = 0
            For h = 1 To 8760
                ' hourIndex is advanced before any skip, so it always equals (yr - 1) × 8760 + h.
                ' Example: year 2, hour 5 gives 8765. Skipped hours still use up an index.
                hourIndex += 1
                ' In the first year, hours before HourOffset are skipped. In the last year, with
                ' HourOffset above 1, hours from HourOffset on are skipped, so first and last year
                ' together cover one full year. Continue For also skips the outage countdown, cost
                ' sums and maintenance for those hours.
                If yr = 1 Then
                    If respectStartHour Then
                        If FormDataStore.HourOffset > h Then Continue For
                    End If
                End If
                If yr = Utilities2.StatusCode Then
                    If respectStartHour Then
                        If FormDataStore.HourOffset > 1 Then
                            If FormDataStore.HourOffset <= h Then Continue For
                        End If
                    End If
                End If
                hourCost = 0
                boilerCost = 0
                heatCost = 0
                With HeatPumps(e)
                    ' At hour HourOffset of every year, each module's investment cost for that
                    ' year is charged. A module whose delay equals the whole years before this one
                    ' (delay 0 in year 1, 8760 in year 2) also has its up-front maintenance and
                    ' general entries charged once, escalated like the other maintenance costs.
                    If h = FormDataStore.HourOffset Then
                        For m = 0 To HeatPumps(e).anzahleinzelmodule
                            For investIndex = 1 To HeatPumps(e).einzelmodule(m).anzahlinvest
                                HeatPumps(e).ersparnis -= HeatPumps(e).einzelmodule(m).investdetail(investIndex).kosten(yr)
                            Next investIndex
                            If HeatPumps(e).einzelmodule(m).versetzte_inbetriebnahme_stunden = 8760 * (yr - 1) Then
                                For wi = 1 To HeatPumps(e).einzelmodule(m).anzahlwartung
                                    If HeatPumps(e).einzelmodule(m).wartungdetail(wi).imvoraus Then
                                        maintenanceCost = HeatPumps(e).einzelmodule(m).wartungdetail(wi).kosten(0) * FormDataStore.Parameters(0).PriceIncreaseFactor ^ (FormDataStore.SelectedYear - Year(Now) + yr - 1)
                                        HeatPumps(e).ersparnis -= maintenanceCost
                                        HeatPumps(e).einzelmodule(m).wartungdetail(wi).kostenjahr(yr) += maintenanceCost
                                        HeatPumps(e).kostensummeinstand(yr) += maintenanceCost
                                    End If
                                Next wi
                                For gi = 1 To HeatPumps(e).einzelmodule(m).anzahlgeneral
                                    If HeatPumps(e).einzelmodule(m).generaldetail(gi).imvoraus Then
                                        maintenanceCost = HeatPumps(e).einzelmodule(m).generaldetail(gi).kosten(0) * FormDataStore.Parameters(0).PriceIncreaseFactor ^ (FormDataStore.SelectedYear - Year(Now) + yr - 1)
                                        HeatPumps(e).ersparnis -= maintenanceCost
                                        HeatPumps(e).einzelmodule(m).generaldetail(gi).kostenjahr(yr) += maintenanceCost
                                        HeatPumps(e).kostensummegeneral(yr) += maintenanceCost
                                    End If
                                Next gi
                            End If
                        Next m
                    End If
                    ' While module 0 is in downtime, no balancing happens. The hour's demand
                    ' balances keep their zeros, stores are neither used nor charged, and
                    ' storeHourIndex does not move.
                    If outageHours(0) <= 0 Then
                        HeatPumps(e).puffersaldoht(0, hourIndex) = 0
                        HeatPumps(e).puffersaldomt(0, hourIndex) = 0
                        HeatPumps(e).puffersaldont(0, hourIndex) = 0
                        HeatPumps(e).puffersaldoww(0, hourIndex) = 0
                        For s = 1 To HeatPumps(e).anzahlwaermespeicher
                            ' Each store starts the hour at the temperature of the last hour it was
                            ' balanced in (index 0 holds the initial temperature). The
                            ' standby loss is computed from that temperature and taken out of the
                            ' layers before any delivery.
                            HeatPumps(e).puffertempverlauf_heiz(s, hourIndex) = HeatPumps(e).puffertempverlauf_heiz(s, storeHourIndex)
                            standbyLoss = HeatStorageService.CalcTemperatureFactor(HeatPumps(e).waermespeicher(s).HeatLoss, HeatPumps(e).puffertempverlauf_heiz(s, hourIndex))
                            HeatPumps(e).summebereitschaftsverlusteheizung(s, yr) += standbyLoss
                            HeatStorageService.UpdateHeatStorageLayers(-standbyLoss, e, s, hourIndex, h)
                            ' The hot-water side feeds the store's SetpointTemperature, not
                            ' HeatLoss, into its loss function and is debited through the
                            ' hot-water layer update.
                            HeatPumps(e).puffertempverlauf_ww(s, hourIndex) = HeatPumps(e).puffertempverlauf_ww(s, storeHourIndex)
                            standbyLoss = HeatStorageService.CalcLinearTemperatureFactor(HeatPumps(e).waermespeicher(s).SetpointTemperature, HeatPumps(e).puffertempverlauf_ww(s, hourIndex))
                            HeatPumps(e).summebereitschaftsverlusteww(s, yr) += standbyLoss
                            HeatStorageService.UpdateHotWaterStorageLayers(-standbyLoss, e, s, hourIndex, h)
                        Next s
                        ' storeHourIndex remembers the last balanced hour, so after skipped hours
                        ' the stores continue from their last temperatures.
                        storeHourIndex = hourIndex
                        ' Demand for the hour comes from YearlyNormalizedValues; the heating
                        ' balance is the sum of the three heating circuits.
                        .waermesaldoht(h, yr) = YearlyNormalizedValues(h, yr).wertheizunght
                        .waermesaldomt(h, yr) = YearlyNormalizedValues(h, yr).wertheizungmt
                        .waermesaldont(h, yr) = YearlyNormalizedValues(h, yr).wertheizungnt
                        .waermesaldoheizung(h, yr) = YearlyNormalizedValues(h, yr).wertheizunght + YearlyNormalizedValues(h, yr).wertheizungmt + YearlyNormalizedValues(h, yr).wertheizungnt
                        .waermesaldoww(h, yr) = YearlyNormalizedValues(h, yr).wertww
                        .waermesaldokaelte(h, yr) = YearlyNormalizedValues(h, yr).wertkaelte
                        ' Stores are drawn first, in the order hot water, ht, mt, nt. Each
                        ' delivers the smaller of its balance and the demand. Example: store
                        ' balance 5 against demand 8 delivers 5 and leaves 3 for the modules.
                        ' Deliveries count as self-consumption and as negative store activity.
                        For s = 1 To HeatPumps(e).anzahlwaermespeicher
                            If HeatPumps(e).waermesaldoww(h, yr) > 0 And HeatPumps(e).puffersaldoww(s, hourIndex) > 0 Then
                                If HeatPumps(e).puffersaldoww(s, hourIndex) < HeatPumps(e).waermesaldoww(h, yr) Then
                                    delivered = HeatPumps(e).puffersaldoww(s, hourIndex)
                                Else
                                    delivered = HeatPumps(e).waermesaldoww(h, yr)
                                End If
                                HeatPumps(e).waermeselbstverbrauchww(h, yr) += delivered
                                HeatPumps(e).waermesaldoww(h, yr) -= delivered
                                HeatPumps(e).waermesaldogesamt(h, yr) -= delivered
                                HeatPumps(e).pufferaktivitaetww(s, h, yr) -= delivered
                                HeatStorageService.UpdateHotWaterStorageLayers(-delivered, e, s, hourIndex, h)
                            End If
                        Next s
                        For s = 1 To HeatPumps(e).anzahlwaermespeicher
                            If HeatPumps(e).waermesaldoht(h, yr) > 0 And HeatPumps(e).puffersaldoht(s, hourIndex) > 0 Then
                                If HeatPumps(e).puffersaldoht(s, hourIndex) < HeatPumps(e).waermesaldoht(h, yr) Then
                                    delivered = HeatPumps(e).puffersaldoht(s, hourIndex)
                                Else
                                    delivered = HeatPumps(e).waermesaldoht(h, yr)
                                End If
                                HeatPumps(e).waermeselbstverbrauchheizung(h, yr) += delivered
                                HeatPumps(e).waermesaldoht(h, yr) -= delivered
                                HeatPumps(e).waermesaldogesamt(h, yr) -= delivered
                                HeatPumps(e).pufferaktivitaetheizung(s, h, yr) -= delivered
                                HeatStorageService.UpdateHeatStorageLayers(-delivered, e, s, hourIndex, h)
                            End If
                        Next s
                        For s = 1 To HeatPumps(e).anzahlwaermespeicher
                            If HeatPumps(e).waermesaldomt(h, yr) > 0 And HeatPumps(e).puffersaldomt(s, hourIndex) > 0 Then
                                If HeatPumps(e).puffersaldomt(s, hourIndex) < HeatPumps(e).waermesaldomt(h, yr) Then
                                    delivered = HeatPumps(e).puffersaldomt(s, hourIndex)
                                Else
                                    delivered = HeatPumps(e).waermesaldomt(h, yr)
                                End If
                                HeatPumps(e).waermeselbstverbrauchheizung(h, yr) += delivered
                                HeatPumps(e).waermesaldomt(h, yr) -= delivered
                                HeatPumps(e).waermesaldogesamt(h, yr) -= delivered
                                HeatPumps(e).pufferaktivitaetheizung(s, h, yr) -= delivered
                                HeatStorageService.UpdateHeatStorageLayers(-delivered, e, s, hourIndex, h)
                            End If
                        Next s
                        For s = 1 To HeatPumps(e).anzahlwaermespeicher
                            If HeatPumps(e).waermesaldont(h, yr) > 0 And HeatPumps(e).puffersaldont(s, hourIndex) > 0 Then
                                If HeatPumps(e).puffersaldont(s, hourIndex) < HeatPumps(e).waermesaldont(h, yr) Then
                                    delivered = HeatPumps(e).puffersaldont(s, hourIndex)
                                Else
                                    delivered = HeatPumps(e).waermesaldont(h, yr)
                                End If
                                HeatPumps(e).waermeselbstverbrauchheizung(h, yr) += delivered
                                HeatPumps(e).waermesaldont(h, yr) -= delivered
                                HeatPumps(e).waermesaldogesamt(h, yr) -= delivered
                                HeatPumps(e).pufferaktivitaetheizung(s, h, yr) -= delivered
                                HeatStorageService.UpdateHeatStorageLayers(-delivered, e, s, hourIndex, h)
                            End If
                        Next s
                        ' Each module starts the hour with reststunde and reststundeheizstab equal
                        ' to the WeeklyProfile share of the hour. Demands are served in the order
                        ' hot water, nt, mt, ht, cooling. Each is met first from heat pump time
                        ' and then, with fuehrungsart 2, from the heizstab.
                        For m = 1 To HeatPumps(e).anzahleinzelmodule
                            .einzelmodule(m).reststunde = FormDataStore.Parameters(0).WeeklyProfile(h)
                            .einzelmodule(m).reststundeheizstab = FormDataStore.Parameters(0).WeeklyProfile(h)
                            If .einzelmodule(m).reststunde = 0 And .einzelmodule(m).reststundeheizstab = 0 Then
                            Else
                                ' Modules in downtime or inactive this hour are skipped. When the
                                ' outside value ResultSeriesA is below the cut-off point, Exit For
                                ' stops this module and all later ones for the hour.
                                If outageHours(m) > 0 Then Continue For
                                If Not .einzelmodule(m).aktiv(h, yr) Then Continue For
                                If FormDataStore.Parameters(0).ResultSeriesA(h) < HeatPumps(e).abschaltpunkt(yr) Then Exit For
                                ' Share arrays restart for each module: index 1 collects heat pump
                                ' time used and index 2 heizstab time used.
                                ReDim heatingShares(2)
                                ReDim hotWaterShares(2)
                                ReDim coolingShares(2)
                                If .waermesaldoww(h, yr) > 0 Then
                                    demandWw = .waermesaldoww(h, yr)
                                    If .einzelmodule(m).ww_aktiv And demandWw > 0 And .einzelmodule(m).reststunde > 0 Then
                                        ' Capacity is the remaining hour share times the output at
                                        ' the hot-water temperature. The delivery is the smaller
                                        ' of capacity and demand, and the used share of time is
                                        ' removed. Example: reststunde 1, capacity 10 and demand 4
                                        ' deliver 4 and leave reststunde 0.6; with COP 4,
                                        ' electricity use grows by 1.
                                        capacity = .einzelmodule(m).reststunde * CalculateHeatOutput(e, m, h, yr, FormDataStore.Parameters(0).ZoneDemand, True)
                                        If capacity > 0 Then
                                            efficiency = CalculateCop(e, m, h, yr, FormDataStore.Parameters(0).ZoneDemand)
                                            If capacity < demandWw Then
                                                delivered = capacity
                                            Else
                                                delivered = demandWw
                                            End If
                                            hotWaterShares(1) += delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).reststunde -= delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).waermeerzeugungww(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            .waermeselbstverbrauchww(h, yr) += delivered
                                            .waermesaldoww(h, yr) -= delivered
                                        End If
                                    End If
                                    ' The heizstab covers what remains, with efficiency 1. Its
                                    ' capacity is its remaining share times heizstableistung, for
                                    ' example 0.5 × 6 = 3. Each use raises the bivalence point to
                                    ' the current ResultSeriesA value if that is higher.
                                    demandWw = .waermesaldoww(h, yr)
                                    If .fuehrungsart = 2 And Not .einzelmodule(m).muss_heizstab_haben And .einzelmodule(m).heizstableistung > 0 Then
                                        If .einzelmodule(m).ww_aktiv And demandWw > 0 And .einzelmodule(m).reststundeheizstab > 0 Then
                                            capacity = .einzelmodule(m).reststundeheizstab * .einzelmodule(m).heizstableistung
                                            efficiency = 1
                                            If FormDataStore.Parameters(0).ResultSeriesA(h) > HeatPumps(e).bivalenzpunkt(yr) Then
                                                HeatPumps(e).bivalenzpunkt(yr) = FormDataStore.Parameters(0).ResultSeriesA(h)
                                            End If
                                            If capacity < demandWw Then
                                                delivered = capacity
                                            Else
                                                delivered = demandWw
                                            End If
                                            hotWaterShares(2) += delivered / capacity * .einzelmodule(m).reststundeheizstab
                                            .einzelmodule(m).reststundeheizstab -= delivered / capacity * .einzelmodule(m).reststundeheizstab
                                            .einzelmodule(m).waermeerzeugungww(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            .waermeselbstverbrauchww(h, yr) += delivered
                                            .waermesaldoww(h, yr) -= delivered
                                        End If
                                    End If
                                End If
                                If .waermesaldont(h, yr) > 0 Then
                                    demandNt = .waermesaldont(h, yr)
                                    If .einzelmodule(m).nt_aktiv And demandNt > 0 And .einzelmodule(m).reststunde > 0 Then
                                        ' Follows the same pattern as hot water. nt uses
                                        ' ResultSeriesD as its temperature, mt uses ResultSeriesC
                                        ' and ht uses ResultSeriesB, and their shares go to
                                        ' heatingShares.
                                        capacity = .einzelmodule(m).reststunde * CalculateHeatOutput(e, m, h, yr, FormDataStore.Parameters(0).ResultSeriesD(h), False)
                                        If capacity > 0 Then
                                            efficiency = CalculateCop(e, m, h, yr, FormDataStore.Parameters(0).ResultSeriesD(h))
                                            If capacity < demandNt Then
                                                delivered = capacity
                                            Else
                                                delivered = demandNt
                                            End If
                                            heatingShares(1) += delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).reststunde -= delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).waermeerzeugungheizung(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            .waermeselbstverbrauchheizung(h, yr) += delivered
                                            .waermesaldont(h, yr) -= delivered
                                        End If
                                    End If
                                    demandNt = .waermesaldont(h, yr)
                                    If .fuehrungsart = 2 And Not .einzelmodule(m).muss_heizstab_haben And .einzelmodule(m).heizstableistung > 0 Then
                                        If .einzelmodule(m).nt_aktiv And demandNt > 0 And .einzelmodule(m).reststundeheizstab > 0 Then
                                            capacity = .einzelmodule(m).reststundeheizstab * .einzelmodule(m).heizstableistung
                                            efficiency = 1
                                            If FormDataStore.Parameters(0).ResultSeriesA(h) > HeatPumps(e).bivalenzpunkt(yr) Then
                                                HeatPumps(e).bivalenzpunkt(yr) = FormDataStore.Parameters(0).ResultSeriesA(h)
                                            End If
                                            If capacity < demandNt Then
                                                delivered = capacity
                                            Else
                                                delivered = demandNt
                                            End If
                                            heatingShares(2) += delivered / capacity * .einzelmodule(m).reststundeheizstab
                                            .einzelmodule(m).reststundeheizstab -= delivered / capacity * .einzelmodule(m).reststundeheizstab
                                            .einzelmodule(m).waermeerzeugungheizung(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            .waermeselbstverbrauchheizung(h, yr) += delivered
                                            .waermesaldont(h, yr) -= delivered
                                        End If
                                    End If
                                End If
                                If .waermesaldomt(h, yr) > 0 Then
                                    demandMt = .waermesaldomt(h, yr)
                                    If .einzelmodule(m).mt_aktiv And demandMt > 0 And .einzelmodule(m).reststunde > 0 Then
                                        capacity = .einzelmodule(m).reststunde * CalculateHeatOutput(e, m, h, yr, FormDataStore.Parameters(0).ResultSeriesC(h), False)
                                        If capacity > 0 Then
                                            efficiency = CalculateCop(e, m, h, yr, FormDataStore.Parameters(0).ResultSeriesC(h))
                                            If capacity < demandMt Then
                                                delivered = capacity
                                            Else
                                                delivered = demandMt
                                            End If
                                            heatingShares(1) += delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).reststunde -= delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).waermeerzeugungheizung(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            .waermeselbstverbrauchheizung(h, yr) += delivered
                                            .waermesaldomt(h, yr) -= delivered
                                        End If
                                    End If
                                    demandMt = .waermesaldomt(h, yr)
                                    If .fuehrungsart = 2 And Not .einzelmodule(m).muss_heizstab_haben And .einzelmodule(m).heizstableistung > 0 Then
                                        If .einzelmodule(m).mt_aktiv And demandMt > 0 And .einzelmodule(m).reststundeheizstab > 0 Then
                                            capacity = .einzelmodule(m).reststundeheizstab * .einzelmodule(m).heizstableistung
                                            efficiency = 1
                                            If FormDataStore.Parameters(0).ResultSeriesA(h) > HeatPumps(e).bivalenzpunkt(yr) Then
                                                HeatPumps(e).bivalenzpunkt(yr) = FormDataStore.Parameters(0).ResultSeriesA(h)
                                            End If
                                            If capacity < demandMt Then
                                                delivered = capacity
                                            Else
                                                delivered = demandMt
                                            End If
                                            heatingShares(2) += delivered / capacity * .einzelmodule(m).reststundeheizstab
                                            .einzelmodule(m).reststundeheizstab -= delivered / capacity * .einzelmodule(m).reststundeheizstab
                                            .einzelmodule(m).waermeerzeugungheizung(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            .waermeselbstverbrauchheizung(h, yr) += delivered
                                            .waermesaldomt(h, yr) -= delivered
                                        End If
                                    End If
                                End If
                                If .waermesaldoht(h, yr) > 0 Then
                                    demandHt = .waermesaldoht(h, yr)
                                    If .einzelmodule(m).ht_aktiv And demandHt > 0 And .einzelmodule(m).reststunde > 0 Then
                                        capacity = .einzelmodule(m).reststunde * CalculateHeatOutput(e, m, h, yr, FormDataStore.Parameters(0).ResultSeriesB(h), False)
                                        If capacity > 0 Then
                                            efficiency = CalculateCop(e, m, h, yr, FormDataStore.Parameters(0).ResultSeriesB(h))
                                            If capacity < demandHt Then
                                                delivered = capacity
                                            Else
                                                delivered = demandHt
                                            End If
                                            heatingShares(1) += delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).reststunde -= delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).waermeerzeugungheizung(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            .waermeselbstverbrauchheizung(h, yr) += delivered
                                            .waermesaldoht(h, yr) -= delivered
                                        End If
                                    End If
                                    demandHt = .waermesaldoht(h, yr)
                                    If .fuehrungsart = 2 And Not .einzelmodule(m).muss_heizstab_haben And .einzelmodule(m).heizstableistung > 0 Then
                                        If .einzelmodule(m).ht_aktiv And demandHt > 0 And .einzelmodule(m).reststundeheizstab > 0 Then
                                            capacity = .einzelmodule(m).reststundeheizstab * .einzelmodule(m).heizstableistung
                                            efficiency = 1
                                            If FormDataStore.Parameters(0).ResultSeriesA(h) > HeatPumps(e).bivalenzpunkt(yr) Then
                                                HeatPumps(e).bivalenzpunkt(yr) = FormDataStore.Parameters(0).ResultSeriesA(h)
                                            End If
                                            If capacity < demandHt Then
                                                delivered = capacity
                                            Else
                                                delivered = demandHt
                                            End If
                                            heatingShares(2) += delivered / capacity * .einzelmodule(m).reststundeheizstab
                                            .einzelmodule(m).reststundeheizstab -= delivered / capacity * .einzelmodule(m).reststundeheizstab
                                            .einzelmodule(m).waermeerzeugungheizung(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            .waermeselbstverbrauchheizung(h, yr) += delivered
                                            .waermesaldoht(h, yr) -= delivered
                                        End If
                                    End If
                                End If
                                If .waermesaldokaelte(h, yr) > 0 Then
                                    demandCold = .waermesaldokaelte(h, yr)
                                    If .einzelmodule(m).co_aktiv And demandCold > 0 And .einzelmodule(m).reststunde > 0 Then
                                        ' Cooling uses its own output and EER functions at
                                        ' ResultSeriesH. It has no heizstab step and is not
                                        ' counted as heat self-consumption.
                                        capacity = .einzelmodule(m).reststunde * CalculateCoolingOutput(e, m, h, yr, FormDataStore.Parameters(0).ResultSeriesH(h))
                                        If capacity > 0 Then
                                            efficiency = CalculateEerValue(e, m, h, yr, FormDataStore.Parameters(0).ResultSeriesH(h))
                                            If capacity < demandCold Then
                                                delivered = capacity
                                            Else
                                                delivered = demandCold
                                            End If
                                            coolingShares(1) += delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).reststunde -= delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).kaelteerzeugung(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            .waermesaldokaelte(h, yr) -= delivered
                                        End If
                                    End If
                                End If
                            End If
                        Next m
                        With HeatPumps(e)
                            For m = 1 To HeatPumps(e).anzahleinzelmodule
                                For s = 1 To HeatPumps(e).anzahlwaermespeicher
                                    ' Leftover time charges the hot-water stores. A module charges
                                    ' only if it already ran this hour (reststunde below the
                                    ' profile) or ran its full share in the previous hour. Target
                                    ' is the lower of store and module temperature, and the charge
                                    ' need is (target - current) × 1.163 × Insulation / 1000,
                                    ' floored at 0. Example: target 55, current 45 and Insulation
                                    ' 500 give 5.815.
                                    If .einzelmodule(m).ww_aktiv And .einzelmodule(m).reststunde > 0 And (.einzelmodule(m).reststunde < FormDataStore.Parameters(0).WeeklyProfile(h) Or .einzelmodule(m).teilbetrieb(h - 1, yr) = FormDataStore.Parameters(0).WeeklyProfile(h - 1)) Then
                                        targetTemp = Math.Min(.waermespeicher(s).WaterTemperature, .einzelmodule(m).ww_itempmax)
                                        chargeCapacity = Math.Max((targetTemp - .puffertempverlauf_ww(s, hourIndex)) * 1.163 * .waermespeicher(s).Insulation / 1000, 0)
                                        If chargeCapacity > 0 Then
                                            capacity = .einzelmodule(m).reststunde * CalculateHeatOutput(e, m, h, yr, targetTemp, True)
                                            If capacity > 0 Then
                                                efficiency = CalculateCop(e, m, h, yr, targetTemp)
                                                If capacity > chargeCapacity Then
                                                    delivered = chargeCapacity
                                                Else
                                                    delivered = capacity
                                                End If
                                                hotWaterShares(1) += delivered / capacity * .einzelmodule(m).reststunde
                                                .einzelmodule(m).reststunde -= delivered / capacity * .einzelmodule(m).reststunde
                                                .einzelmodule(m).waermeerzeugungww(h, yr) += delivered
                                                .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                                HeatPumps(e).pufferaktivitaetww(s, h, yr) += delivered
                                                HeatStorageService.UpdateHotWaterStorageLayers(delivered, e, s, hourIndex, h)
                                            End If
                                        End If
                                    End If
                                Next s
                            Next m
                        End With
                        With HeatPumps(e)
                            For m = 1 To HeatPumps(e).anzahleinzelmodule
                                For s = 1 To HeatPumps(e).anzahlwaermespeicher
                                    ' Heating stores are charged the same way, using
                                    ' HeatingTemperature, heiz_itempmax and the store's Height as
                                    ' the size factor; no circuit flag is checked here. A zero
                                    ' capacity moves on to the next store.
                                    If .einzelmodule(m).reststunde > 0 And (.einzelmodule(m).reststunde < FormDataStore.Parameters(0).WeeklyProfile(h) Or .einzelmodule(m).teilbetrieb(h - 1, yr) = FormDataStore.Parameters(0).WeeklyProfile(h - 1)) Then
                                        targetTemp = Math.Min(.waermespeicher(s).HeatingTemperature, .einzelmodule(m).heiz_itempmax)
                                        chargeCapacity = Math.Max((targetTemp - .puffertempverlauf_heiz(s, hourIndex)) * 1.163 * .waermespeicher(s).Height / 1000, 0)
                                        If chargeCapacity > 0 Then
                                            capacity = .einzelmodule(m).reststunde * CalculateHeatOutput(e, m, h, yr, targetTemp, False)
                                            If capacity = 0 Then Continue For
                                            efficiency = CalculateCop(e, m, h, yr, targetTemp)
                                            If capacity > chargeCapacity Then
                                                delivered = chargeCapacity
                                            Else
                                                delivered = capacity
                                            End If
                                            heatingShares(1) += delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).reststunde -= delivered / capacity * .einzelmodule(m).reststunde
                                            .einzelmodule(m).waermeerzeugungheizung(h, yr) += delivered
                                            .einzelmodule(m).stromfremdeinsatz(h, yr) += delivered / efficiency
                                            HeatPumps(e).pufferaktivitaetheizung(s, h, yr) += delivered
                                            HeatStorageService.UpdateHeatStorageLayers(delivered, e, s, hourIndex, h)
                                        End If
                                    End If
                                Next s
                            Next m
                        End With
                        ' Balances are recomputed after all deliveries. The combined value clips
                        ' negative parts to 0 for the allocator step below.
                        HeatPumps(e).waermesaldoheizung(h, yr) = HeatPumps(e).waermesaldoht(h, yr) + HeatPumps(e).waermesaldomt(h, yr) + HeatPumps(e).waermesaldont(h, yr)
                        HeatPumps(e).waermesaldogesamt(h, yr) = Math.Max(HeatPumps(e).waermesaldoheizung(h, yr), 0) + Math.Max(HeatPumps(e).waermesaldoww(h, yr), 0)
                    End If
                End With
                ' Downtime counts down once per processed hour and never goes below 0.
                For m = 0 To HeatPumps(e).anzahleinzelmodule
                    outageHours(m) = Math.Max(outageHours(m) - 1, 0L)
                Next m
                ' When demand remains above the cut-off point, modes 3 and 4 raise the bivalence
                ' point to the current outside value. Mode 5 raises the cut-off point and sets the
                ' bivalence point equal to it. The allocator is called for the hour in every mode
                ' above 2.
                If controlMode > 2 Then
                    If HeatPumps(e).waermesaldogesamt(h, yr) > 0 And HeatPumps(e).abschaltpunkt(yr) < FormDataStore.Parameters(0).ResultSeriesA(h) Then
                        Select Case controlMode
                            Case 3, 4
                                If FormDataStore.Parameters(0).ResultSeriesA(h) > HeatPumps(e).bivalenzpunkt(yr) Then
                                    HeatPumps(e).bivalenzpunkt(yr) = FormDataStore.Parameters(0).ResultSeriesA(h)
                                End If
                            Case 5
                                If FormDataStore.Parameters(0).ResultSeriesA(h) > HeatPumps(e).abschaltpunkt(yr) Then
                                    HeatPumps(e).abschaltpunkt(yr) = FormDataStore.Parameters(0).ResultSeriesA(h)
                                    HeatPumps(e).bivalenzpunkt(yr) = HeatPumps(e).abschaltpunkt(yr)
                                End If
                        End Select
                    End If
                    PlantEnergyAllocator.AllocateHourlyEnergy(h, yr, e)
                End If
                With HeatPumps(e)
                    For m = 1 To HeatPumps(e).anzahleinzelmodule
                        .einzelmodule(m).waermeerzeugunggesamt(h, yr) = .einzelmodule(m).waermeerzeugungww(h, yr) + .einzelmodule(m).waermeerzeugungheizung(h, yr)
                        ' Used share of the hour is the profile share minus the time left.
                        ' Example: WeeklyProfile 0.8 with reststunde 0.3 gives 0.5.
                        .einzelmodule(m).teilbetrieb(h, yr) = 1 - .einzelmodule(m).reststunde - (1 - FormDataStore.Parameters(0).WeeklyProfile(h))
                        ' For modules with leistungsregelung 2, partial load is modelled as
                        ' modulation down to modulierbarbis. Example: profile 1, used share 0.3
                        ' and modulierbarbis 0.4 give degree 0.4 and a running share of 0.75. With
                        ' used share 0.7, the degree is 0.7 and the module runs its whole share.
                        If .einzelmodule(m).leistungsregelung = 2 Then
                            If .einzelmodule(m).reststunde > 0 And .einzelmodule(m).teilbetrieb(h, yr) > 0 Then
                                loadRatio = .einzelmodule(m).teilbetrieb(h, yr) / FormDataStore.Parameters(0).WeeklyProfile(h)
                                modulationDegree = Math.Max(.einzelmodule(m).modulierbarbis, loadRatio)
                                .einzelmodule(m).teilbetrieb(h, yr) = FormDataStore.Parameters(0).WeeklyProfile(h) * loadRatio / modulationDegree
                                ' Linear interpolation of ModulationFactors over outside values
                                ' -20, -10, 0, 10 and 20, held constant outside that range.
                                ' Example: 5 gives ModulationFactors(3) plus half the step to
                                ' ModulationFactors(4).
                                Select Case FormDataStore.Parameters(0).ResultSeriesA(h)
                                    Case Is >= 20
                                        modulationFactor = ModulationFactors(5)
                                    Case Is > 10
                                        modulationFactor = ModulationFactors(4) + (ModulationFactors(5) - ModulationFactors(4)) * (FormDataStore.Parameters(0).ResultSeriesA(h) - 10) / 10
                                    Case Is > 0
                                        modulationFactor = ModulationFactors(3) + (ModulationFactors(4) - ModulationFactors(3)) * FormDataStore.Parameters(0).ResultSeriesA(h) / 10
                                    Case Is > -10
                                        modulationFactor = ModulationFactors(2) + (ModulationFactors(3) - ModulationFactors(2)) * (10 + FormDataStore.Parameters(0).ResultSeriesA(h)) / 10
                                    Case Is > -20
                                        modulationFactor = ModulationFactors(1) + (ModulationFactors(2) - ModulationFactors(1)) * (20 + FormDataStore.Parameters(0).ResultSeriesA(h)) / 10
                                    Case Is <= -20
                                        modulationFactor = ModulationFactors(1)
                                End Select
                                ' Above degree 0.6, the correction fades linearly from the full
                                ' factor at 0.6 to 1 at 1.0. Example: factor 1.2 at degree 0.8
                                ' gives 1.1, so electricity use is divided by 1.1. At 0.6 and
                                ' below, the full factor applies.
                                If modulationDegree > 0.6 Then
                                    efficiencyCorrection = 1 + (modulationFactor - 1) * (1 - (modulationDegree - 0.6) / 0.4)
                                Else
                                    efficiencyCorrection = modulationFactor
                                End If
                                .einzelmodule(m).stromfremdeinsatz(h, yr) /= efficiencyCorrection
                                ' Below 0.6, a second correction from ModulationFactorsAlternate
                                ' is applied on top, fading from full at 0.2 to 1 at 1.0. Example:
                                ' degree 0.4 uses 1 + (factor - 1) × 0.75. A degree of exactly 0.6
                                ' gets neither the fade nor the second correction.
                                If modulationDegree < 0.6 Then
                                    Select Case FormDataStore.Parameters(0).ResultSeriesA(h)
                                        Case Is >= 20
                                            modulationFactor = ModulationFactorsAlternate(5)
                                        Case Is > 10
                                            modulationFactor = ModulationFactorsAlternate(4) + (ModulationFactorsAlternate(5) - ModulationFactorsAlternate(4)) * (FormDataStore.Parameters(0).ResultSeriesA(h) - 10) / 10
                                        Case Is > 0
                                            modulationFactor = ModulationFactorsAlternate(3) + (ModulationFactorsAlternate(4) - ModulationFactorsAlternate(3)) * FormDataStore.Parameters(0).ResultSeriesA(h) / 10
                                        Case Is > -10
                                            modulationFactor = ModulationFactorsAlternate(2) + (ModulationFactorsAlternate(3) - ModulationFactorsAlternate(2)) * (10 + FormDataStore.Parameters(0).ResultSeriesA(h)) / 10
                                        Case Is > -20
                                            modulationFactor = ModulationFactorsAlternate(1) + (ModulationFactorsAlternate(2) - ModulationFactorsAlternate(1)) * (20 + FormDataStore.Parameters(0).ResultSeriesA(h)) / 10
                                        Case Is <= -20
                                            modulationFactor = ModulationFactorsAlternate(1)
                                    End Select
                                    efficiencyCorrection = 1 + (modulationFactor - 1) * (1 - (modulationDegree - 0.2) / 0.8)
                                    .einzelmodule(m).stromfremdeinsatz(h, yr) /= efficiencyCorrection
                                End If
                            End If
                        End If
                        ' betriebsstunden sums running shares, and betriebsstunden2 counts hours
                        ' with any running. Index 0 totals the whole run.
                        If .einzelmodule(m).teilbetrieb(h, yr) > 0 Then
                            .einzelmodule(m).eingeschaltet(h, yr) = True
                            .einzelmodule(m).betriebsstunden(yr) += .einzelmodule(m).teilbetrieb(h, yr)
                            .einzelmodule(m).betriebsstunden2(yr) += 1
                            .einzelmodule(m).betriebsstunden(0) += .einzelmodule(m).teilbetrieb(h, yr)
                            .einzelmodule(m).betriebsstunden2(0) += 1
                        End If
                        ' The last hour's state is copied to index 0 of the next year, so the h -
                        ' 1 checks of hour 1 can see it. This happens only for years after the
                        ' first and before the last.
                        If h = 8760 And yr > 1 And yr < Utilities2.StatusCode Then
                            .einzelmodule(m).teilbetrieb(0, yr + 1) = .einzelmodule(m).teilbetrieb(h, yr)
                            .einzelmodule(m).eingeschaltet(0, yr + 1) = .einzelmodule(m).eingeschaltet(h, yr)
                        End If
                        ' Module 0 sums the real modules' results. Its running share is taken from
                        ' module 1, and it counts as switched on whenever any heat or cooling was
                        ' produced.
                        .einzelmodule(0).waermeerzeugunggesamt(h, yr) += .einzelmodule(m).waermeerzeugunggesamt(h, yr)
                        .einzelmodule(0).kaelteerzeugung(h, yr) += .einzelmodule(m).kaelteerzeugung(h, yr)
                        .einzelmodule(0).kostenmit(h, yr) += .einzelmodule(m).kostenmit(h, yr)
                        .einzelmodule(0).stromfremdeinsatz(h, yr) += .einzelmodule(m).stromfremdeinsatz(h, yr)
                    Next m
                    .einzelmodule(0).teilbetrieb(h, yr) = .einzelmodule(1).teilbetrieb(h, yr)
                    If .einzelmodule(0).waermeerzeugunggesamt(h, yr) + .einzelmodule(0).kaelteerzeugung(h, yr) > 0 Then
                        .einzelmodule(0).eingeschaltet(h, yr) = True
                        .einzelmodule(0).betriebsstunden(yr) += .einzelmodule(0).teilbetrieb(h, yr)
                        .einzelmodule(0).betriebsstunden2(yr) += 1
                        .einzelmodule(0).betriebsstunden(0) += .einzelmodule(0).teilbetrieb(h, yr)
                        .einzelmodule(0).betriebsstunden2(0) += 1
                    End If
                End With
                ' Hour totals: a negative combined balance means over-supply and is added to
                ' waermevergeudung as a positive value, so -2 adds 2. The heating and hot-water
                ' shortfall sums add the signed balances, while cooling adds only the positive
                ' part.
                HeatPumps(e).waermeselbstverbrauchgesamt(h, yr) = HeatPumps(e).waermeselbstverbrauchww(h, yr) + HeatPumps(e).waermeselbstverbrauchheizung(h, yr)
                HeatPumps(e).waermesaldogesamt(h, yr) = HeatPumps(e).waermesaldoww(h, yr) + HeatPumps(e).waermesaldoheizung(h, yr)
                HeatPumps(e).waermevergeudung(h, yr) += -Math.Min(HeatPumps(e).waermesaldogesamt(h, yr), 0)
                HeatPumps(e).summeheizungungedeckt(yr) += HeatPumps(e).waermesaldoheizung(h, yr)
                HeatPumps(e).summewwungedeckt(yr) += HeatPumps(e).waermesaldoww(h, yr)
                HeatPumps(e).kaeltesaldo(h, yr) = HeatPumps(e).waermesaldokaelte(h, yr)
                HeatPumps(e).summekaelteungedeckt(yr) += Math.Max(HeatPumps(e).kaeltesaldo(h, yr), 0)
                hourCounter += 1
                ' costNew and costOld are per-hour values, reset at the end of the hour. The new
                ' side is module 0's kostenmit plus, from controlMode 3 on, the current
                ' portfolio's cost; the old side is the previous portfolio's cost. Their
                ' difference is added to ersparnis.
                costNew += HeatPumps(e).einzelmodule(0).kostenmit(h, yr)
                If controlMode > 2 Then
                    costNew += CurrentPortfolio.kosten(0, yr, h)
                End If
                costOld += PreviousPortfolio.kosten(0, yr, h)
                hourCostSum += hourCost
                boilerCostSum += boilerCost
                heatCostSum += heatCost
                HeatPumps(e).kostensummewaermekessel(yr) += boilerCostSum
                ' Hours since the start hour. Example: year 2, hour 100 and HourOffset 1 give
                ' 8859. The value is negative before the start in year 1.
                hoursSinceStart = (yr - 1) * 8760 + h - FormDataStore.HourOffset
                For m = 0 To HeatPumps(e).anzahleinzelmodule
                    ' Maintenance starts after wartungstundenfrei hours, and an entry stops once
                    ' its operating-hour limit or year limit is passed. Counters go down by
                    ' running hours (kind 1), produced heat (kind 2), active hours (kinds 3 and 5)
                    ' or running share (kind 4).
                    If hoursSinceStart >= HeatPumps(e).einzelmodule(m).wartungstundenfrei Then
                        For maintenanceIndex = 1 To HeatPumps(e).einzelmodule(m).anzahlwartung
                            If Not (HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).beendet_bh_aktiv AndAlso HeatPumps(e).einzelmodule(m).betriebsstunden2(0) > HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).beendet_bh_wert) Then
                                If Not (HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).beendet_j_aktiv AndAlso hoursSinceStart >= HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).beendet_j_wert_std) Then
                                    Select Case HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).Kind
                                        Case 1
                                            If HeatPumps(e).einzelmodule(m).teilbetrieb(h, yr) > 0 Then
                                                HeatPumps(e).einzelmodule(m).wartungzaehlerdetails(maintenanceIndex) -= 1
                                            End If
                                        Case 2
                                            If HeatPumps(e).einzelmodule(m).teilbetrieb(h, yr) > 0 Then
                                                HeatPumps(e).einzelmodule(m).wartungzaehlerdetails(maintenanceIndex) -= HeatPumps(e).einzelmodule(m).waermeerzeugunggesamt(h, yr)
                                            End If
                                        Case 3, 5
                                            If HeatPumps(e).einzelmodule(m).aktiv(h, yr) Then
                                                HeatPumps(e).einzelmodule(m).wartungzaehlerdetails(maintenanceIndex) -= 1
                                            End If
                                        Case 4
                                            If HeatPumps(e).einzelmodule(m).teilbetrieb(h, yr) > 0 Then
                                                HeatPumps(e).einzelmodule(m).wartungzaehlerdetails(maintenanceIndex) -= HeatPumps(e).einzelmodule(m).teilbetrieb(h, yr)
                                            End If
                                    End Select
                                    ' Each time the counter reaches zero, the escalated cost for
                                    ' the year is charged, the interval stunden is added back and
                                    ' downtime is set to at least ausfalldauer. The loop repeats
                                    ' for big steps: interval 1000 with counter -2500 charges
                                    ' three times and leaves 500. stunden must be positive for the
                                    ' loop to end.
                                    Do While HeatPumps(e).einzelmodule(m).wartungzaehlerdetails(maintenanceIndex) <= 0
                                        HeatPumps(e).ersparnis -= HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).kosten(yr)
                                        HeatPumps(e).kostensummeinstand(yr) += HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).kosten(yr)
                                        HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).kostenjahr(yr) += HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).kosten(yr)
                                        HeatPumps(e).einzelmodule(m).wartungzaehlerdetails(maintenanceIndex) += HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).stunden
                                        outageHours(m) = Math.Max(outageHours(m), CLng(HeatPumps(e).einzelmodule(m).wartungdetail(maintenanceIndex).ausfalldauer))
                                    Loop
                                End If
                            End If
                        Next maintenanceIndex
                    End If
                Next m
                HeatPumps(e).ersparnis += (costOld - costNew)
                ' From controlMode 4 on, this applies in hours where the plant made heat but no
                ' cooling and EnergyFlows(11) and (17) of the previous portfolio had no remaining
                ' demand. The plant's cost per unit of heat is then compared with those flows'
                ' cost per unit. Example: electricity 2 at price 0.3 for 6 heat gives 0.1; flows
                ' costing 5 for 100 give 0.05, so the cut-off point rises to the current outside
                ' value.
                If controlMode > 3 Then
                    If HeatPumps(e).einzelmodule(0).waermeerzeugunggesamt(h, yr) > 0 And HeatPumps(e).einzelmodule(0).kaelteerzeugung(h, yr) = 0 And PreviousPortfolio.EnergyFlows(11).restbedarfe(yr, h) = 0 And PreviousPortfolio.EnergyFlows(17).restbedarfe(yr, h) = 0 Then
                        If LoadProfile.HourlyData(h, yr).IsActive Then
                            ' The price is ActiveFlowTemperature when LoadProfile marks the hour
                            ' active, and ActiveReturnTemperature otherwise, the same choice the
                            ' cost pass makes.
                            specificCost = HeatPumps(e).einzelmodule(0).stromfremdeinsatz(h, yr) * FormDataStore.Parameters(yr).ActiveFlowTemperature / HeatPumps(e).einzelmodule(0).waermeerzeugunggesamt(h, yr)
                        Else
                            specificCost = HeatPumps(e).einzelmodule(0).stromfremdeinsatz(h, yr) * FormDataStore.Parameters(yr).ActiveReturnTemperature / HeatPumps(e).einzelmodule(0).waermeerzeugunggesamt(h, yr)
                        End If
                        If PreviousPortfolio.EnergyFlows(11).erzeugung(yr, h) + PreviousPortfolio.EnergyFlows(17).erzeugung(yr, h) > 0 Then
                            If specificCost > (PreviousPortfolio.EnergyFlows(11).aufwandkosten(yr, h) + PreviousPortfolio.EnergyFlows(17).aufwandkosten(yr, h)) / (PreviousPortfolio.EnergyFlows(11).erzeugung(yr, h) + PreviousPortfolio.EnergyFlows(17).erzeugung(yr, h)) Then
                                If FormDataStore.Parameters(0).ResultSeriesA(h) > HeatPumps(e).abschaltpunkt(yr) Then
                                    HeatPumps(e).abschaltpunkt(yr) = FormDataStore.Parameters(0).ResultSeriesA(h)
                                    If controlMode = 5 Then
                                        HeatPumps(e).bivalenzpunkt(yr) = HeatPumps(e).abschaltpunkt(yr)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                hourCostSum = 0
                boilerCostSum = 0
                heatCostSum = 0
                hourCounter = 0
                costNew = 0
                costOld = 0
            Next h
            ' Second pass over the year: prices module 0's electricity hour by hour and adds base
            ' and demand charges. The charge modes come from IterationCount and RepetitionCount.
            ' ZoneTemperaturesA and ZoneTemperaturesB are Single copies of CoefficientsA and
            ' CoefficientsB from index 1, read as annual (index 1) or monthly (1..12) amounts.
            HeatPumps(e).kostensummestromfremd(0, yr) = 0
            FormDataStore.Parameters(0).BasePriceMode = FormDataStore.Parameters(0).IterationCount
            FormDataStore.Parameters(0).DemandPriceMode = FormDataStore.Parameters(0).RepetitionCount
            ReDim FormDataStore.Parameters(yr).ZoneTemperaturesA(UBound(FormDataStore.Parameters(yr).CoefficientsA))
            For priceIndex = 1 To UBound(FormDataStore.Parameters(yr).CoefficientsA)
                FormDataStore.Parameters(yr).ZoneTemperaturesA(priceIndex) = CSng(FormDataStore.Parameters(yr).CoefficientsA(priceIndex))
            Next priceIndex
            ReDim FormDataStore.Parameters(yr).ZoneTemperaturesB(UBound(FormDataStore.Parameters(yr).CoefficientsB))
            For priceIndex = 1 To UBound(FormDataStore.Parameters(yr).CoefficientsB)
                FormDataStore.Parameters(yr).ZoneTemperaturesB(priceIndex) = CSng(FormDataStore.Parameters(yr).CoefficientsB(priceIndex))
            Next priceIndex
            FormDataStore.Parameters(yr).ActiveFlowTemperature = FormDataStore.Parameters(yr).ActiveFlowTemperature
            FormDataStore.Parameters(yr).ActiveReturnTemperature = FormDataStore.Parameters(yr).ActiveReturnTemperature
            For h = 1 To 8760
                ' With HourOffset above 1, first-year hours before the offset are skipped. In the
                ' last year, hours from the offset on are skipped, with two exceptions that still
                ' reach ApplyCharges. One month-end hour can do so once per run when a monthly
                ' mode is set, and hour 8760 always does, so those charges are still booked.
                If FormDataStore.HourOffset > 1 Then
                    Select Case yr
                        Case 1
                            If h < FormDataStore.HourOffset Then Continue For
                        Case Utilities2.StatusCode
                            If h >= FormDataStore.HourOffset Then
                                If (FormDataStore.Parameters(0).BasePriceMode = 2 Or FormDataStore.Parameters(0).DemandPriceMode = 2) And Not basePriceDone And Utilities2.GetMonthFromEndHour(h) > 0 Then
                                    basePriceDone = True
                                    GoTo ApplyCharges
                                End If
                                If h = 8760 Then GoTo ApplyCharges
                                Continue For
                            End If
                    End Select
                End If
                hourCost = 0
                ' The hour is costed only when module 1 is active; Continue For also skips any
                ' charge that falls on that hour.
                If Not HeatPumps(e).einzelmodule(1).aktiv(h, yr) Then Continue For
                ' Energy cost is module 0's electricity times the active or inactive price, summed
                ' into separate totals. peakDemand keeps the highest hourly use until a demand
                ' charge resets it.
                If LoadProfile.HourlyData(h, yr).IsActive Then
                    hourCost = HeatPumps(e).einzelmodule(0).stromfremdeinsatz(h, yr) * FormDataStore.Parameters(yr).ActiveFlowTemperature
                    HeatPumps(e).kostensummestromfremd_hochtarif(yr) += hourCost
                Else
                    hourCost = HeatPumps(e).einzelmodule(0).stromfremdeinsatz(h, yr) * FormDataStore.Parameters(yr).ActiveReturnTemperature
                    HeatPumps(e).kostensummestromfremd_niedertarif(yr) += hourCost
                End If
                HeatPumps(e).kostensummestromfremd_arbeitspreis(yr) += hourCost
                If peakDemand < HeatPumps(e).einzelmodule(0).stromfremdeinsatz(h, yr) Then
                    peakDemand = HeatPumps(e).einzelmodule(0).stromfremdeinsatz(h, yr)
                End If
ApplyCharges:
                ' Base charge: mode 1 adds ZoneTemperaturesA(1) once at hour 8760. Mode 2 adds
                ' each month's amount at that month's end hour from Utilities2.GetMonthEndHour.
                ' Zero amounts are not charged, and Exit For stops after the matching month.
                Select Case FormDataStore.Parameters(0).BasePriceMode
                    Case 1
                        If FormDataStore.Parameters(yr).ZoneTemperaturesA(1) > 0 Then
                            If h = 8760 Then
                                hourCost += FormDataStore.Parameters(yr).ZoneTemperaturesA(1)
                                HeatPumps(e).kostensummestromfremd_grundpreis(yr) = FormDataStore.Parameters(yr).ZoneTemperaturesA(1)
                            End If
                        End If
                    Case 2
                        For monthIndex = 1 To 12
                            If FormDataStore.Parameters(yr).ZoneTemperaturesA(monthIndex) > 0 Then
                                If h = Utilities2.GetMonthEndHour(monthIndex) Then
                                    hourCost += FormDataStore.Parameters(yr).ZoneTemperaturesA(monthIndex)
                                    HeatPumps(e).kostensummestromfremd_grundpreis(yr) += FormDataStore.Parameters(yr).ZoneTemperaturesA(monthIndex)
                                    Exit For
                                End If
                            End If
                        Next monthIndex
                End Select
                ' The demand charge is price × peakDemand. Mode 1 charges once at hour 8760; mode
                ' 2 charges at each month end and keeps the highest monthly peak in
                ' strom_jahrespitze_real. Example: price 10 with peak 3.5 adds 35. In mode 2 the
                ' peak is reset only when a month with a positive price is charged, so a
                ' zero-price month's peak carries into the next.
                Select Case FormDataStore.Parameters(0).DemandPriceMode
                    Case 1
                        If FormDataStore.Parameters(yr).ZoneTemperaturesB(1) > 0 Then
                            If h = 8760 Then
                                hourCost += FormDataStore.Parameters(yr).ZoneTemperaturesB(1) * peakDemand
                                HeatPumps(e).kostensummestromfremd_leistungspreis(yr) = FormDataStore.Parameters(yr).ZoneTemperaturesB(1) * peakDemand
                                HeatPumps(e).strom_jahrespitze_real(yr) = peakDemand
                                peakDemand = 0
                            End If
                        End If
                    Case 2
                        For monthIndex = 1 To 12
                            If FormDataStore.Parameters(yr).ZoneTemperaturesB(monthIndex) > 0 Then
                                If h = Utilities2.GetMonthEndHour(monthIndex) Then
                                    hourCost += FormDataStore.Parameters(yr).ZoneTemperaturesB(monthIndex) * peakDemand
                                    HeatPumps(e).kostensummestromfremd_leistungspreis(yr) += FormDataStore.Parameters(yr).ZoneTemperaturesB(monthIndex) * peakDemand
                                    If peakDemand > HeatPumps(e).strom_jahrespitze_real(yr) Then
                                        HeatPumps(e).strom_jahrespitze_real(yr) = peakDemand
                                    End If
                                    peakDemand = 0
                                    Exit For
                                End If
                            End If
                        Next monthIndex
                End Select
                ' The hour's energy cost and charges are booked to module 0 and to the year's
                ' total, and taken off ersparnis.
                HeatPumps(e).einzelmodule(0).kostenmit(h, yr) += hourCost
                HeatPumps(e).kostensummestromfremd(0, yr) += hourCost
                HeatPumps(e).ersparnis -= hourCost
                hourCost = 0
            Next h
            PlantAnalysis.AccumulateHourly(e, yr)
            ' If any plant of the current portfolio has input 4 active and flow 4 reports
            ' consumption, subsidies marked as excluding fossil heating are revoked for this year.
            ' Otherwise control jumps straight to the payback check.
            For portfolioIndex = 1 To CurrentPortfolio.anzahlanlagen
                If CurrentPortfolio.anlagen(portfolioIndex).input(4).aktiv Then
                    For h = 1 To 8760
                        If CurrentPortfolio.EnergyFlows(4).verbrauch(0, 0) > 0 Then
                            GoTo RevokeSubsidies
                        End If
                    Next h
                End If
            Next portfolioIndex
            GoTo CheckAmortisation
RevokeSubsidies:
            ' Revoking records the year's flag, value and TextTable410 labels. It takes the amount
            ' off ersparnis and removes the year's amount from every item and its total. Example:
            ' item 0 holding 5000 for year 2 lowers ersparnis and Amounts(0) by 5000 and sets year
            ' 2 to 0.
            For m = moduleFrom To moduleTo
                For schedIndex = 1 To CashflowLoader.ScheduleLength
                    If HeatPumps(e).zuschlag(schedIndex, m).Enabled Then
                        If CashflowLoader.Schedule(schedIndex, yr).ExcludesFossilHeating Then
                            If HeatPumps(e).zuschlag(schedIndex, m).Items(0).Amounts(yr) > 0 Then
                                HeatPumps(e).zuschlag(schedIndex, m).EnabledFlags(yr) = True
                                HeatPumps(e).zuschlag(schedIndex, m).Values(yr) = HeatPumps(e).zuschlag(schedIndex, m).Items(0).Amounts(yr)
                                For labelIndex = 1 To 5
                                    HeatPumps(e).zuschlag(schedIndex, m).Labels(labelIndex, yr) = StringTable.TextTable410(labelIndex)
                                Next labelIndex
                                HeatPumps(e).ersparnis -= HeatPumps(e).zuschlag(schedIndex, m).Items(0).Amounts(yr)
                                For itemIndex = 0 To HeatPumps(e).zuschlag(schedIndex, m).Count
                                    HeatPumps(e).zuschlag(schedIndex, m).Items(itemIndex).Amounts(0) -= HeatPumps(e).zuschlag(schedIndex, m).Items(itemIndex).Amounts(yr)
                                    HeatPumps(e).zuschlag(schedIndex, m).Items(itemIndex).Amounts(yr) = 0
                                Next itemIndex
                            End If
                        End If
                    End If
                Next schedIndex
            Next m
CheckAmortisation:
            ' Payback is set once, in the first year whose closing ersparnis is 0 or more. It is
            ' interpolated linearly within that year, minus the skipped part of the first year.
            ' Example: -30000 at the start and +10000 at the end of year 3, with HourOffset 1,
            ' give 2 + 30000/40000 = 2.75 years, or hour 24090. If the year brought no change, one
            ' hour is used.
            If HeatPumps(e).amortisationsstunde = 0 Then
                If HeatPumps(e).ersparnis >= 0 Then
                    If HeatPumps(e).ersparnis - savingsAtStart = 0 Then
                        HeatPumps(e).amortisation = 1 / 8760
                    Else
                        HeatPumps(e).amortisation = Math.Max(yr - 1 + Math.Abs(savingsAtStart) / (HeatPumps(e).ersparnis - savingsAtStart) - (FormDataStore.HourOffset - 1) / 8760, 0)
                    End If
                    HeatPumps(e).amortisationsstunde = CLng(HeatPumps(e).amortisation * 8760)
                End If
            End If
            If listMode Then
                ApplicationHost.GetForms().Hauptform().ToolStripProgressBar1().Value += 1
            End If
        Next yr
        ' Average operating hours per year are divided by the year count when start hours are
        ' ignored or the start date is 1 January. Otherwise they are divided by one less, because
        ' first and last years are partial. And binds tighter than Or, so the date test forms a
        ' single operand.
        For m = 0 To HeatPumps(e).anzahleinzelmodule
            If Not respectStartHour Or Month(FormDataStore.Parameters(0).StartDate) = 1 And FormDataStore.Parameters(0).StartDate.Day = 1 Then
                HeatPumps(e).einzelmodule(m).betriebsstundenschnitt = HeatPumps(e).einzelmodule(m).betriebsstunden(0) / Utilities2.StatusCode
                HeatPumps(e).einzelmodule(m).betriebsstundenschnitt2 = HeatPumps(e).einzelmodule(m).betriebsstunden2(0) / Utilities2.StatusCode
            Else
                HeatPumps(e).einzelmodule(m).betriebsstundenschnitt = HeatPumps(e).einzelmodule(m).betriebsstunden(0) / (Utilities2.StatusCode - 1)
                HeatPumps(e).einzelmodule(m).betriebsstundenschnitt2 = HeatPumps(e).einzelmodule(m).betriebsstunden2(0) / (Utilities2.StatusCode - 1)
            End If
        Next m
        PlantAnalysis.CountSwitchOns(e)
        ' A plant that never ran is deselected.
        If HeatPumps(e).einzelmodule(0).betriebsstunden(0) = 0 Then
            HeatPumps(e).gewaehlt = False
        End If
' Cleanup is also reached from the early exits. In list mode only the averages and switch-on count
' are kept, and the large arrays are released; later readers of these fields find Nothing until a
' new run rebuilds them. The switch-on count is read only when the average is positive, so an
' early exit never reads it.
Cleanup:
        If listMode Then
            HeatPumps(e).liste_betriebsstundenschnitt = HeatPumps(e).einzelmodule(0).betriebsstundenschnitt
            HeatPumps(e).liste_betriebsstundenschnitt2 = HeatPumps(e).einzelmodule(0).betriebsstundenschnitt2
            If HeatPumps(e).liste_betriebsstundenschnitt > 0 Then
                HeatPumps(e).liste_einschaltvorgaenge = CInt(HeatPumps(e).einzelmodule(0).einschaltvorgaenge(0))
            End If
            HeatPumps(e).kostensummebrennstoff = Nothing
            HeatPumps(e).kostensummeinstand = Nothing
            HeatPumps(e).kostensummegeneral = Nothing
            HeatPumps(e).kostensummestromfremd = Nothing
            HeatPumps(e).kostensummewaermekessel = Nothing
            HeatPumps(e).kostensummegesamt = Nothing
            HeatPumps(e).zuschlag = Nothing
            HeatPumps(e).kaeltesaldo = Nothing
            HeatPumps(e).waermesaldogesamt = Nothing
            HeatPumps(e).waermesaldoheizung = Nothing
            HeatPumps(e).waermesaldoht = Nothing
            HeatPumps(e).waermesaldont = Nothing
            HeatPumps(e).waermesaldomt = Nothing
            HeatPumps(e).waermesaldoww = Nothing
            HeatPumps(e).puffersaldoht = Nothing
            HeatPumps(e).puffersaldomt = Nothing
            HeatPumps(e).puffersaldont = Nothing
            HeatPumps(e).puffersaldoww = Nothing
            HeatPumps(e).pufferaktivitaetheizung = Nothing
            HeatPumps(e).pufferaktivitaetww = Nothing
            HeatPumps(e).waermevergeudung = Nothing
            HeatPumps(e).waermeselbstverbrauchgesamt = Nothing
            HeatPumps(e).waermeselbstverbrauchheizung = Nothing
            HeatPumps(e).waermeselbstverbrauchww = Nothing
            HeatPumps(e).puffertempverlauf_heiz = Nothing
            HeatPumps(e).puffertempverlauf_ww = Nothing
            HeatPumps(e).waermesaldokaelte = Nothing
            For s = 1 To HeatPumps(e).anzahlwaermespeicher
                HeatPumps(e).waermespeicher(s).HourlyTemperatures = Nothing
            Next s
            For m = 0 To HeatPumps(e).anzahleinzelmodule
                HeatPumps(e).einzelmodule(m).betriebsstunden = Nothing
                HeatPumps(e).einzelmodule(m).betriebsstunden2 = Nothing
                HeatPumps(e).einzelmodule(m).teilbetrieb = Nothing
                HeatPumps(e).einzelmodule(m).kostenmit = Nothing
                HeatPumps(e).einzelmodule(m).eingeschaltet = Nothing
                HeatPumps(e).einzelmodule(m).aktiv = Nothing
                HeatPumps(e).einzelmodule(m).stromfremdeinsatz = Nothing
                HeatPumps(e).einzelmodule(m).waermeerzeugunggesamt = Nothing
                HeatPumps(e).einzelmodule(m).kaelteerzeugung = Nothing
                HeatPumps(e).einzelmodule(m).waermeerzeugungheizung = Nothing
                HeatPumps(e).einzelmodule(m).waermeerzeugungww = Nothing
                HeatPumps(e).einzelmodule(m).tempmess_th = Nothing
                HeatPumps(e).einzelmodule(m).tempmess_cop = Nothing
                HeatPumps(e).einzelmodule(m).tempmess_co = Nothing
                HeatPumps(e).einzelmodule(m).tempmess_eer = Nothing
            Next m
            HeatPumps(e).waermeeinspeisung = Nothing
            HeatPumps(e).stromerzeuger_map = Nothing
        End If
    End Sub
End Module
