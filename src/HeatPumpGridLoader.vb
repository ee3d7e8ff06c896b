''' <summary>
''' Builds the heat pump overview on the main form and keeps it in step with the user's filters.
''' LoadOverview reloads the manufacturer and plant data, fills the manufacturer grid and four
''' filter combo boxes, and then calls ApplyFilters. ApplyFilters turns the manufacturer checkboxes
''' and combo selections into selection flags on the database plants (MWP_Anlagen.HeatPumps) and the
''' library pumps (CALDEFEN_Waermepumpe.PumpList). It writes per-manufacturer counts back to the
''' grid and rebuilds the three lists through PopulateSelectedGrids. The module fields hold the
''' state these calls share: a readiness guard, the last applied filter indices and a flag that says
''' whether the plant list must be rebuilt. The copy routines fill CurrentPump from a plant or from
''' an existing pump, then either open the editor or append the pump and filter again.
''' </summary>
Module HeatPumpGridLoader
    ''' <summary>
    ''' Stays False until LoadOverview has filled the grid and combos, and ApplyFilters does nothing
    ''' while it is False; SetAllSelected also clears it while it sets every checkbox, so the
    ''' filtering runs once afterwards instead of during the loop.
    ''' </summary>
    Private listsReady As Boolean
    ''' <summary>
    ''' These four hold the SelectedIndex of ComboBox3, 6, 5 and 17 as last applied. For the first
    ''' three, 0 means no filter, 1 keeps only entries that have the feature and 2 keeps only
    ''' entries without it.
    ''' </summary>
    Private warmWaterFilter As Integer
    Private heatingFilter As Integer
    Private coolingFilter As Integer
    ''' <summary>
    ''' Unlike the other three, a nonzero value here must equal the entry's leistungsregelung
    ''' exactly; 0 disables the check.
    ''' </summary>
    Private powerControlFilter As Integer
    ''' <summary>
    ''' Set by ApplyFilters when any checkbox or combo differs from the stored state;
    ''' PopulateSelectedGrids(0) rebuilds the plant grid only while it is True and resets it at the
    ''' end of every call.
    ''' </summary>
    Private plantListChanged As Boolean
    Private currentTextPair As TextPair
    <System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Auto, SetLastError:=True)> _
    Private Function SendMessage(ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As Boolean, ByVal p3 As Integer) As Integer

    End Function
    ''' <summary>
    ''' Order matters: listsReady goes False first so nothing filters half-built lists, the data is
    ''' reloaded before the grid reads it, and only after the combos exist is listsReady set True
    ''' and ApplyFilters run.
    ''' </summary>
    Public Sub LoadOverview()
        'aktualisisert die Datentabellen

        listsReady = False

        Dim hf As Hauptform = ApplicationHost.GetForms().Hauptform()

        With hf.dataGridView2()
            ResetManufacturerCounts()
            ReloadPlantData()
            ' Rows are cleared only after the reload, so the grid is rebuilt entirely from the
            ' fresh manufacturer list.
            .Rows.Clear()
            .Columns(0).HeaderText = "Nr"
            .Columns(1).HeaderText = StringTable.TextTable307(FormTextLoader.StepCounter)
            .Columns(2).HeaderText = StringTable.TextTable092(FormTextLoader.StepCounter)
            .Columns(3).HeaderText = StringTable2.chy(643560181)
            ' Entry 0 is always added, even though the loop below skips empty entries. Column 0 of
            ' every row holds the Manufacturers index that ApplyFilters uses for its lookups, and
            ' every row starts with its checkbox set to True.
            .Rows.Add(0, True, StringTable2.chy(643016894), ManufacturerList.Manufacturers(0).anzahleintraegeaktuell)
            For j = 1 To ManufacturerList.ManufacturerCount
                If Not ManufacturerList.Manufacturers(j).leer Then
                    .Rows.Add(j, True, ManufacturerList.Manufacturers(j).name, ManufacturerList.Manufacturers(j).anzahleintraegeaktuell)
                End If
            Next j
            ' Sorting by the name column is harmless to the lookups because each row carries its
            ' own index in column 0.
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

        End With   'dataGridView2

        With hf.ComboBox3()
            ' Each combo is filled only while it is empty, so a repeat call keeps the user's
            ' current choice; item order must match ApplyFilters, where index 0 means no filter, 1
            ' means required and 2 means excluded.
            If .Items.Count = 0 Then
                .Items.Add(StringTable2.chy(643497893))
                .Items.Add(StringTable.TextTable079(FormTextLoader.StepCounter))
                .Items.Add(StringTable.TextTable080(FormTextLoader.StepCounter))
                .SelectedIndex = 0
            End If
        End With   'ComboBox3

        With hf.ComboBox6()
            If .Items.Count = 0 Then
                .Items.Add(StringTable2.chy(643497893))
                .Items.Add(StringTable.TextTable079(FormTextLoader.StepCounter))
                .Items.Add(StringTable.TextTable080(FormTextLoader.StepCounter))
                .SelectedIndex = 0
            End If
        End With   'ComboBox6

        With hf.ComboBox5()
            If .Items.Count = 0 Then
                .Items.Add(StringTable2.chy(643497893))
                .Items.Add(StringTable.TextTable079(FormTextLoader.StepCounter))
                .Items.Add(StringTable.TextTable080(FormTextLoader.StepCounter))
                .SelectedIndex = 0
            End If
        End With   'ComboBox5

        ' This combo has four items, and its indices 1 to 3 are compared directly with
        ' leistungsregelung, so item order defines which regulation value each entry selects.
        With hf.ComboBox17()
            If .Items.Count = 0 Then
                .Items.Add(StringTable2.chy(643497893))
                .Items.Add(StringTable.TextTable433(FormTextLoader.StepCounter))
                .Items.Add(StringTable.TextTable434(FormTextLoader.StepCounter))
                .Items.Add(StringTable.TextTable435(FormTextLoader.StepCounter))
                .SelectedIndex = 0
            End If
        End With   'ComboBox17

        listsReady = True

        ' The checkboxes were just reset to True, so any manufacturer that was previously
        ' unchecked makes ApplyFilters flag a change and rebuild the plant grid.
        ApplyFilters()

    End Sub
    ''' <summary>
    ''' Calls LoadManufacturerList with argument 0 so that dataGridView2 is built from a freshly
    ''' loaded ManufacturerList.
    ''' </summary>
    Public Sub ResetManufacturerCounts()

        ManufacturerList.LoadManufacturerList(0)

    End Sub
    ''' <summary>
    ''' Refills MWP_Anlagen.HeatPumps, which ApplyFilters and PopulateSelectedGrids read afterwards.
    ''' </summary>
    Public Sub ReloadPlantData()

        MWP_Anlagen.LoadHeatPumps(False, False)

    End Sub
    ''' <summary>
    ''' For each requested grid, the routine remembers the selected row position, clears the grid,
    ''' adds the entries the filters left selected, toggles that grid's buttons and reselects the
    ''' same position if it still exists. For example, if row index 2 was selected, auswahl is 3;
    ''' after a rebuild with only 2 rows, 3 &gt; 2, so no row is selected.
    ''' </summary>
    Public Sub PopulateSelectedGrids(ByVal art As Integer)

        'aktualisiert die Waermepumpenliste
        '0 = alle
        '1 = einzelmodule
        '2 = Vorlagen
        '3 = Anlagen
        'die Anlagen werden bei 0 nur neu geladen, wenn plantListChanged gesetzt ist

        Dim auswahl As Integer

        If art = 1 Or art = 0 Then

            Dim hf As Hauptform = ApplicationHost.GetForms().Hauptform()

            'auswahl  = ausgewählte Zeile
