' Builds a per-year report table for one heat pump in a WinForms ListView on the details form,
' reading results from shared plant, heat-demand, portfolio, price and form-parameter data.
' FillPlantListView adds every row label first, each under its own condition, and only afterwards
' appends cells one column at a time. Each fill block must test exactly the same conditions in the
' same order as the label block, or values land in the wrong rows. Blank separator rows take no
' cells and are stepped over by an extra increment of the row index. After the year columns and
' the total column are filled, rows whose total is zero are removed and the columns are sized and
' aligned.
Partial Module BoilerPlantReport
    ''' <summary>
    ''' Fills ListViewThree of DetailsForm for heat pump e. Column 0 holds the row labels, followed by one
    ''' column per year 1 to StatusCode and a final total column read from index 0 of each series.
    ''' All rows are created first, then one column at a time is filled through the running row
    ''' index ku.
    ''' </summary>
    Public Sub FillPlantListView(ByVal e As Integer)
        '       Anzeige der Betriebstunden   
        Dim k, ku, jj, Index As Integer
        Dim jjj As Integer
        Dim gesamtjahresnuzungsgradtext, leistung As String
        Dim Routine As Boolean

        Routine = False
        If Month(FormDataStore.Parameters(0).StartDate) = 1 And FormDataStore.Parameters(0).StartDate.Day = 1 Then
            k = Utilities2.StatusCode
        Else
            k = Utilities2.StatusCode - 1
        End If
        For jj = 1 To Utilities2.StatusCode
            If (WindowsApplication1.CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(E_Waermeerzeugung.v_Waermeverteilung).erzeugung(jj, 0) - WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Waermeverteilung).erzeugung(jj, 0)) / 1000 > 10 Then
                Routine = True
                Exit For
            End If
        Next

        leistung = String.Empty
        gesamtjahresnuzungsgradtext = String.Empty

        If FormDataStore.Parameters(0).EnableAux2 Then
            leistung = StringTable.TextTable010(StringTable.TableVersion) & Chr(35)
            gesamtjahresnuzungsgradtext = StringTable.TextTable011(StringTable.TableVersion) & Chr(35)
        End If
        If FormDataStore.Parameters(0).EnableAux3 Then
            leistung = StringTable.TextTable208(StringTable.TableVersion) & Chr(35)
            gesamtjahresnuzungsgradtext = StringTable.TextTable209(StringTable.TableVersion) & Chr(35)
        End If
        If FormDataStore.Parameters(0).EnableAux2 And FormDataStore.Parameters(0).EnableAux3 Then
            leistung = StringTable.TextTable012(StringTable.TableVersion) & Chr(35)
            gesamtjahresnuzungsgradtext = StringTable.TextTable013(StringTable.TableVersion) & Chr(35)
        End If


        ' ListView.Clear removes both items and columns, so each call rebuilds the table from
        ' nothing instead of adding to rows or columns left by an earlier call.
        With ApplicationHost.GetForms().DetailsForm.ListViewThree
            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True


            ' There are StatusCode + 2 columns in all. For example, StatusCode 3 gives five
            ' columns: the label column, three year columns and the total column, so each labelled
            ' row ends up with five cells.
            .Columns.Add(StringTable.TextTable014(StringTable.TableVersion))
            For jj = 1 To Utilities2.StatusCode
                ' Year headers count up from SelectedYear: the first year column shows
                ' SelectedYear, and the column for jj shows SelectedYear + jj - 1, so the loop
                ' index jj is also the series index used for that column further down.
                .Columns.Add(CStr(FormDataStore.SelectedYear + jj - 1))
            Next

            ' This last column is filled from index 0 of each series after the year loop. The
            ' zero-row cleanup near the end reads this column alone.
            .Columns.Add(StringTable.TextTable015(StringTable.TableVersion))

            ' With more than one module, the layout has nine fixed rows: the first-hours row, six
            ' load-band rows ending with the zero-load band, the hours row and the efficiency row.
            ' The single-module branch has no zero-load row but adds a switch-count row and up to
            ' two control-mode rows. The fill blocks below test anzahleinzelmodule the same way,
            ' so both must pick the same branch.
            If WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule > 1 Then
                .Items.Add(StringTable.TextTable016(StringTable.TableVersion) & Chr(35))
                .Items.Add(ColumnLabels.PrimaryLabels(StringTable.TableVersion) & Chr(35))
                .Items.Add(ColumnLabels.SecondaryLabels(StringTable.TableVersion) & Chr(35))
                .Items.Add(ColumnLabels.TertiaryLabels(StringTable.TableVersion) & Chr(35))
                .Items.Add(ColumnLabels.QuaternaryLabels(StringTable.TableVersion) & Chr(35))
                .Items.Add(ColumnLabels.QuinaryLabels(StringTable.TableVersion) & Chr(35))
                .Items.Add(ColumnLabels.SenaryLabels(StringTable.TableVersion) & Chr(35))
                .Items.Add(StringTable.TextTable017(StringTable.TableVersion) & Chr(35))
                .Items.Add(StringTable.TextTable399(StringTable.TableVersion))
            Else
                .Items.Add(StringTable.TextTable016(StringTable.TableVersion) & Chr(35))
                .Items.Add(ColumnLabels.PrimaryLabels(StringTable.TableVersion) & Chr(35))

                ' Each band row is always added so that row positions stay fixed; it gets its real
                ' label only when the module can modulate below that band's upper bound. For
                ' example, modulierbarbis 0.6 labels the 100-to-75 and 75-to-50 bands, while the
                ' 50-to-25 and 25-to-0 rows carry only the suffix character, yet still receive
                ' values.
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).modulierbarbis < 1.0# Then
                    .Items.Add(ColumnLabels.SecondaryLabels(StringTable.TableVersion) & Chr(35))
                Else
                    .Items.Add(Chr(35))
                End If
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).modulierbarbis < 0.75 Then
                    .Items.Add(ColumnLabels.TertiaryLabels(StringTable.TableVersion) & Chr(35))
                Else
                    .Items.Add(Chr(35))
                End If
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).modulierbarbis < 0.5 Then
                    .Items.Add(ColumnLabels.QuaternaryLabels(StringTable.TableVersion) & Chr(35))
                Else
                    .Items.Add(Chr(35))
                End If
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).modulierbarbis < 0.25 Then
                    .Items.Add(ColumnLabels.QuinaryLabels(StringTable.TableVersion) & Chr(35))
                Else
                    .Items.Add(Chr(35))
                End If

                .Items.Add(StringTable.TextTable017(StringTable.TableVersion) & Chr(35))
                .Items.Add(StringTable.TextTable399(StringTable.TableVersion))
                ' Row for einschaltvorgaenge, the last fixed row of the single-module layout, at
                ' index 8.
                .Items.Add(StringTable.TextTable019(StringTable.TableVersion))
                ' These two conditions depend on the declared order of E_Fuehrungsart values. The
                ' same tests reappear in the year loop and the total block, and all three copies
                ' must agree, or every later value shifts by one row.
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).fuehrungsart > E_Fuehrungsart.Parallelbetrieb And WindowsApplication1.MWP_Anlagen.HeatPumps(e).fuehrungsart < E_Fuehrungsart.dynamisch_Neubauprojekt Then
                    .Items.Add(StringTable.TextTable421(StringTable.TableVersion) & Chr(35))
                End If
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).fuehrungsart > E_Fuehrungsart.bivalent_teilparallel Then
                    .Items.Add(StringTable.TextTable422(StringTable.TableVersion) & Chr(35))
                End If
            End If

            ' The generator block adds a blank separator row and a label row. The fill code skips
            ' the blank row with an extra increment before writing into the label row.
            If WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_aktiv = True Then
                .Items.Add(String.Empty)
                .Items.Add(StringTable.TextTable020(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable371(StringTable.TableVersion) & Chr(35))
            End If

            ' Heating block: a separator, then demand, heat-pump output, the Fernwaerme flow, the
            ' coverage share, an optional ratio row and the uncovered amount, in the order the
            ' fill code writes them.
            .Items.Add(String.Empty)
            .Items.Add(StringTable.TextTable415(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable428(StringTable.TableVersion) & Chr(35))
            .Items.Add(StringTable.TextTable415(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable429(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable405(StringTable.TableVersion) & Chr(35))
            .Items.Add(StringTable.TextTable415(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable429(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable381(StringTable.TableVersion) & Chr(35))
            .Items.Add(StringTable.TextTable415(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable431(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable405(StringTable.TableVersion) & Chr(94))
            ' The ratio row is shown or hidden by the overall total at index (0, 0), not by any
            ' single year, so every year column sees the same set of rows.
            If WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertheizungsumme > 0 Then
                .Items.Add(StringTable.TextTable415(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable431(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable381(StringTable.TableVersion) & Chr(94))
            End If
            .Items.Add(StringTable.TextTable415(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable430(StringTable.TableVersion) & Chr(35))

            ' Hot-water block, built like the heating block, with its optional ratio row keyed on
            ' the overall wertww total.
            .Items.Add(String.Empty)
            .Items.Add(StringTable.TextTable416(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable428(StringTable.TableVersion) & Chr(35))
            .Items.Add(StringTable.TextTable416(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable429(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable405(StringTable.TableVersion) & Chr(35))
            .Items.Add(StringTable.TextTable416(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable429(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable381(StringTable.TableVersion) & Chr(35))
            .Items.Add(StringTable.TextTable416(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable431(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable405(StringTable.TableVersion) & Chr(94))
            If WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertww > 0 Then
                .Items.Add(StringTable.TextTable416(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable431(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable381(StringTable.TableVersion) & Chr(94))
            End If
            .Items.Add(StringTable.TextTable416(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable430(StringTable.TableVersion) & Chr(35))

            ' Cooling block, the same shape again, with its optional ratio row keyed on the
            ' overall wertkaelte total.
            .Items.Add(String.Empty)
            .Items.Add(StringTable.TextTable400(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable428(StringTable.TableVersion) & Chr(35))
            .Items.Add(StringTable.TextTable400(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable429(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable405(StringTable.TableVersion) & Chr(35))
            .Items.Add(StringTable.TextTable400(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable429(StringTable.TableVersion) & Chr(24))
            .Items.Add(StringTable.TextTable400(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable431(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable405(StringTable.TableVersion) & Chr(94))
            If WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertkaelte > 0 Then
                .Items.Add(StringTable.TextTable400(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable431(StringTable.TableVersion) & Chr(7))
            End If
            .Items.Add(StringTable.TextTable400(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable430(StringTable.TableVersion) & Chr(35))

            ' Two rows for stored heat and standby losses, then the row for stromfremdeinsatz
            ' after another separator.
            .Items.Add(String.Empty)
            .Items.Add(StringTable.TextTable366(StringTable.TableVersion) & Chr(35))
            .Items.Add(StringTable.TextTable394(StringTable.TableVersion) & Chr(35))
            .Items.Add(String.Empty)
            .Items.Add(StringTable.TextTable404(StringTable.TableVersion) & Chr(35))
            ' The peak row exists only when either first zone value is positive. The same test
            ' guards its cell in both fill blocks.
            If FormDataStore.Parameters(0).ZoneTemperaturesB(0) > 0 Or FormDataStore.Parameters(0).ZoneSetpointsB(0) > 0 Then
                .Items.Add(StringTable.TextTable143(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable405(StringTable.TableVersion) & Chr(34) & " " & StringTable.TextTable381(StringTable.TableVersion) & Chr(41))
            End If
            Index = 1
            ' One consumption row per price record with IsVisible set, in record order. Both fill blocks
            ' walk the records the same way.
            For jjj = 1 To PriceTable.RecordCount
                If PriceTable.Records(Index).IsVisible Then
                    .Items.Add(StringTable.TextTable432(StringTable.TableVersion) & Chr(34) & " " & PriceTable.Records(Index).Names(StringTable.TableVersion) & Chr(36) & " " & PriceTable.Records(Index).Code & Chr(16))
                End If
                Index += 1
            Next

            ' Second generator block, holding the fuel input. It is placed after the price rows,
            ' and the fill code writes it there too.
            If WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_aktiv Then
                .Items.Add(String.Empty)
                .Items.Add(StringTable.TextTable372(StringTable.TableVersion) & Chr(35))
            End If

            ' The last row takes the difference between the previous and the current portfolio for
            ' the Waermeverteilung flow.
            .Items.Add(String.Empty)
            .Items.Add(StringTable.TextTable032(StringTable.TableVersion) & Chr(36))

            ' Each pass fills one year column. ku restarts at 0 and walks the labelled rows in the
            ' order they were added, giving each exactly one cell. Blank rows are skipped, so they
            ' keep only their label cell.
            For jj = 1 To Utilities2.StatusCode
                ku = 0
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule > 1 Then
                    ' Index 0 of the row list gets betriebsstunden2 for year jj. The following
                    ' band values go to the band rows in the same top-to-bottom order as their
                    ' labels.
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).betriebsstunden2(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh100(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh100bis75(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh75bis50(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh50bis25(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh25bis0(jj), Chr(32)))
                    ku = ku + 1
                    ' Only this layout has the sixth band row (SenaryLabels): the hours at zero load.
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh0(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).betriebsstunden(jj), Chr(32)))
                    ku = ku + 1

                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).gesamtjahresnutzungsgrad(jj), Chr(39)))
                    ku = ku + 1

                Else

                    ' The same band series as the multi-module branch, minus bh0. Here the filler
                    ' band rows take the values of bands the module cannot reach.
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).betriebsstunden2(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh100(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh100bis75(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh75bis50(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh50bis25(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh25bis0(jj), Chr(32)))
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).betriebsstunden(jj), Chr(32)))
                    ku = ku + 1

                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).gesamtjahresnutzungsgrad(jj), Chr(39)))
                    ku = ku + 1

                    ' einschaltvorgaenge fills the switch-count row at index 8, present only in
                    ' this layout.
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).einschaltvorgaenge(jj), Chr(32)))
                    ku = ku + 1

                    If WindowsApplication1.MWP_Anlagen.HeatPumps(e).fuehrungsart > E_Fuehrungsart.Parallelbetrieb And WindowsApplication1.MWP_Anlagen.HeatPumps(e).fuehrungsart < E_Fuehrungsart.dynamisch_Neubauprojekt Then
                        .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).bivalenzpunkt(jj), Chr(30)))
                        ku = ku + 1
                    End If
                    If WindowsApplication1.MWP_Anlagen.HeatPumps(e).fuehrungsart > E_Fuehrungsart.bivalent_teilparallel Then
                        .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).abschaltpunkt(jj), Chr(30)))
                        ku = ku + 1

                    End If
                End If

                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_aktiv = True Then
                    ' This increment steps over the blank separator row, which must never receive
                    ' a cell. The same step opens every later block.
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_map(0, jj), "General Number"))
                    ku = ku + 1
                End If

                ku = ku + 1
                ' wertheizungsumme is read for year jj in the second dimension of
                ' YearlyNormalizedValues, with the first dimension fixed at 0.
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWaerme.YearlyNormalizedValues(0, jj).wertheizungsumme, "General Number"))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(0, jj), "General Number"))
                ku = ku + 1
                ' The Fernwaerme flow uses erzeugung(jj, 0): the year is the first index here,
                ' unlike the heat-pump series, which are indexed (0, jj).
                .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Fernwaerme).erzeugung(jj, 0), "General Number"))
                ku = ku + 1
                ' Coverage shares are stored as fractions and shown as percentages with two
                ' decimals, so 0.4567 is shown as 45.67.
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).deckungsanteilheizung(jj) * 100, "0.00"))
                ku = ku + 1
                If WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertheizungsumme > 0 Then
                    ' This cell is Fernwaerme output as a share of demand for the same year. For
                    ' example, an output of 250 against a demand of 1000 gives 250 / 1000 * 100 =
                    ' 25.00.
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Fernwaerme).erzeugung(jj, 0) / (WindowsApplication1.MWaerme.YearlyNormalizedValues(0, jj).wertheizungsumme) * 100, "0.00"))
                    ku = ku + 1
                End If

                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summeheizungungedeckt(jj), "General Number"))
                ku = ku + 1

                ' Steps over the separator before the hot-water block.
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWaerme.YearlyNormalizedValues(0, jj).wertww, "General Number"))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).waermeerzeugungww(0, jj), "General Number"))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Warmwasser).erzeugung(jj, 0), "General Number"))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).deckungsanteilww(jj) * 100, "0.00"))
                ku = ku + 1
                If WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertww > 0 Then
                    ' The same ratio for hot water. For example, 80 against wertww 400 gives
                    ' 20.00.
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Warmwasser).erzeugung(jj, 0) / WindowsApplication1.MWaerme.YearlyNormalizedValues(0, jj).wertww * 100, "0.00"))
                    ku = ku + 1
                End If

                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summewwungedeckt(jj), "General Number"))
                ku = ku + 1

                ' Steps over the separator before the cooling block.
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWaerme.YearlyNormalizedValues(0, jj).wertkaelte, "General Number"))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).kaelteerzeugung(0, jj), "General Number"))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Kaeltebereitstellung).erzeugung(jj, 0), "General Number"))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).deckungsanteilkaelte(jj) * 100, "0.00"))
                ku = ku + 1
                If WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertkaelte > 0 Then
                    ' The same ratio for cooling, guarded by the overall wertkaelte total so that
                    ' the row set matches the labels.
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Kaeltebereitstellung).erzeugung(jj, 0) / WindowsApplication1.MWaerme.YearlyNormalizedValues(0, jj).wertkaelte * 100, "0.00"))
                    ku = ku + 1
                End If
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summekaelteungedeckt(jj), "General Number"))
                ku = ku + 1

                ' Skip the separator. The next two cells each add the heating and hot-water parts
                ' together; for example, 300 stored for heating plus 120 for hot water shows 420.
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summewaermegespeichertheizung(0, jj) + WindowsApplication1.MWP_Anlagen.HeatPumps(e).summewaermegespeichertww(0, jj), "General Number"))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summebereitschaftsverlusteheizung(0, jj) + WindowsApplication1.MWP_Anlagen.HeatPumps(e).summebereitschaftsverlusteww(0, jj), "General Number"))
                ku = ku + 1

                ' Steps over the separator before the stromfremdeinsatz row.
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).stromfremdeinsatz(0, jj), "General Number"))
                ku = ku + 1


                If FormDataStore.Parameters(0).ZoneTemperaturesB(0) > 0 Or FormDataStore.Parameters(0).ZoneSetpointsB(0) > 0 Then
                    ' The format shows at least five and at most seven decimals, so 1.5 is shown
                    ' as 1.50000.
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).strom_jahrespitze_real(jj), "0.00000##"))
                    ku = ku + 1
                End If
                Index = 1
                ' Index and jjj advance together, so et(jjj) and Records(Index) address the same
                ' position. The IsVisible filter must match the one used when these rows were added.
                For jjj = 1 To PriceTable.RecordCount
                    If PriceTable.Records(Index).IsVisible Then
                        ' Consumption is divided by the record's Factor before display. For
                        ' example, a verbrauch of 5000 with Factor 10 shows 500.
                        .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(jjj).verbrauch(jj, 0) / PriceTable.Records(Index).Factor, "General Number"))
                        ku = ku + 1
                    End If
                    Index += 1
                Next
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_aktiv Then
                    ku = ku + 1
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_brennstoffeinsatz(jj), "General Number"))
                    ku = ku + 1
                End If
                ku = ku + 1
                ' Difference of the Waermeverteilung flow, previous portfolio minus current, for
                ' year jj. For example, 12000 - 9500 shows 2500.
                .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(E_Waermeerzeugung.v_Waermeverteilung).erzeugung(jj, 0) - WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Waermeverteilung).erzeugung(jj, 0), "General Number"))
            Next

            ' The total column repeats the year walk from row 0 and reads index 0 of each series
            ' in place of jj. The efficiency row is the exception: it reads the scalar
            ' gesamtjahresnutzungsgradgesamt.
            ku = 0
            If WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule > 1 Then
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).betriebsstunden2(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh100(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh100bis75(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh75bis50(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh50bis25(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh25bis0(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh0(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).betriebsstunden(0), Chr(32)))
                ku = ku + 1

                ' The overall efficiency comes from a separate field, not from index 0 of
                ' gesamtjahresnutzungsgrad.
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).gesamtjahresnutzungsgradgesamt, Chr(39)))
                ku = ku + 1

            Else
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).betriebsstunden2(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh100(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh100bis75(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh75bis50(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh50bis25(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).bh25bis0(0), Chr(32)))
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).betriebsstunden(0), Chr(32)))
                ku = ku + 1

                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).gesamtjahresnutzungsgradgesamt, Chr(39)))
                ku = ku + 1

                ' The switch-count total goes to row 8, as in the year loop.
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).einschaltvorgaenge(0), Chr(32)))
                ku = ku + 1

                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).fuehrungsart > E_Fuehrungsart.Parallelbetrieb And WindowsApplication1.MWP_Anlagen.HeatPumps(e).fuehrungsart < E_Fuehrungsart.dynamisch_Neubauprojekt Then
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).bivalenzpunkt(0), Chr(30)))
                    ku = ku + 1
                End If
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).fuehrungsart > E_Fuehrungsart.bivalent_teilparallel Then
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).abschaltpunkt(0), Chr(30)))
                    ku = ku + 1

                End If
            End If

            ' This step must mirror the generator block of the year loop, including the skip over
            ' its separator row.
            If WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_aktiv = True Then
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_map(0, 0), "General Number"))
                ku = ku + 1
            End If

            ' From here on, the total block follows the year block line for line, with index 0 in
            ' place of jj, so the cell count per row stays the same across all columns.
            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertheizungsumme, "General Number"))
            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).waermeerzeugungheizung(0, 0), "General Number"))
            ku = ku + 1

            .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Fernwaerme).erzeugung(0, 0), "General Number"))
            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).deckungsanteilheizung(0) * 100, "0.00"))
            ku = ku + 1
            If WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertheizungsumme > 0 Then
                ' Overall Fernwaerme share of demand, only when the row exists. Because the guard
                ' itself requires the total demand to be positive, the divisor here is never zero.
                .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Fernwaerme).erzeugung(0, 0) / (WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertheizungsumme) * 100, "0.00"))
                ku = ku + 1
            End If

            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summeheizungungedeckt(0), "General Number"))
            ku = ku + 1

            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertww, "General Number"))
            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).waermeerzeugungww(0, 0), "General Number"))
            ku = ku + 1

            .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Warmwasser).erzeugung(0, 0), "General Number"))
            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).deckungsanteilww(0) * 100, "0.00"))
            ku = ku + 1
            If WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertww > 0 Then
                ' Overall hot-water share, guarded by the same positive total it divides by.
                .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Warmwasser).erzeugung(0, 0) / WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertww * 100, "0.00"))
                ku = ku + 1
            End If
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summewwungedeckt(0), "General Number"))
            ku = ku + 1

            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertkaelte, "General Number"))
            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).kaelteerzeugung(0, 0), "General Number"))
            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Kaeltebereitstellung).erzeugung(0, 0), "General Number"))
            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).deckungsanteilkaelte(0) * 100, "0.00"))
            ku = ku + 1
            If WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertkaelte > 0 Then
                ' Overall cooling share, guarded by the same positive total it divides by.
                .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Kaeltebereitstellung).erzeugung(0, 0) / WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertkaelte * 100, "0.00"))
                ku = ku + 1
            End If
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summekaelteungedeckt(0), "General Number"))
            ku = ku + 1

            ku = ku + 1
            ' Overall stored heat is again the heating part plus the hot-water part.
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summewaermegespeichertheizung(0, 0) + WindowsApplication1.MWP_Anlagen.HeatPumps(e).summewaermegespeichertww(0, 0), "General Number"))
            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).summebereitschaftsverlusteheizung(0, 0) + WindowsApplication1.MWP_Anlagen.HeatPumps(e).summebereitschaftsverlusteww(0, 0), "General Number"))
            ku = ku + 1

            ku = ku + 1
            .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(0).stromfremdeinsatz(0, 0), "General Number"))
            ku = ku + 1
            If FormDataStore.Parameters(0).ZoneTemperaturesB(0) > 0 Or FormDataStore.Parameters(0).ZoneSetpointsB(0) > 0 Then
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).strom_jahrespitze_real(0), "0.00000##"))
                ku = ku + 1
            End If
            ' The price rows get their totals in the same record order and with the same IsVisible
            ' filter as their labels.
            Index = 1
            For jjj = 1 To PriceTable.RecordCount
                If PriceTable.Records(Index).IsVisible Then
                    .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(jjj).verbrauch(0, 0) / PriceTable.Records(Index).Factor, "General Number"))
                    ku = ku + 1
                End If
                Index += 1
            Next
            If WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_aktiv Then
                ku = ku + 1
                .Items(ku).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).stromerzeuger_brennstoffeinsatz(0), "General Number"))
                ku = ku + 1
            End If
            ku = ku + 1
            ' Overall difference between previous and current Waermeverteilung output; a total of
            ' zero removes this row in the cleanup below.
            .Items(ku).SubItems.Add(Format(WindowsApplication1.CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(E_Waermeerzeugung.v_Waermeverteilung).erzeugung(0, 0) - WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(E_Waermeerzeugung.v_Waermeverteilung).erzeugung(0, 0), "General Number"))

            ' Cleanup runs only after every column is filled, because the fill code relies on
            ' fixed row positions. Removing a row earlier would shift every later index.
            Index = 0
            Do While Index < .Items.Count
                ' Blank rows are skipped: they hold only their label cell, so reading the total
                ' column on them would index past their cells.
                If .Items(Index).Text <> String.Empty Then
                    ' A labelled row is removed when its total parses to zero, even if some year
                    ' columns are non-zero. The total text must be something CDbl can parse.
                    If CDbl(.Items(Index).SubItems(.Columns.Count - 1).Text) = 0 Then
                        ' Remove moves the next row into the same position, so Index is not
                        ' advanced on this path.
                        .Items(Index).Remove()
                    Else
                        Index = Index + 1
                    End If
                Else
                    Index = Index + 1
                End If
            Loop

            For Index = 0 To .Columns.Count - 1
                ' A width of -2 makes WinForms size each column automatically.
                .Columns(Index).Width = -2
                Select Case Index
                    ' The label column keeps its default alignment. The total column is centred,
                    ' and the year columns are right-aligned.
                    Case 0
                    Case .Columns.Count - 1
                        .Columns(Index).TextAlign = HorizontalAlignment.Center
                    Case Else
                        .Columns(Index).TextAlign = HorizontalAlignment.Right
                End Select
            Next
            ' The first remaining row is selected. The check covers the case where the cleanup
            ' removed every row.
            If .Items.Count > 0 Then
                .Items(0).Selected = True
            End If
        End With

    End Sub


End Module
