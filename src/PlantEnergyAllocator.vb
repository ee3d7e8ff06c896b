''' <summary>
''' Allocates each hour's hot water, heating and cooling demand to the current portfolio's plants,
''' taken in list order. It books each plant's production, fuel and electricity use, CO2 and costs
''' into arrays indexed by period and hour, then rolls those values up into totals.
''' AllocateHourlyEnergy walks periods 1 to Utilities2.StatusCode and the hours of each, runs the
''' three demand chains and the hourly electric and fixed charges, and finally calls
''' AggregatePlantTotals. With a variant number above zero it instead balances one stored hour of
''' that heat pump variant, writes the leftovers back and returns without aggregating. Hot water and
''' heating share each boiler's teilbetrieb within an hour, and almost every booking uses +=, so
''' whatever the arrays already hold carries into the results.
''' </summary>
Module PlantEnergyAllocator

    ''' <summary>
    ''' ablagekonzept and ablageort are the hour and period indexes used only in single-hour mode,
    ''' and aktuellevariante selects the HeatPumps entry. A value of zero or below runs the full
    ''' range instead.
    ''' </summary>
    Public Sub AllocateHourlyEnergy(ablagekonzept As Integer, ablageort As Integer, aktuellevariante As Integer)
        Dim zieheinzelregelstrecken As Boolean

        ' Any positive variant switches on single-hour mode. Otherwise the flag keeps its default
        ' False and every hour of every period is balanced.
        If aktuellevariante > 0 Then zieheinzelregelstrecken = True

        'CALDEFEN Anlagen
        Dim intervallstart As Integer
        Dim intervallende As Integer

        Dim waermesaldoww As Double
        Dim waermesaldoheizung As Double
        Dim waermesaldokaelte As Double

        Dim startbedw As Integer
        Dim z As Double
        Dim msx As Integer
        Dim psx As Double
        Dim kostenvorher As Double
        Dim monat As Integer
        Dim konzept As Integer

        'Warmwasser-Regelstrecke, Start des Intervall-Balancings:
        For monat = 1 To Utilities2.StatusCode
            'Zuordnung Intervallstart+ende:
            Select Case monat
                ' The ranges chain into one run of hours starting at HourOffset. For example, with
                ' HourOffset 100 and StatusCode 3, period 1 covers 100 to 8760, period 2 covers 1
                ' to 8760 and period 3 covers 1 to 99. When StatusCode is 1 this first Case wins,
                ' so the single period covers only HourOffset to 8760.
                Case 1
                    intervallstart = FormDataStore.HourOffset
                    intervallende = 8760
                ' The last period closes the run just before HourOffset in its own hour numbering.
                Case Utilities2.StatusCode
                    intervallstart = 1
                    intervallende = FormDataStore.HourOffset - 1
                    ' With HourOffset 1 the end would be 0, so the last period gets the full 8760
                    ' hours instead of an empty range.
                    If intervallende = 0 Then intervallende = 8760
                Case Else
                    intervallstart = 1
                    intervallende = 8760
            End Select
            'Intervallstart+ende sind unter "Grundlagen" festgelegt worden und stehen nach dem Import fest!

            'Warm- und Kaltwasser-Regelstrecken:
            For konzept = intervallstart To intervallende
                ' Balances are read by hour, then period. In single-hour mode these values are
                ' replaced just below.
                waermesaldoww = MWaerme.YearlyNormalizedValues(konzept, monat).wertww
                waermesaldoheizung = MWaerme.YearlyNormalizedValues(konzept, monat).wertheizungsumme
                waermesaldokaelte = MWaerme.YearlyNormalizedValues(konzept, monat).wertkaelte
                If zieheinzelregelstrecken = True Then
                    ' Reassigning the loop variables redirects the first hour iteration that
                    ' actually runs to the requested hour. The Exit Sub at the end of that same
                    ' iteration stops the loops before they can step on from it.
                    konzept = ablagekonzept
                    monat = ablageort
                    waermesaldoww = MWP_Anlagen.HeatPumps(aktuellevariante).waermesaldoww(konzept, monat)
                    waermesaldoheizung = MWP_Anlagen.HeatPumps(aktuellevariante).waermesaldoheizung(konzept, monat)
                    waermesaldokaelte = MWP_Anlagen.HeatPumps(aktuellevariante).waermesaldokaelte(konzept, monat)
                    ' kostenvorher records the costs all plants already hold for this hour over
                    ' every category, before this pass adds to them. The single-hour exit later
                    ' subtracts it, so only this pass's increase reaches the portfolio total.
                    kostenvorher = 0
                    For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
                        For msx = 1 To CALDEFEN_Anlagen.CostCategoryCount
                            kostenvorher += CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw).kosten(msx, monat, konzept)
                        Next
                    Next
                End If

                'Warmwasser-Regelstrecke:
                For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen

                    ' Plants are tried in list order until the balance is no longer positive. A
                    ' zero or negative balance skips every remaining plant and is stored unchanged
                    ' as the leftover.
                    If waermesaldoww > 0 Then
                        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw)
                            ' Activity is set per hour and period. An inactive plant gets no
                            ' bookings at all that hour, including the fixed charges in step 7.
                            If .aktiv(konzept, monat) Then

                                ' Only groups 1 and 3 serve hot water. Plants of any other group
                                ' are passed over by this chain.
                                Select Case .Gruppe

                                    'Kessel:
                                    Case 1
                                        ' A boiler without hot water (no output 17) is passed over.
                                        ' Only the unused share of the hour can run, and z is the
                                        ' fraction of the hour needed, capped at that share.
                                        If Not .output(EU.wa).aktiv Then Continue For
                                        ' reststunde is rebuilt from teilbetrieb each time, so
                                        ' whatever earlier bookings used this hour is no longer
                                        ' available.
                                        .reststunde(konzept, monat) = 1 - .teilbetrieb(konzept, monat)

                                        ' For example, with warmwasser_leistung 50 and teilbetrieb
                                        ' 0.2, reststunde is 0.8 and the capacity is 40. A demand
                                        ' of 30 gives z = 0.6 and 30 delivered. A demand of 60
                                        ' gives z = 0.8, 40 delivered and 20 left for the next
                                        ' plant.
                                        If waermesaldoww <= .reststunde(konzept, monat) * .basiskessel.warmwasser_leistung Then
                                            z = waermesaldoww / .basiskessel.warmwasser_leistung
                                        Else
                                            z = .reststunde(konzept, monat)
                                        End If

                                        .EnergyFlows(EU.wa).erzeugung(monat, konzept) += z * .basiskessel.warmwasser_leistung
                                        ' CO2 and cost follow fuel input, not heat output: z times
                                        ' full-hour fuel use times the fuel's Reserve or Shares(monat).
                                        ' basiskessel.brennstoff indexes both PriceTable.Records
                                        ' and EnergyFlows, so carrier numbers must match price
                                        ' records.
                                        .EnergyFlows(EU.co2).erzeugung(monat, konzept) += z * .basiskessel.warmwasser_brennstoffeinsatzvollestunde * PriceTable.Records(.basiskessel.brennstoff).Reserve
                                        .EnergyFlows(.basiskessel.brennstoff).verbrauch(monat, konzept) += z * .basiskessel.warmwasser_brennstoffeinsatzvollestunde
                                        ' The boiler's used share grows by z, which is what limits
                                        ' the heating chain for the same boiler in this hour.
                                        .teilbetrieb(konzept, monat) += z
                                        psx = z * .basiskessel.warmwasser_brennstoffeinsatzvollestunde * PriceTable.Records(.basiskessel.brennstoff).Shares(monat)
                                        .kosten(kk.harbeit, monat, konzept) += psx
                                        .EnergyFlows(EU.wa).aufwandkosten(monat, konzept) += psx
                                        ' Whatever this boiler cannot cover passes on to the next
                                        ' plant in the list.
                                        waermesaldoww -= z * .basiskessel.warmwasser_leistung

                                    ' Group 3 has no capacity limit. It takes the whole remaining
                                    ' balance, marks the hour fully used and zeroes the balance,
                                    ' so any plant listed after it gets nothing. A boiler only
                                    ' runs if it comes earlier in the list.
                                    Case 3
                                        .EnergyFlows(EU.wa).erzeugung(monat, konzept) += waermesaldoww
                                        .EnergyFlows(EU.co2).erzeugung(monat, konzept) += waermesaldoww * .basisfernwaermeanbindung.co2prokwherzeugung
                                        .teilbetrieb(konzept, monat) = 1
                                        psx = waermesaldoww * .basisfernwaermeanbindung.arbeitspreis(monat)
                                        .kosten(kk.harbeit, monat, konzept) += psx
                                        .EnergyFlows(EU.wa).aufwandkosten(monat, konzept) += psx
                                        waermesaldoww = 0
                                End Select
                            End If
                        End With

                    End If
                Next
                ' The leftover goes to the portfolio by assignment, not addition. A positive value
                ' is demand no plant covered.
                CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(EU.wa).restbedarfe(monat, konzept) = waermesaldoww

                'Heizung-Regelstrecke:
                For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
                    ' Heating follows the same rules as hot water, except that boilers are not
                    ' screened by an output flag here.
                    If waermesaldoheizung > 0 Then
                        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw)
                            If .aktiv(konzept, monat) Then

                                Select Case .Gruppe

                                    'Kessel:
                                    Case 1
                                        ' reststunde now reflects the hot water use booked above.
                                        ' For example, after z = 0.6 for hot water, 0.4 remains,
                                        ' and with leistung 100 at most 40 of heating can be
                                        ' covered.
                                        .reststunde(konzept, monat) = 1 - .teilbetrieb(konzept, monat)
                                        If waermesaldoheizung <= .reststunde(konzept, monat) * .basiskessel.leistung Then
                                            z = waermesaldoheizung / .basiskessel.leistung
                                        Else
                                            z = .reststunde(konzept, monat)
                                        End If

                                        ' The heating branch uses leistung and
                                        ' brennstoffeinsatzvollestunde, not the warmwasser
                                        ' figures, while CO2 and cost still follow fuel input.
                                        .EnergyFlows(EU.wh).erzeugung(monat, konzept) += z * .basiskessel.leistung
                                        .EnergyFlows(EU.co2).erzeugung(monat, konzept) += z * .basiskessel.brennstoffeinsatzvollestunde * PriceTable.Records(.basiskessel.brennstoff).Reserve
                                        .EnergyFlows(.basiskessel.brennstoff).verbrauch(monat, konzept) += z * .basiskessel.brennstoffeinsatzvollestunde
                                        .teilbetrieb(konzept, monat) += z
                                        psx = z * .basiskessel.brennstoffeinsatzvollestunde * PriceTable.Records(.basiskessel.brennstoff).Shares(monat)
                                        .kosten(kk.harbeit, monat, konzept) += psx
                                        .EnergyFlows(EU.wh).aufwandkosten(monat, konzept) += psx
                                        waermesaldoheizung -= z * .basiskessel.leistung

                                    ' As in hot water, group 3 absorbs the entire remaining
                                    ' heating balance without a capacity check.
                                    Case 3
                                        .EnergyFlows(EU.wh).erzeugung(monat, konzept) += waermesaldoheizung
                                        .EnergyFlows(EU.co2).erzeugung(monat, konzept) += waermesaldoheizung * .basisfernwaermeanbindung.co2prokwherzeugung
                                        .teilbetrieb(konzept, monat) = 1
                                        psx = waermesaldoheizung * .basisfernwaermeanbindung.arbeitspreis(monat)
                                        .kosten(kk.harbeit, monat, konzept) += psx
                                        .EnergyFlows(EU.wh).aufwandkosten(monat, konzept) += psx
                                        waermesaldoheizung = 0
                                End Select
                            End If
                        End With
                    End If
                Next
                ' The heating leftover is stored the same way as hot water.
                CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(EU.wh).restbedarfe(monat, konzept) = waermesaldoheizung

                'Kaelte-Regelstrecke:
                For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
                    ' Only group 2 serves cooling. It takes the whole balance at its working price
                    ' with no capacity limit, so only the first active group 2 plant in the list
                    ' books anything.
                    If waermesaldokaelte > 0 Then
                        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw)
                            If .aktiv(konzept, monat) Then
                                If .Gruppe = 2 Then
                                    'Kälte-Erzeuger:
                                    .EnergyFlows(EU.ck).erzeugung(monat, konzept) += waermesaldokaelte
                                    .EnergyFlows(EU.co2).erzeugung(monat, konzept) += waermesaldokaelte * .basisreferenzkaelte.co2prokwherzeugung
                                    .teilbetrieb(konzept, monat) = 1
                                    psx = waermesaldokaelte * .basisreferenzkaelte.arbeitspreis(monat)
                                    .kosten(kk.harbeit, monat, konzept) += psx
                                    .EnergyFlows(EU.ck).aufwandkosten(monat, konzept) += psx
                                    waermesaldokaelte = 0
                                End If
                            End If
                        End With
                    End If
                Next
                ' The cooling leftover is stored like the other two.
                CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(EU.ck).restbedarfe(monat, konzept) = waermesaldokaelte

                '7: Laufartfaktoren ermitteln:
                For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
                    With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw)
                        If .aktiv(konzept, monat) Then
                            Select Case .Gruppe
                                Case 1
                                    If .input(EU.el).aktiv Then
                                        ' Any share of boiler operation in the hour charges the
                                        ' full operating electric power, and an active but idle
                                        ' boiler draws standby power. The CO2 factor always comes
                                        ' from Parameters(0), the price from Parameters(monat):
                                        ' ActiveFlowTemperature when the hour's aoq flag is set, otherwise ActiveReturnTemperature.
                                        If .teilbetrieb(konzept, monat) > 0 Then  'Pumpenansatz: Annahme: 8760 Stunden +
                                            ' The teilbetrieb checked above includes hot water and
                                            ' heating shares, so one hour of either kind is enough
                                            ' to charge full operating power.
                                            .EnergyFlows(EU.el).verbrauch(monat, konzept) += .basiskessel.leistungsaufnahmestrombetrieb
                                            .EnergyFlows(EU.co2).erzeugung(monat, konzept) += .basiskessel.leistungsaufnahmestrombetrieb * FormDataStore.Parameters(0).PeakPower
                                            If LoadProfile.HourlyData(konzept, monat).IsActive Then
                                                .kosten(kk.fupreis, monat, konzept) += .basiskessel.leistungsaufnahmestrombetrieb * FormDataStore.Parameters(monat).ActiveFlowTemperature
                                            Else
                                                .kosten(kk.fupreis, monat, konzept) += .basiskessel.leistungsaufnahmestrombetrieb * FormDataStore.Parameters(monat).ActiveReturnTemperature
                                            End If
                                        Else
                                            .EnergyFlows(EU.el).verbrauch(monat, konzept) += .basiskessel.leistungsaufnahmestromstandby
                                            .EnergyFlows(EU.co2).erzeugung(monat, konzept) += .basiskessel.leistungsaufnahmestromstandby * FormDataStore.Parameters(0).PeakPower
                                            If LoadProfile.HourlyData(konzept, monat).IsActive Then
                                                .kosten(kk.fupreis, monat, konzept) += .basiskessel.leistungsaufnahmestromstandby * FormDataStore.Parameters(monat).ActiveFlowTemperature
                                            Else
                                                .kosten(kk.fupreis, monat, konzept) += .basiskessel.leistungsaufnahmestromstandby * FormDataStore.Parameters(monat).ActiveReturnTemperature
                                            End If
                                        End If
                                    End If
                                    ' Maintenance is spread evenly across hours. For example, 876
                                    ' per year adds 0.1 in each active hour whether or not the
                                    ' boiler ran, so a year of active hours adds up to the annual
                                    ' figure.
                                    .kosten(kk.hwartung, monat, konzept) += .basiskessel.wartungkostenjahr / 8760

                                Case 2
                                    ' The yearly base price of the period is divided by 8760 and
                                    ' charged in each active hour.
                                    CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw).kosten(kk.hgrundpreis, monat, konzept) += .basisreferenzkaelte.grundpreis_jaehrlich(monat) / 8760
                                Case 3
                                    ' Group 3 base prices are spread over the hours the same way.
                                    CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw).kosten(kk.hgrundpreis, monat, konzept) += .basisfernwaermeanbindung.grundpreis_jaehrlich(monat) / 8760
                            End Select
                        End If
                    End With
                Next

                ' Single-hour mode stores what the boilers, links and chillers could not cover
                ' back into the heat pump variant. It then adds the plant costs this pass added to
                ' this hour over all categories into the portfolio's hourly total and leaves without running
                ' AggregatePlantTotals. Every flow and cost above uses += and teilbetrieb
                ' persists, so balancing the same hour twice adds twice, and the second pass finds
                ' less boiler capacity.
                If zieheinzelregelstrecken = True Then
                    konzept = ablagekonzept
                    monat = ablageort
                    MWP_Anlagen.HeatPumps(aktuellevariante).waermesaldoww(konzept, monat) = waermesaldoww
                    MWP_Anlagen.HeatPumps(aktuellevariante).waermesaldoheizung(konzept, monat) = waermesaldoheizung
                    MWP_Anlagen.HeatPumps(aktuellevariante).waermesaldokaelte(konzept, monat) = waermesaldokaelte
                    For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
                        For msx = 1 To CALDEFEN_Anlagen.CostCategoryCount
                            CALDEFEN_Anlagen.CurrentPortfolio.kosten(0, monat, konzept) += CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw).kosten(msx, monat, konzept)
                        Next
                    Next
                    ' For example, if this hour held 12 before the pass and 15 after it, the
                    ' portfolio total rises by 15 and then falls by 12, a net 3.
                    CALDEFEN_Anlagen.CurrentPortfolio.kosten(0, monat, konzept) -= kostenvorher
                    Exit Sub
                End If
            Next
        Next

        ' Only full-range runs get here, because single-hour mode always leaves through Exit Sub.
        AggregatePlantTotals()
    End Sub

    ''' <summary>
    ''' Rolls plant values into totals using index 0 as the total slot: carrier 0, period 0 and hour
    ''' 0. It then copies plant flows and costs into the portfolio. Every step adds to what is
    ''' already there, so a second call adds the same sums again.
    ''' </summary>
    Public Sub AggregatePlantTotals()
        Dim startbedw As Integer
        Dim konzept As Integer
        Dim monat As Integer
        Dim eteinzahl As Integer
        Dim kostenart As Integer
        Dim msxinfo As Integer

        'Neues Rechnen:
        For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
            ' Step 1 sums carriers 1 to RecordCount into carrier 0 for each period and hour. Each
            ' plant's own output and input flags decide which carriers count.
            With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw)
                For monat = 0 To Utilities2.StatusCode
                    For konzept = 0 To 8760
                        For eteinzahl = 1 To PriceTable.RecordCount
                            If .output(eteinzahl).aktiv Then
                                .EnergyFlows(0).erzeugung(monat, konzept) += .EnergyFlows(eteinzahl).erzeugung(monat, konzept)
                                .EnergyFlows(0).aufwandkosten(monat, konzept) += .EnergyFlows(eteinzahl).aufwandkosten(monat, konzept)
                            End If
                            If .input(eteinzahl).aktiv Then
                                .EnergyFlows(0).verbrauch(monat, konzept) += .EnergyFlows(eteinzahl).verbrauch(monat, konzept)
                            End If
                        Next
                    Next
                Next
            End With
        Next

        For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
            With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw)
                For monat = 0 To Utilities2.StatusCode
                    For konzept = 0 To 8760
                        ' Step 2 adds each period's hour values into the hour-0 slot for carriers
                        ' 0 to RecordCount. Because step 1 ran first, carrier 0 is folded too when
                        ' its own flags are active.
                        For eteinzahl = 0 To PriceTable.RecordCount
                            If .output(eteinzahl).aktiv Then
                                .EnergyFlows(eteinzahl).erzeugung(monat, 0) += .EnergyFlows(eteinzahl).erzeugung(monat, konzept)
                                .EnergyFlows(eteinzahl).aufwandkosten(monat, 0) += .EnergyFlows(eteinzahl).aufwandkosten(monat, konzept)
                            End If
                            If .input(eteinzahl).aktiv Then
                                .EnergyFlows(eteinzahl).verbrauch(monat, 0) += .EnergyFlows(eteinzahl).verbrauch(monat, konzept)
                            End If
                        Next
                    Next
                Next
            End With
        Next

        For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
            With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw)
                For monat = 0 To Utilities2.StatusCode
                    For eteinzahl = 0 To PriceTable.RecordCount
                        If .output(eteinzahl).aktiv Then
                            ' Step 3 folds the period values in the hour-0 slot into the single
                            ' (0, 0) slot of each flagged carrier.
                            .EnergyFlows(eteinzahl).erzeugung(0, 0) += .EnergyFlows(eteinzahl).erzeugung(monat, 0)
                            .EnergyFlows(eteinzahl).aufwandkosten(0, 0) += .EnergyFlows(eteinzahl).aufwandkosten(monat, 0)
                        End If
                        If .input(eteinzahl).aktiv Then
                            .EnergyFlows(eteinzahl).verbrauch(0, 0) += .EnergyFlows(eteinzahl).verbrauch(monat, 0)
                        End If
                    Next
                Next
            End With
        Next

        'MK:
        For eteinzahl = 1 To PriceTable.RecordCount
            ' ReDim without Preserve resets the portfolio arrays for carriers 1 to RecordCount to
            ' zeros before the plants are summed in. Carrier 0 is not reset here and keeps what it
            ' held.
            ReDim CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(eteinzahl).erzeugung(0 To Utilities2.StatusCode, 0 To 8760)
            ReDim CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(eteinzahl).verbrauch(0 To Utilities2.StatusCode, 0 To 8760)
            ReDim CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(eteinzahl).aufwandkosten(0 To Utilities2.StatusCode, 0 To 8760)
        Next

        ' ET:
        For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
            For monat = 0 To Utilities2.StatusCode
                For konzept = 0 To 8760
                    ' Plant arrays already carry the slot-0 values from the steps above, so the
                    ' portfolio receives those alongside the hourly values, gated by each plant's
                    ' own flags.
                    For eteinzahl = 0 To PriceTable.RecordCount
                        If CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw).output(eteinzahl).aktiv Then
                            CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(eteinzahl).erzeugung(monat, konzept) += CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw).EnergyFlows(eteinzahl).erzeugung(monat, konzept)
                            CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(eteinzahl).aufwandkosten(monat, konzept) += CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw).EnergyFlows(eteinzahl).aufwandkosten(monat, konzept)
                        End If
                        If CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw).input(eteinzahl).aktiv Then
                            CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(eteinzahl).verbrauch(monat, konzept) += CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw).EnergyFlows(eteinzahl).verbrauch(monat, konzept)
                        End If
                    Next
                Next
            Next
        Next

        For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
            With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw)
                ' For example, with two categories holding 2 and 3 in one hour, kosten(0, m, h)
                ' becomes 5, kosten(1, m, 0) becomes 2, kosten(2, m, 0) becomes 3 and kosten(0, m,
                ' 0) becomes 5. After the period loop, kosten(k, 0, 0) and kosten(0, 0, 0) collect
                ' the same amounts. Slot 0 is never read as a source here.
                For kostenart = 1 To CALDEFEN_Anlagen.CostCategoryCount
                    For monat = 1 To Utilities2.StatusCode
                        For konzept = 1 To 8760
                            'Die Gesamtkosten:
                            .kosten(0, monat, konzept) += .kosten(kostenart, monat, konzept)
                            .kosten(kostenart, monat, 0) += .kosten(kostenart, monat, konzept)
                            .kosten(0, monat, 0) += .kosten(kostenart, monat, konzept)
                        Next
                        ' Once all hours of a period are summed, that period's category sum moves
                        ' into the category's overall slot.
                        .kosten(kostenart, 0, 0) += .kosten(kostenart, monat, 0)
                    Next
                    ' The grand total grows by each category's overall sum as that category
                    ' finishes.
                    .kosten(0, 0, 0) += .kosten(kostenart, 0, 0)
                Next
            End With
        Next

        For startbedw = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
            With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(startbedw)
                ' Portfolio costs are not cleared here, unlike the flows above. Per-category
                ' totals add to whatever the portfolio already holds.
                For msxinfo = 1 To CALDEFEN_Anlagen.CostCategoryCount
                    CALDEFEN_Anlagen.CurrentPortfolio.kosten(msxinfo, 0, 0) += .kosten(msxinfo, 0, 0)
                Next

                For monat = 1 To Utilities2.StatusCode
                    For konzept = 1 To 8760
                        ' Portfolio hourly totals also keep any amounts booked earlier in
                        ' single-hour mode, because that mode adds into this same kosten(0, monat,
                        ' konzept) slot.
                        CALDEFEN_Anlagen.CurrentPortfolio.kosten(0, monat, konzept) += .kosten(0, monat, konzept)
                    Next
                    CALDEFEN_Anlagen.CurrentPortfolio.kosten(0, monat, 0) += .kosten(0, monat, 0)
                Next
                CALDEFEN_Anlagen.CurrentPortfolio.kosten(0, 0, 0) += .kosten(0, 0, 0)
            End With
        Next

    End Sub
End Module