#Disable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".
            ' auswahl is a 1-based row position, with 0 meaning nothing selected, not a pump
            ' index, so after filtering the same position may show a different pump.
            If hf.dataGridView6().SelectedRows.Count > 0 Then auswahl = hf.dataGridView6().SelectedRows(0).Index + 1
#Enable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".

            hf.dataGridView6().Rows.Clear()
            For j = 1 To CALDEFEN_Waermepumpe.PumpCount
                With CALDEFEN_Waermepumpe.PumpList(j)
                    If .IsSelected And Not .vorlage Then
                        ' Column 0 stores j, the PumpList index, which CreateHeatPumpTemplate
                        ' reads back. The cost columns come from entry 0 of investdetail and
                        ' wartungdetail.
                        ApplicationHost.GetForms().Hauptform().dataGridView6().Rows.Add(j, .name, .thleistung, .CoefficientOfPerformance, .investdetail(0).kosten(0), .wartungdetail(0).kosten(0), .coleistung, .CoolingEfficiency, .modulierbarbis, .macht_warmwasser, .macht_ht, .hersteller.name)
                    End If
                End With    'PumpList(j)
            Next j

            ' The buttons are enabled only while the grid has rows. Button71 is also set by the
            ' template block below, so with art 0 its final state follows DataGridView5.
            If hf.dataGridView6().Rows.Count = 0 Then
                hf.Button70().Enabled = False
                hf.Button71().Enabled = False
                hf.Button75().Enabled = False
                hf.Button77().Enabled = False
            Else
                hf.Button70().Enabled = True
                hf.Button71().Enabled = True
                hf.Button75().Enabled = True
                hf.Button77().Enabled = True
                If auswahl > 0 And auswahl <= hf.dataGridView6().Rows.Count Then hf.dataGridView6().Rows(auswahl - 1).Selected = True
            End If

        End If  'art

        If art = 2 Or art = 0 Then

            Dim hf As Hauptform = ApplicationHost.GetForms().Hauptform()

            '1. Auswahlerfassung
#Disable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".
            ' Same capture as above, for the template grid.
            If hf.DataGridView5().SelectedRows.Count > 0 Then auswahl = hf.DataGridView5().SelectedRows(0).Index + 1
#Enable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".
            hf.DataGridView5().Rows.Clear()
            For j = 1 To CALDEFEN_Waermepumpe.PumpCount
                With CALDEFEN_Waermepumpe.PumpList(j)
                    If .IsSelected And .vorlage Then
                        ' Only selected pumps whose vorlage is True appear here; column 0 again
                        ' holds the PumpList index, which CreateHeatPumpEntry reads.
                        ApplicationHost.GetForms().Hauptform().DataGridView5().Rows.Add(j, .name, .thleistung, .CoefficientOfPerformance, .investdetail(0).kosten(0), .wartungdetail(0).kosten(0), .coleistung, .CoolingEfficiency, .modulierbarbis, .macht_warmwasser, .macht_ht, .hersteller.name)
                    End If
                End With    'PumpList(j)
            Next j

            If hf.DataGridView5().Rows.Count = 0 Then
                hf.Button69().Enabled = False
                hf.Button71().Enabled = False
                hf.Button74().Enabled = False
                hf.Button78().Enabled = False
            Else
                hf.Button69().Enabled = True
                hf.Button71().Enabled = True
                hf.Button74().Enabled = True
                hf.Button78().Enabled = True

                If auswahl > 0 And auswahl <= hf.DataGridView5().Rows.Count Then hf.DataGridView5().Rows(auswahl - 1).Selected = True

            End If

        End If  'art = 2 oder art = 0

        ' Lets the form process pending messages after the module grids are filled and before the
        ' plant grid is rebuilt.
        Application.DoEvents()

        ' With art 0, the plant grid is rebuilt only if ApplyFilters flagged a change; art 3
        ' always rebuilds it.
        If art = 3 Or (art = 0 And plantListChanged) Then

            Dim hf As Hauptform = ApplicationHost.GetForms().Hauptform()
            Dim vertikal As Integer

            'auswahl  = ausgewählte Zeile
            'vertikal = ganz oben sichtbare Zeile
#Disable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".
            If hf.dataGridView7().SelectedRows.Count > 0 Then
                auswahl = hf.dataGridView7().SelectedRows(0).Index + 1
                vertikal = hf.dataGridView7().FirstDisplayedScrollingRowIndex
            End If
#Enable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".

            hf.dataGridView7().Rows.Clear()
            For j = 1 To MWP_Anlagen.HeatPumpCount
                With MWP_Anlagen.HeatPumps(j)
                    ' Lists only plants that ApplyFilters marked gewaehlt and whose projektnummer
                    ' is -1. Every displayed value comes from module 1, and column 0 holds the
                    ' HeatPumps index j.
                    If .gewaehlt And .projektnummer = -1 Then

                        ApplicationHost.GetForms().Hauptform().dataGridView7().Rows.Add(j, .einzelmodule(1).name, .einzelmodule(1).hersteller.name, .einzelmodule(1).thleistung, .einzelmodule(1).coleistung, .einzelmodule(1).cop, .einzelmodule(1).eer, .dbkosteninvest, .dbkostenwartung, .einzelmodule(1).modulierbarbis, .einzelmodule(1).macht_warmwasser, .einzelmodule(1).macht_ht)

                    End If
                End With    'HeatPumps(j)
            Next j

            ' Button76 is enabled only while at least one plant row exists.
            If hf.dataGridView7().Rows.Count = 0 Then
                hf.Button76().Enabled = False
            Else
                hf.Button76().Enabled = True
                If auswahl > 0 And auswahl <= hf.dataGridView7().Rows.Count Then hf.dataGridView7().Rows(auswahl - 1).Selected = True
            End If

        End If  'art = 3 oder art = 0

        ' Reset whatever art was passed, so a later call with art 0 skips the plant grid until
        ' ApplyFilters flags a new change.
        plantListChanged = False

    End Sub
    ''' <summary>
    ''' Runs only once LoadOverview or SetAllSelected has set listsReady. It syncs the checkboxes
    ''' and combos into stored state, reselects plants and library pumps, recounts per manufacturer
    ''' and refreshes the grids.
    ''' </summary>
    Public Sub ApplyFilters()

        'aktualisiert die Anlagen in der Anlagenuebersicht und
        'die Hersteller nach der in der Anlagenübersicht linksseitig eingestellten Herstellerauswahl

        Dim i As Integer

        If listsReady Then

            With ApplicationHost.GetForms().Hauptform()

                ' Column 0 gives the Manufacturers index and column 1 the checkbox. Any difference
                ' from beruecksichtigt flags the plant list as changed before the new value is
                ' stored.
                For j = 0 To .dataGridView2().Rows.Count - 1
                    If .dataGridView2()(1, j).Value <> ManufacturerList.Manufacturers(.dataGridView2()(0, j).Value).beruecksichtigt Then
                        plantListChanged = True
                    End If
                    ManufacturerList.Manufacturers(.dataGridView2()(0, j).Value).beruecksichtigt = .dataGridView2()(1, j).Value
                Next j

                ' A filter counts as changed when the combo index differs from the value applied
                ' last time; the new indices are stored only after all four comparisons.
                If Not .ComboBox3().SelectedIndex = warmWaterFilter Then plantListChanged = True
                If Not .ComboBox6().SelectedIndex = heatingFilter Then plantListChanged = True
                If Not .ComboBox5().SelectedIndex = coolingFilter Then plantListChanged = True
                If Not .ComboBox17().SelectedIndex = powerControlFilter Then plantListChanged = True

                warmWaterFilter = .ComboBox3().SelectedIndex
                heatingFilter = .ComboBox6().SelectedIndex
                coolingFilter = .ComboBox5().SelectedIndex
                powerControlFilter = .ComboBox17().SelectedIndex

            End With   'hf
            ' Counts are zeroed from index 0 upward, including the fixed entry 0, before both
            ' passes below add to them.
            For h = 0 To ManufacturerList.ManufacturerCount
                ManufacturerList.Manufacturers(h).anzahleintraegeaktuell = 0
            Next h
            ' First pass: a plant is a candidate only if the manufacturer of its module 1 is
            ' checked.
            For j = 1 To MWP_Anlagen.HeatPumpCount
                MWP_Anlagen.HeatPumps(j).gewaehlt = ManufacturerList.Manufacturers(MWP_Anlagen.HeatPumps(j).einzelmodule(1).hersteller.nummer).beruecksichtigt
            Next j

            ' Second pass: each candidate starts deselected and is skipped at the first failing
            ' filter; only survivors are set back to True and counted. For example, with
            ' warmWaterFilter 1, a plant whose macht_warmwasser is False is skipped and stays
            ' False.
            For j = 1 To MWP_Anlagen.HeatPumpCount

                'zuerst anlagen auslassen:
                If Not MWP_Anlagen.HeatPumps(j).gewaehlt Then Continue For

                MWP_Anlagen.HeatPumps(j).gewaehlt = False

                'anlage warmwasser
                If MWP_Anlagen.HeatPumps(j).einzelmodule(1).macht_warmwasser And warmWaterFilter = 2 Then Continue For
                If Not MWP_Anlagen.HeatPumps(j).einzelmodule(1).macht_warmwasser And warmWaterFilter = 1 Then Continue For

                'anlage heizung
                If MWP_Anlagen.HeatPumps(j).einzelmodule(1).macht_ht And heatingFilter = 2 Then Continue For
                If Not MWP_Anlagen.HeatPumps(j).einzelmodule(1).macht_ht And heatingFilter = 1 Then Continue For

                'anlage kuehlung
                If MWP_Anlagen.HeatPumps(j).einzelmodule(1).coleistung > 0 And coolingFilter = 2 Then Continue For
                If MWP_Anlagen.HeatPumps(j).einzelmodule(1).coleistung = 0 And coolingFilter = 1 Then Continue For

                'anlage leistungsregelung
                If powerControlFilter > 0 Then
                    If Not MWP_Anlagen.HeatPumps(j).einzelmodule(1).leistungsregelung = powerControlFilter Then Continue For
                End If
                MWP_Anlagen.HeatPumps(j).gewaehlt = True
                ManufacturerList.Manufacturers(MWP_Anlagen.HeatPumps(j).einzelmodule(1).hersteller.nummer).anzahleintraegeaktuell += 1

            Next j

            ' The same two passes run for library pumps, using the pump's own hersteller. Its
            ' counts go into the same anzahleintraegeaktuell, so the count column totals plants
            ' and library pumps.
            For j = 1 To CALDEFEN_Waermepumpe.PumpCount
                CALDEFEN_Waermepumpe.PumpList(j).IsSelected = ManufacturerList.Manufacturers(CALDEFEN_Waermepumpe.PumpList(j).hersteller.nummer).beruecksichtigt
            Next j

            For j = 1 To CALDEFEN_Waermepumpe.PumpCount

                'zuerst auslassen:
                If Not CALDEFEN_Waermepumpe.PumpList(j).IsSelected Then Continue For

                CALDEFEN_Waermepumpe.PumpList(j).IsSelected = False

                'anlage warmwasser
                If CALDEFEN_Waermepumpe.PumpList(j).macht_warmwasser And warmWaterFilter = 2 Then Continue For
                If Not CALDEFEN_Waermepumpe.PumpList(j).macht_warmwasser And warmWaterFilter = 1 Then Continue For

                'anlage heizung
                If CALDEFEN_Waermepumpe.PumpList(j).macht_ht And heatingFilter = 2 Then Continue For
                If Not CALDEFEN_Waermepumpe.PumpList(j).macht_ht And heatingFilter = 1 Then Continue For

                'anlage kuehlung
                If CALDEFEN_Waermepumpe.PumpList(j).coleistung > 0 And coolingFilter = 2 Then Continue For
                If CALDEFEN_Waermepumpe.PumpList(j).coleistung = 0 And coolingFilter = 1 Then Continue For

                'anlage leistungsregelung
                If powerControlFilter > 0 Then
                    If Not CALDEFEN_Waermepumpe.PumpList(j).leistungsregelung = powerControlFilter Then Continue For
                End If
                CALDEFEN_Waermepumpe.PumpList(j).IsSelected = True
                ManufacturerList.Manufacturers(CALDEFEN_Waermepumpe.PumpList(j).hersteller.nummer).anzahleintraegeaktuell += 1

            Next j

            With ApplicationHost.GetForms().Hauptform()
                ' Column 3 gets the new count, looked up through the index in column 0 so the sort
                ' order does not matter.
                For i = 0 To .dataGridView2().Rows.Count - 1
                    .dataGridView2()(3, i).Value = ManufacturerList.Manufacturers(.dataGridView2()(0, i).Value).anzahleintraegeaktuell
                Next i
            End With   'hf

            ' Art 0 always rebuilds both module grids; the plant grid is rebuilt only if this call
            ' set plantListChanged.
            PopulateSelectedGrids(0)

        End If

    End Sub
    ''' <summary>
    ''' Sets every checkbox in dataGridView2 to u. listsReady is cleared so that ApplyFilters does
    ''' nothing during the loop, then the filters are applied once at the end.
    ''' </summary>
    Public Sub SetAllSelected(ByVal u As Boolean)

        With ApplicationHost.GetForms().Hauptform().dataGridView2()

            listsReady = False

            For j = 0 To .Rows.Count - 1
                .Item(1, j).Value = u
            Next j

            listsReady = True

            ApplyFilters()

        End With   'dataGridView2

    End Sub
    ''' <summary>
    ''' CurrentPump is built from module 1 of plant aa, with one invest entry and one maintenance
    ''' entry. With bb True it goes to the editor; otherwise it is appended to PumpList, and cc
    ''' decides whether it becomes a template.
    ''' </summary>
    Public Sub AddPlantAsHeatPump(ByVal aa As Integer, ByVal bb As Boolean, ByVal cc As Boolean)

        'Übernahme einer Wärmepumpe aus der Module-DB in meubibl
        'vorhandene Module werden dabei mitübernommen, aber nicht angezeigt
        'aa = Zeiger MWP_Anlagen.HeatPumps(aa)
        'bb = true -> Bearbeitung im Editor, false -> unmittelbar anhängen
        'cc = true -> wird in die Vorlagen übertragen, false -> in die Einzelmodule

        CALDEFEN_Waermepumpe.CurrentPump = New CALDEFEN_Waermepumpe.wpeutyp
        CALDEFEN_Waermepumpe.CurrentPump.name = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).name
        CALDEFEN_Waermepumpe.CurrentPump.hersteller = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).hersteller
        CALDEFEN_Waermepumpe.CurrentPump.Kind = 1
        CALDEFEN_Waermepumpe.CurrentPump.macht_warmwasser = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).macht_warmwasser
        CALDEFEN_Waermepumpe.CurrentPump.macht_ht = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).macht_ht
        CALDEFEN_Waermepumpe.CurrentPump.heiz_atempmin = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).heiz_atempmin
        CALDEFEN_Waermepumpe.CurrentPump.heiz_atempmax = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).heiz_atempmax
        CALDEFEN_Waermepumpe.CurrentPump.heiz_itempmin = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).heiz_itempmin
        CALDEFEN_Waermepumpe.CurrentPump.heiz_itempmax = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).heiz_itempmax
        CALDEFEN_Waermepumpe.CurrentPump.heizstableistung = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).heizstableistung
        CALDEFEN_Waermepumpe.CurrentPump.modulierbarbis = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).modulierbarbis
        CALDEFEN_Waermepumpe.CurrentPump.leistungsregelung = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).leistungsregelung
        CALDEFEN_Waermepumpe.CurrentPump.anzahlverdichter = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).anzahlverdichter
        CALDEFEN_Waermepumpe.CurrentPump.ww_atempmin = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).ww_atempmin
        CALDEFEN_Waermepumpe.CurrentPump.ww_atempmax = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).ww_atempmax
        CALDEFEN_Waermepumpe.CurrentPump.ww_itempmin = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).ww_itempmin
        CALDEFEN_Waermepumpe.CurrentPump.ww_itempmax = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).ww_itempmax
        CALDEFEN_Waermepumpe.CurrentPump.co_atempmin = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).co_atempmin
        CALDEFEN_Waermepumpe.CurrentPump.co_atempmax = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).co_atempmax
        CALDEFEN_Waermepumpe.CurrentPump.co_itempmin = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).co_itempmin
        CALDEFEN_Waermepumpe.CurrentPump.co_itempmax = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).co_itempmax
        CALDEFEN_Waermepumpe.CurrentPump.wanzahlmess = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).wanzahlmess
        CALDEFEN_Waermepumpe.CurrentPump.CoolingMeasurementCount = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).kanzahlmess

        ' Measurement arrays are copied only when their count is above zero; otherwise they keep
        ' whatever New wpeutyp gave them.
        If CALDEFEN_Waermepumpe.CurrentPump.wanzahlmess > 0 Then
            CALDEFEN_Waermepumpe.CurrentPump.wmess = Utilities.DeepClone(MWP_Anlagen.HeatPumps(aa).einzelmodule(1).wmess)
        End If

        If CALDEFEN_Waermepumpe.CurrentPump.CoolingMeasurementCount > 0 Then
            CALDEFEN_Waermepumpe.CurrentPump.kmess = Utilities.DeepClone(MWP_Anlagen.HeatPumps(aa).einzelmodule(1).kmess)
        End If

        CALDEFEN_Waermepumpe.CurrentPump.thleistung = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).thleistung
        CALDEFEN_Waermepumpe.CurrentPump.CoefficientOfPerformance = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).cop
        CALDEFEN_Waermepumpe.CurrentPump.coleistung = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).coleistung
        CALDEFEN_Waermepumpe.CurrentPump.CoolingEfficiency = MWP_Anlagen.HeatPumps(aa).einzelmodule(1).eer

        CALDEFEN_Waermepumpe.CurrentPump.anzahlinvest = 1
        ' ReDim with upper bound 1 creates entries 0 and 1; only entry 1 is filled here.
        ReDim CALDEFEN_Waermepumpe.CurrentPump.investdetail(CALDEFEN_Waermepumpe.CurrentPump.anzahlinvest)
        With CALDEFEN_Waermepumpe.CurrentPump.investdetail(1)
            .aktiviert = True
            .Kind = 1
            .bezeichnung = StringTable2.chy(643016853)
            ReDim .kosten(0)
            ' The invest cost comes from the plant's kosteninvest(0).
            .kosten(0) = MWP_Anlagen.HeatPumps(aa).kosteninvest(0)
        End With    'investdetail(1)
        CALDEFEN_Waermepumpe.CurrentPump.anzahlwartung = 1
        ReDim CALDEFEN_Waermepumpe.CurrentPump.wartungdetail(CALDEFEN_Waermepumpe.CurrentPump.anzahlwartung)

        With CALDEFEN_Waermepumpe.CurrentPump.wartungdetail(1)
            .aktiviert = True
            .Kind = 3
            .bezeichnung = StringTable2.chy(643017594)
            ReDim .kosten(0)
            ' The maintenance cost comes from module 0 of the plant, not module 1 like the other
            ' values; 8760 below equals 24 × 365, the hours in a year.
            .kosten(0) = MWP_Anlagen.HeatPumps(aa).einzelmodule(0).wartungdetail(1).kosten(0)
            .stunden = 8760
            .ausfalldauer = 0
        End With    'wartungdetail(1)
        ' Runs after both cost entries exist and before vorlage is set.
        CALDEFEN_Waermepumpe.ComputeRunningCosts()
        CALDEFEN_Waermepumpe.CurrentPump.vorlage = cc
        If bb Then
            CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, 0, True)    'von Initialisierungen nichts uebernehmen, nur vernichten, umkopieren
        Else
            ' Grows the array by one and stores a DeepClone at the new last index. For example,
            ' PumpCount 12 becomes 13 and PumpList gets bounds 0 to 13. ApplyFilters then decides
            ' whether the new pump is shown.
            CALDEFEN_Waermepumpe.PumpCount += 1
            ReDim Preserve CALDEFEN_Waermepumpe.PumpList(CALDEFEN_Waermepumpe.PumpCount)
            CALDEFEN_Waermepumpe.PumpList(CALDEFEN_Waermepumpe.PumpCount) = Utilities.DeepClone(CALDEFEN_Waermepumpe.CurrentPump)
            ApplyFilters() 'Datentabellen aktualisieren
        End If

    End Sub
    ''' <summary>
    ''' i is the PumpList index stored in column 0, so sorting the grid does not affect which pump
    ''' is copied.
    ''' </summary>
    Public Sub CreateHeatPumpEntry(ByVal aa As Boolean)

        Dim i As Integer

        With ApplicationHost.GetForms().Hauptform()
            ' Requires a selected row, since SelectedRows(0) throws when none is selected.
            ' DataGridView5 lists templates, so this turns a template into a single module.
            i = .DataGridView5().SelectedRows(0).Cells(0).Value
        End With   'hf

        CALDEFEN_Waermepumpe.CurrentPump = Utilities.DeepClone(CALDEFEN_Waermepumpe.PumpList(i))
        CALDEFEN_Waermepumpe.CurrentPump.vorlage = False
        ' With aa True the clone goes to the editor, where the fourth argument is False, matching
        ' the vorlage just set; otherwise it is appended as in AddPlantAsHeatPump.
        If aa Then
            CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, 0, False)    'von Initialisierungen nichts uebernehmen, nur vernichten, umkopieren
        Else
            CALDEFEN_Waermepumpe.PumpCount += 1
            ReDim Preserve CALDEFEN_Waermepumpe.PumpList(CALDEFEN_Waermepumpe.PumpCount)
            CALDEFEN_Waermepumpe.PumpList(CALDEFEN_Waermepumpe.PumpCount) = Utilities.DeepClone(CALDEFEN_Waermepumpe.CurrentPump)
            ApplyFilters()
        End If

    End Sub
    ''' <summary>
    ''' The mirror of CreateHeatPumpEntry: it copies the selected single module and sets vorlage
    ''' True, and the editor receives True as its fourth argument.
    ''' </summary>
    Public Sub CreateHeatPumpTemplate(ByVal aa As Boolean)

        Dim i As Integer

        With ApplicationHost.GetForms().Hauptform()
            ' Same precondition. dataGridView6 lists single modules, so this turns a single module
            ' into a template.
            i = .dataGridView6().SelectedRows(0).Cells(0).Value
        End With   'hf

        CALDEFEN_Waermepumpe.CurrentPump = Utilities.DeepClone(CALDEFEN_Waermepumpe.PumpList(i))
        CALDEFEN_Waermepumpe.CurrentPump.vorlage = True
        If aa Then
            CALDEFEN_Waermepumpe.ShowPumpEditor(False, True, 0, True)    'von Initialisierungen nichts uebernehmen, nur vernichten, umkopieren
        Else
            ' Appends at index PumpCount after growing the array, then refilters so the new
            ' template appears in DataGridView5 if it passes the filters.
            CALDEFEN_Waermepumpe.PumpCount += 1
            ReDim Preserve CALDEFEN_Waermepumpe.PumpList(CALDEFEN_Waermepumpe.PumpCount)
            CALDEFEN_Waermepumpe.PumpList(CALDEFEN_Waermepumpe.PumpCount) = Utilities.DeepClone(CALDEFEN_Waermepumpe.CurrentPump)
            ApplyFilters()
        End If

    End Sub
#Disable Warning IDE1006 ' Benennungsstile
    ''' <summary>
    ''' Holds two strings; within this module it is used only as the type of the currentTextPair
    ''' field.
    ''' </summary>
    Private Structure TextPair
#Enable Warning IDE1006 ' Benennungsstile
        Dim FirstText As String
        Dim SecondText As String
    End Structure
End Module
