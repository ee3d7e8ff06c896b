' Runs the heat-pump variant study. RunCalculation filters the plants in MWP_Anlagen.HeatPumps by
' the part-type, manufacturer and project/template choices on the main form, and can trim them
' toward a target power. It then simulates each remaining plant through PlantEnergyCalculator and
' shows the selected plants in SelectionListView through FillResultList and AddResultRow, which
' share the _sorter field and SortByColumn. AccumulateHourly, CountSwitchOns and ResetHeatSeries
' fold hourly series (hours 1 to 8760) into yearly totals at hour index 0 and lifetime totals at
' (0, 0), for the years 1 to Utilities2.StatusCode. ExpandPlantArray multiplies the plant list by
' the enabled control modes, and DispatchHeatLoad splits a heat demand across a plant's modules.
' Three loaders read investment, maintenance and general cost rows from a SQLite database into
' each module, and two formulas estimate costs from power.
Imports System.Data.SQLite

Module PlantAnalysis
    ''' <summary>
    ''' Sorter attached to SelectionListView. FillResultList and AddResultRow set it to Nothing
    ''' before adding rows and create a new one afterwards, so SortByColumn, which calls its
    ''' methods, may only run after one of them has assigned it.
    ''' </summary>
    Public _sorter As ListViewItemSorter
    Public SelectedPlantIndex As Integer
    ''' <summary>
    ''' True only while RunCalculation simulates plants, from just before the progress bar is shown
    ''' until the lists are refreshed and the form is unlocked again.
    ''' </summary>
    Public _calculating As Boolean
    ''' <summary>
    ''' Part-load fractions per module, written by DispatchHeatLoad and indexed 1 to
    ''' anzahleinzelmodule, while index 0 stays zero. Each dispatch pass reallocates the array, so a
    ''' caller must read it right after the call and before the next dispatch.
    ''' </summary>
    Public _partLoad As Double()
    Public _hourlyEnergy(8760, 0) As Double

    ''' <summary>
    ''' Folds the hourly values of one simulated year into that year's index-0 slots and adds the
    ''' year's totals into the lifetime slots (0, 0). Every slot is filled with +=, so the slots
    ''' must be zero before the first call for a year. For the lifetime figures to be true sums,
    ''' each year from 1 to Utilities2.StatusCode must be passed once, with the last year last,
    ''' because the last year's call derives lifetime ratios and averages from whatever has been
    ''' summed by then.
    ''' </summary>
    Public Sub AccumulateHourly(ByVal plantIndex As Integer, ByVal year As Integer)
        ' Number of years left out of the bivalence and shut-off averages. It starts at zero on
        ' every call.
        Dim skippedYears As Integer
        Dim hour As Integer
        Dim unit As Integer

        ' Hours run from 1 to 8760 because hour index 0 receives the year total built here.
        ' Starting at 0 would add the total to itself.
        For hour = 1 To 8760
            ' Only module 0 of the plant is read for heat, cold and outside electricity. The
            ' plant-level self-consumption is summed the same way, and feed-in goes to a
            ' one-dimensional per-year array.
            MWP_Anlagen.HeatPumps(plantIndex).waermeselbstverbrauchgesamt(0, year) += MWP_Anlagen.HeatPumps(plantIndex).waermeselbstverbrauchgesamt(hour, year)
            MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugunggesamt(0, year) += MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugunggesamt(hour, year)
            MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).kaelteerzeugung(0, year) += MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).kaelteerzeugung(hour, year)
            MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).stromfremdeinsatz(0, year) += MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).stromfremdeinsatz(hour, year)
            MWP_Anlagen.HeatPumps(plantIndex).summewaermeeinspeisung(year) += MWP_Anlagen.HeatPumps(plantIndex).waermeeinspeisung(hour, year)
            ' Boiler heat counts only portfolio units with gruppe = 1, adding their et(11) and
            ' et(17) generation for the hour; et(17) exists only for boilers with hot water.
            For unit = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
                If CALDEFEN_Anlagen.CurrentPortfolio.anlagen(unit).gruppe = 1 Then
                    MWP_Anlagen.HeatPumps(plantIndex).summewaermekessel(year) += CALDEFEN_Anlagen.CurrentPortfolio.anlagen(unit).EnergyFlows(11).erzeugung(year, hour)
                    If CALDEFEN_Anlagen.CurrentPortfolio.anlagen(unit).output(17).aktiv Then MWP_Anlagen.HeatPumps(plantIndex).summewaermekessel(year) += CALDEFEN_Anlagen.CurrentPortfolio.anlagen(unit).EnergyFlows(17).erzeugung(year, hour)
                End If
            Next
        Next

        ' Adds this year's totals into the lifetime slots. The heat, cold and electricity totals
        ' used here are complete only because the hourly loop above has just run.
        MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).kaelteerzeugung(0, 0) += MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).kaelteerzeugung(0, year)
        MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugunggesamt(0, 0) += MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugunggesamt(0, year)
        MWP_Anlagen.HeatPumps(plantIndex).waermeselbstverbrauchgesamt(0, 0) += MWP_Anlagen.HeatPumps(plantIndex).waermeselbstverbrauchgesamt(0, year)
        MWP_Anlagen.HeatPumps(plantIndex).summewaermekessel(0) += MWP_Anlagen.HeatPumps(plantIndex).summewaermekessel(year)
        MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).stromfremdeinsatz(0, 0) += MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).stromfremdeinsatz(0, year)
        ' The uncovered heating, hot-water and cooling sums for the year are not built in this
        ' method. Their per-year values must already be set when it runs, and only their lifetime
        ' totals are added here.
        MWP_Anlagen.HeatPumps(plantIndex).summeheizungungedeckt(0) += MWP_Anlagen.HeatPumps(plantIndex).summeheizungungedeckt(year)
        MWP_Anlagen.HeatPumps(plantIndex).summewwungedeckt(0) += MWP_Anlagen.HeatPumps(plantIndex).summewwungedeckt(year)
        MWP_Anlagen.HeatPumps(plantIndex).summekaelteungedeckt(0) += MWP_Anlagen.HeatPumps(plantIndex).summekaelteungedeckt(year)

        ' Annual efficiency is heat plus cold output divided by outside electricity. For example,
        ' 30000 heat, 5000 cold and 10000 electricity give 3.5. A year without heat output falls
        ' back to the module's rated cop, so a plant that never ran still shows a figure.
        If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugunggesamt(0, year) > 0 Then
            MWP_Anlagen.HeatPumps(plantIndex).gesamtjahresnutzungsgrad(year) = (MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugunggesamt(0, year) + MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).kaelteerzeugung(0, year)) / MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).stromfremdeinsatz(0, year)
        Else
            MWP_Anlagen.HeatPumps(plantIndex).gesamtjahresnutzungsgrad(year) = MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).cop
        End If

        ' Only the call for the last year finalises the lifetime efficiency, coverage and
        ' averages, since only then do the (0, 0) totals span every year.
        If year = Utilities2.StatusCode Then
            ' Uses the same formula as the annual efficiency, applied to the lifetime totals, with
            ' the same fallback to cop when no heat was produced.
            If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugunggesamt(0, 0) > 0 Then
                MWP_Anlagen.HeatPumps(plantIndex).gesamtjahresnutzungsgradgesamt = (MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).waermeerzeugunggesamt(0, 0) + MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).kaelteerzeugung(0, 0)) / MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).stromfremdeinsatz(0, 0)
            Else
                MWP_Anlagen.HeatPumps(plantIndex).gesamtjahresnutzungsgradgesamt = MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).cop
            End If

            ' Each coverage array is recreated with just index 0 before its ratio is stored, which
            ' drops any earlier contents.
            ReDim MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaerme(0)
            ' Heat coverage is the heat pump's own delivered heat over the lifetime heating plus
            ' hot-water demand from MWaerme. A demand of zero or less yields 0 instead of a
            ' division. For example, 40000 over 50000 gives 0.8, which CSng narrows to Single.
            If MWaerme.YearlyNormalizedValues(0, 0).wertheizungundwwsumme > 0 Then
                MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaerme(0) = CSng(MWP_Anlagen.HeatPumps(plantIndex).waermeselbstverbrauchgesamt(0, 0) / MWaerme.YearlyNormalizedValues(0, 0).wertheizungundwwsumme)
            Else
                MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaerme(0) = 0
            End If

            ReDim MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaermesystem(0)
            ' System coverage adds the group-1 boiler heat gathered in the hourly loop to the heat
            ' pump's own heat, over the same demand. RunCalculation compares this value with 1
            ' when CheckBox42 is checked.
            If MWaerme.YearlyNormalizedValues(0, 0).wertheizungundwwsumme > 0 Then
                MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaermesystem(0) = CSng((MWP_Anlagen.HeatPumps(plantIndex).waermeselbstverbrauchgesamt(0, 0) + MWP_Anlagen.HeatPumps(plantIndex).summewaermekessel(0)) / MWaerme.YearlyNormalizedValues(0, 0).wertheizungundwwsumme)
            Else
                MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaermesystem(0) = 0
            End If

            ReDim MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilkaelte(0)
            ' Cold coverage divides lifetime cold output by the lifetime cooling demand. The guard
            ' tests the output, not the demand, so a plant without cold output gets 0.
            If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).kaelteerzeugung(0, 0) > 0 Then
                MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilkaelte(0) = CSng(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).kaelteerzeugung(0, 0) / MWaerme.YearlyNormalizedValues(0, 0).wertkaelte)
            Else
                MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilkaelte(0) = 0
            End If

            ' The year parameter is reused as the loop counter. It is ByVal, so the caller's value
            ' is unchanged.
            For year = 1 To Utilities2.StatusCode
                ' When FormDataStore.HourOffset exceeds 1, the first and last years are left out
                ' and the divisor shrinks with them. For example, with 5 years and an offset of 2,
                ' years 2 to 4 are summed and divided by 3. The slots bivalenzpunkt(0) and
                ' abschaltpunkt(0) must start at zero because they are summed into.
                If FormDataStore.HourOffset > 1 And (year = 1 Or year = Utilities2.StatusCode) Then
                    skippedYears += 1
                Else
                    MWP_Anlagen.HeatPumps(plantIndex).bivalenzpunkt(0) += MWP_Anlagen.HeatPumps(plantIndex).bivalenzpunkt(year)
                    MWP_Anlagen.HeatPumps(plantIndex).abschaltpunkt(0) += MWP_Anlagen.HeatPumps(plantIndex).abschaltpunkt(year)
                End If
            Next
            ' The average overwrites the sum in the same index-0 slot, which the result list then
            ' reads.
            MWP_Anlagen.HeatPumps(plantIndex).bivalenzpunkt(0) = MWP_Anlagen.HeatPumps(plantIndex).bivalenzpunkt(0) / (Utilities2.StatusCode - skippedYears)
            MWP_Anlagen.HeatPumps(plantIndex).abschaltpunkt(0) = MWP_Anlagen.HeatPumps(plantIndex).abschaltpunkt(0) / (Utilities2.StatusCode - skippedYears)
        End If
    End Sub

    ''' <summary>
    ''' Copies the ListView2 check marks into MWP_Anlagen.PartTypes, item i - 1 to part type i. The
    ''' list and the part types must be in the same order, as FillAnlagenListView fills them.
    ''' </summary>
    Public Sub ReadCheckedItems()
        Dim i As Integer
        With ApplicationHost.GetForms().Hauptform().listView2()
            For i = 1 To .Items.Count
                MWP_Anlagen.PartTypes(i).beruecksichtigt = .Items(i - 1).Checked
            Next
        End With
    End Sub

    ''' <summary>
    ''' Entry point of a calculation run. It first decides which plants need simulating and
    ''' reselects plants that already have results. With listOnly it only rebuilds the result list.
    ''' Otherwise it can trim the candidates to FormDataStore.Parameters(0).MaxVariants when
    ''' limitVariants is set, then simulates the rest one by one and updates the list as each plant
    ''' finishes. The zurberechnung, gewaehlt and bereitsberechnet flags on each plant carry the
    ''' state between these stages.
    ''' </summary>
    Public Sub RunCalculation(ByVal limitVariants As Boolean, ByVal listOnly As Boolean)
        Dim calculated As Integer
        ' Check marks are copied into PartTypes and the manufacturer list first, because the
        ' filter below reads their beruecksichtigt flags.
        ReadCheckedItems()
        ManufacturerList.StoreCheckedItems()
        ' Counts the plants still to be simulated. Every exclusion, skip or trim below decrements
        ' it, and it later sizes the progress bar and the time estimate.
        Dim remaining As Integer = MWP_Anlagen.HeatPumpCount
        Dim endTime As DateTime
        Dim secondsPerPlant As Double
        Dim farthest As Integer
        ' Starts at -1 on each trim pass, so the first candidate always becomes the pick, even
        ' when its difference is zero.
        Dim maxDifference As Double
        Dim remainingSeconds As Long
        Dim startTime As DateTime
        Dim power As Single
        Dim i As Integer
        Dim row As Integer

        ' Every plant starts as a candidate and unselected. The next pass removes candidates and
        ' reselects plants whose results already exist.
        For i = 1 To MWP_Anlagen.HeatPumpCount
            MWP_Anlagen.HeatPumps(i).zurberechnung = True
            MWP_Anlagen.HeatPumps(i).gewaehlt = False
        Next

        For i = 1 To MWP_Anlagen.HeatPumpCount
            ' A plant is dropped when its part type or manufacturer is unchecked. The two
            ' checkboxes also drop plants: TemplatesCheckBox drops templates that have a project
            ' number, ProjectsCheckBox drops non-templates that have a project number, and either
            ' box drops plants whose projektnummer is -1. With both checked, no plant remains.
            If Not MWP_Anlagen.PartTypes(MWP_Anlagen.HeatPumps(i).einzelmodule(0).art).beruecksichtigt _
                OrElse Not ManufacturerList.Manufacturers(MWP_Anlagen.HeatPumps(i).einzelmodule(0).hersteller.nummer).beruecksichtigt _
                OrElse (MWP_Anlagen.HeatPumps(i).projektnummer <> -1 AndAlso ApplicationHost.GetForms().Hauptform().TemplatesCheckBox().Checked AndAlso MWP_Anlagen.HeatPumps(i).vorlage) _
                OrElse (MWP_Anlagen.HeatPumps(i).projektnummer <> -1 AndAlso ApplicationHost.GetForms().Hauptform().ProjectsCheckBox().Checked AndAlso Not MWP_Anlagen.HeatPumps(i).vorlage) _
                OrElse (MWP_Anlagen.HeatPumps(i).projektnummer = -1 AndAlso (ApplicationHost.GetForms().Hauptform().ProjectsCheckBox().Checked Or ApplicationHost.GetForms().Hauptform().TemplatesCheckBox().Checked)) Then
                MWP_Anlagen.HeatPumps(i).zurberechnung = False
                remaining -= 1
            ElseIf MWP_Anlagen.HeatPumps(i).bereitsberechnet Then
                ' A plant qualifies only with a positive liste_betriebsstundenschnitt. CheckBox42
                ' then also requires system heat coverage of at least 1, and CheckBox5 cold
                ' coverage of at least 1. For example, a system coverage of 0.95 with CheckBox42
                ' checked leaves the plant unselected.
                If MWP_Anlagen.HeatPumps(i).liste_betriebsstundenschnitt > 0 Then
                    MWP_Anlagen.HeatPumps(i).gewaehlt = True
                    If MWP_Anlagen.HeatPumps(i).deckungsanteilwaermesystem(0) < 1 And ApplicationHost.GetForms().Hauptform().CheckBox42().Checked Then
                        MWP_Anlagen.HeatPumps(i).gewaehlt = False
                    End If
                    If MWP_Anlagen.HeatPumps(i).deckungsanteilkaelte(0) < 1 And ApplicationHost.GetForms().Hauptform().CheckBox5().Checked Then
                        MWP_Anlagen.HeatPumps(i).gewaehlt = False
                    End If
                End If
                MWP_Anlagen.HeatPumps(i).zurberechnung = False
                remaining -= 1
            End If
        Next

        ' listOnly shows the current selection without simulating anything, even if candidates
        ' remain.
        If listOnly Then
            FillResultList()
        Else
            If limitVariants Then
                ' Trims the candidates one plant per pass until at most MaxVariants remain, each
                ' time dropping the plant whose power lies farthest from TargetPower. Ties keep
                ' the lower index, because only a strictly larger difference replaces the current
                ' pick.
                Do While remaining > FormDataStore.Parameters(0).MaxVariants
                    farthest = 0
                    maxDifference = -1
                    For i = 1 To MWP_Anlagen.HeatPumpCount
                        If MWP_Anlagen.HeatPumps(i).zurberechnung Then
                            ' For leistungsregelung 2, the compared power is thleistung divided by
                            ' 0.6. For example, 6 kW becomes 10 kW and matches a 10 kW target
                            ' exactly, while a 6 kW plant of another kind is 4 kW off and is
                            ' dropped first.
                            Select Case MWP_Anlagen.HeatPumps(i).einzelmodule(0).leistungsregelung
                                Case 2
                                    power = CSng(MWP_Anlagen.HeatPumps(i).einzelmodule(0).thleistung / 0.6)
                                Case Else
                                    power = CSng(MWP_Anlagen.HeatPumps(i).einzelmodule(0).thleistung)
                            End Select
                            If Math.Abs(power - FormDataStore.Parameters(0).TargetPower) > maxDifference Then
                                farthest = i
                                maxDifference = Math.Abs(power - FormDataStore.Parameters(0).TargetPower)
                            End If
                        End If
                    Next
                    MWP_Anlagen.HeatPumps(farthest).zurberechnung = False
                    remaining -= 1
                Loop
            End If

            ' With nothing to simulate the method returns here, before the form is locked, so
            ' there is no UI state to restore.
            If remaining = 0 Then Exit Sub

            ' From here the form stays locked, with groupBox32 disabled and the status set, until
            ' the block after the simulation loop re-enables it.
            _calculating = True
            ApplicationHost.GetForms().Hauptform().groupBox32().Enabled = False
            Utilities2.SetFormStatus(False, False, String.Empty)
            ApplicationHost.GetForms().Hauptform().ToolStripProgressBar1().Visible = True
            ApplicationHost.GetForms().Hauptform().ToolStripProgressBar1().Minimum = 0
            ' The bar advances by Utilities2.StatusCode per finished plant, so its maximum is
            ' remaining times that count and the last plant fills it exactly.
            ApplicationHost.GetForms().Hauptform().ToolStripProgressBar1().Maximum = remaining * Utilities2.StatusCode
            ApplicationHost.GetForms().Hauptform().ToolStripProgressBar1().Value = 0
            ' Initial estimate of one second per plant, shown for the first plant before any
            ' timing exists.
            remainingSeconds = remaining * 1
            startTime = Now

            For i = 1 To MWP_Anlagen.HeatPumpCount
                ' RadioButton1 is read inside the loop. Because DoEvents below processes user
                ' input, checking it during a run stops the loop before the next plant, and the
                ' cleanup after the loop still runs.
                If ApplicationHost.GetForms().Hauptform().RadioButton1().Checked Then Exit For
                If MWP_Anlagen.HeatPumps(i).zurberechnung Then
                    calculated += 1
                    ' The status line shows the running count, plant name, manufacturer, thermal
                    ' power and the time left, split into minutes by integer division by 60 and
                    ' seconds by Mod 60. For example, 130 seconds shows as 2 and 10.
                    ApplicationHost.GetForms().Hauptform().TextBox12().Text = StringResources.TextCalculating(FormTextLoader.StepCounter) & calculated & StringTable2.GetString(643507116) & remaining & StringTable2.GetString(643553676) & StringResources.TextHeatPump(FormTextLoader.StepCounter) & MWP_Anlagen.HeatPumps(i).einzelmodule(0).name & StringResources.TextManufacturer(FormTextLoader.StepCounter) & MWP_Anlagen.HeatPumps(i).einzelmodule(0).hersteller.name & StringTable2.GetString(643507108) & MWP_Anlagen.HeatPumps(i).einzelmodule(0).thleistung & StringTable2.GetString(643507102) & StringResources.TextRemaining(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & remainingSeconds \ 60 & StringTable2.GetString(643529776) & StringResources.TextMinutes(FormTextLoader.StepCounter) & StringTable2.GetString(643529776) & remainingSeconds Mod 60 & StringTable2.GetString(643529776) & StringResources.TextSeconds(FormTextLoader.StepCounter)
                    ApplicationHost.GetForms().Hauptform().ToolStripProgressBar1().ToolTipText = StringResources.TextProgress(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & calculated & StringTable2.GetString(643507116) & remaining & StringResources.TextCurrent(FormTextLoader.StepCounter) & StringTable2.GetString(643507085) & MWP_Anlagen.HeatPumps(i).einzelmodule(0).name
                    ' Lets the form repaint the status text and handle input before the simulation
                    ' blocks the thread.
                    Application.DoEvents()
                    ' Simulates the plant in its own control mode. The second argument is the
                    ' inverse of ChkSimpleView's check mark.
                    PlantEnergyCalculator.SimulateAnnualBalance(i, Not ApplicationHost.GetForms().Hauptform().ChkSimpleView().Checked, True, MWP_Anlagen.HeatPumps(i).fuehrungsart)

                    ' The counts in subitem 1 of ListView2 (row art - 1) and ListViewHersteller (the row
                    ' whose subitem 2 equals the manufacturer number) drop by one per finished
                    ' plant. Both must hold integer text for CInt.
                    ApplicationHost.GetForms().Hauptform().listView2().Items(MWP_Anlagen.HeatPumps(i).einzelmodule(0).art - 1).SubItems(1).Text = CStr(CInt(ApplicationHost.GetForms().Hauptform().listView2().Items(MWP_Anlagen.HeatPumps(i).einzelmodule(0).art - 1).SubItems(1).Text) - 1)
                    For row = 1 To ApplicationHost.GetForms().Hauptform().ListViewHersteller().Items.Count
                        If CInt(ApplicationHost.GetForms().Hauptform().ListViewHersteller().Items(row - 1).SubItems(2).Text) = MWP_Anlagen.HeatPumps(i).einzelmodule(0).hersteller.nummer Then
                            ApplicationHost.GetForms().Hauptform().ListViewHersteller().Items(row - 1).SubItems(1).Text = CStr(CInt(ApplicationHost.GetForms().Hauptform().ListViewHersteller().Items(row - 1).SubItems(1).Text) - 1)
                            Exit For
                        End If
                    Next

                    ' Same selection rule as for plants with stored results earlier. Keep the two
                    ' in step when either is changed.
                    If MWP_Anlagen.HeatPumps(i).liste_betriebsstundenschnitt > 0 Then
                        MWP_Anlagen.HeatPumps(i).gewaehlt = True
                        If MWP_Anlagen.HeatPumps(i).deckungsanteilwaermesystem(0) < 1 And ApplicationHost.GetForms().Hauptform().CheckBox42().Checked Then
                            MWP_Anlagen.HeatPumps(i).gewaehlt = False
                        End If
                        If MWP_Anlagen.HeatPumps(i).deckungsanteilkaelte(0) < 1 And ApplicationHost.GetForms().Hauptform().CheckBox5().Checked Then
                            MWP_Anlagen.HeatPumps(i).gewaehlt = False
                        End If
                    End If
                    ' Marks the plant so later runs skip its simulation and only re-evaluate its
                    ' selection.
                    MWP_Anlagen.HeatPumps(i).bereitsberechnet = True

                    ' The first finished plant rebuilds the whole list, which adds the headers and
                    ' every plant selected before the run. Later plants are appended one at a
                    ' time, and only when selected, because AddResultRow does not test gewaehlt
                    ' itself.
                    If calculated = 1 Then
                        FillResultList()
                    Else
                        If MWP_Anlagen.HeatPumps(i).gewaehlt Then
                            AddResultRow(i)
                        End If
                    End If

                    ApplicationHost.GetForms().Hauptform().ToolStripProgressBar1().Value = calculated * Utilities2.StatusCode
                    endTime = Now
                    ' The estimate averages whole elapsed seconds over the finished plants and
                    ' multiplies by the plants left. For example, 30 seconds after 3 of 10 plants
                    ' gives 10 seconds each and 70 seconds remaining.
                    secondsPerPlant = DateDiff(DateInterval.Second, startTime, endTime)
                    secondsPerPlant /= calculated
                    remainingSeconds = CLng(secondsPerPlant * (remaining - calculated))
                End If
            Next

            ' Restores the idle status text and hides the bar. After the counts and lists are
            ' refreshed, the form is unlocked. This also runs after a run stopped by RadioButton1.
            ApplicationHost.GetForms().Hauptform().TextBox12().Text = LookupTableLoader.LookupTable(5, FormTextLoader.StepCounter)
            ApplicationHost.GetForms().Hauptform().ToolStripProgressBar1().Visible = False
            ' The unit counts are recalculated and both list views refilled, replacing the
            ' per-plant decrements made during the loop.
            ManufacturerList.RecalculateUnitCounts()
            AnlagenView.FillAnlagenListView()
            ManufacturerList.FillListView()
            Utilities2.ResetMainForm()
            ApplicationHost.GetForms().Hauptform().groupBox32().Enabled = True
            _calculating = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds SelectionListView with one row for each plant whose gewaehlt flag is set, then
    ''' sorts it by savings. Columns come in pairs: a visible column followed by a zero-width column
    ''' holding a copy of it or a numeric sort key. The order of headers, subitems and width
    ''' settings must match here and in AddResultRow.
    ''' </summary>
    Public Sub FillResultList()
        Dim count As Integer
        ' The sorter is detached first so that adding rows does not sort on each insert. A new
        ' sorter is attached after the rows are in.
        ApplicationHost.GetForms().Hauptform().SelectionListView().ListViewItemSorter = Nothing
        _sorter = Nothing
        Dim column As Integer
        Dim i As Integer
        With ApplicationHost.GetForms().Hauptform().SelectionListView()
            ' ListView.Clear removes columns as well as items, so the header block below runs on
            ' every call and picks up the current language and cooling setting.
            .Clear()
            If .Columns.Count = 0 Then
                .Columns.Clear()
                .CheckBoxes = False
                .AllowColumnReorder = True
                .FullRowSelect = True
                .View = View.Details
                .MultiSelect = False
                .GridLines = True
                ' Headers follow the pair layout: each even index carries a caption, and the odd
                ' index after it has an empty caption for the hidden copy or key.
                .Columns.Add(StringResources.ColumnNumber(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnName(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnManufacturer(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringTable.TextTable396(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringTable.TextTable408(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringTable.TextTable407(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringTable.TextTable399(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnControlMode(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnSavings(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnPayback(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnOperatingHoursB(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnOperatingHours(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnStorage(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnCoverage(FormTextLoader.StepCounter) & StringTable2.GetString(643507076))
                .Columns.Add(String.Empty)
                .Columns.Add(StringResources.ColumnCoverage(FormTextLoader.StepCounter) & StringTable2.GetString(643506810))
                .Columns.Add(String.Empty)
                ' The cooling coverage pair exists only when the lifetime cooling demand is
                ' positive. The same test guards its subitems and widths below, and every later
                ' column index shifts by two with it.
                If MWaerme.YearlyNormalizedValues(0, 0).wertkaelte > 0 Then
                    .Columns.Add(StringTable.TextTable401(FormTextLoader.StepCounter))
                    .Columns.Add(String.Empty)
                End If
                .Columns.Add(StringResources.ColumnSwitchOns(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringTable.TextTable421(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
                .Columns.Add(StringTable.TextTable422(FormTextLoader.StepCounter))
                .Columns.Add(String.Empty)
            End If

            .BeginUpdate()
            For i = 1 To MWP_Anlagen.HeatPumpCount
                If MWP_Anlagen.HeatPumps(i).gewaehlt Then
                    count += 1
                    ' The item text is the plant number. Because the list was cleared, count - 1
                    ' always addresses the row just added.
                    .Items.Add(CStr(MWP_Anlagen.HeatPumps(i).nummer))
                    ' Each visible value is followed by its hidden partner. Text columns repeat
                    ' the same text, and numeric columns get the value times 1000 formatted with
                    ' one shared format string, so every numeric key has one format.
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).nummer, StringTable2.GetString(643506796)))
                    .Items(count - 1).SubItems.Add(MWP_Anlagen.HeatPumps(i).einzelmodule(0).name)
                    .Items(count - 1).SubItems.Add(MWP_Anlagen.HeatPumps(i).einzelmodule(0).name)
                    .Items(count - 1).SubItems.Add(MWP_Anlagen.HeatPumps(i).einzelmodule(0).hersteller.name)
                    .Items(count - 1).SubItems.Add(MWP_Anlagen.HeatPumps(i).einzelmodule(0).hersteller.name)
                    ' The part type name is chosen by the current language index
                    ' FormTextLoader.StepCounter, like every caption in this list.
                    .Items(count - 1).SubItems.Add(MWP_Anlagen.PartTypes(MWP_Anlagen.HeatPumps(i).einzelmodule(0).art).name(FormTextLoader.StepCounter))
                    .Items(count - 1).SubItems.Add(MWP_Anlagen.PartTypes(MWP_Anlagen.HeatPumps(i).einzelmodule(0).art).name(FormTextLoader.StepCounter))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).einzelmodule(0).thleistung, StringTable2.GetString(643506786)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).einzelmodule(0).thleistung * 1000, StringTable2.GetString(643506760)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).einzelmodule(0).coleistung, StringTable2.GetString(643506786)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).einzelmodule(0).coleistung * 1000, StringTable2.GetString(643506760)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).gesamtjahresnutzungsgradgesamt, StringTable2.GetString(643506746)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).gesamtjahresnutzungsgradgesamt * 1000, StringTable2.GetString(643506760)))
                    .Items(count - 1).SubItems.Add(ControlDefaults.ControlInfos(MWP_Anlagen.HeatPumps(i).fuehrungsart).Labels(FormTextLoader.StepCounter))
                    .Items(count - 1).SubItems.Add(ControlDefaults.ControlInfos(MWP_Anlagen.HeatPumps(i).fuehrungsart).Labels(FormTextLoader.StepCounter))
                    ' The savings key adds 500000000 before scaling, which keeps it non-negative
                    ' for any savings above -500000000.
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).ersparnis, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                    .Items(count - 1).SubItems.Add(Format((MWP_Anlagen.HeatPumps(i).ersparnis + 500000000.0) * 1000, StringTable2.GetString(643506760)))
                    ' An amortisation of 0 is shown with the no-payback format and keyed as
                    ' 99999999999. That key is larger than the key of any real payback below about
                    ' 100 million.
                    If MWP_Anlagen.HeatPumps(i).amortisation = 0 Then
                        .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).amortisation, StringResources.FormatNoPayback(FormTextLoader.StepCounter)))
                        .Items(count - 1).SubItems.Add(Format(99999999999L, StringTable2.GetString(643506760)))
                    Else
                        .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).amortisation, StringTable2.GetString(643506709) & StringTable.TextTable038(StringTable.TableVersion)))
                        .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).amortisation * 1000, StringTable2.GetString(643506760)))
                    End If
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).liste_betriebsstundenschnitt2, StringTable2.GetString(643506702)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).liste_betriebsstundenschnitt2 * 1000, StringTable2.GetString(643506760)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).liste_betriebsstundenschnitt, StringTable2.GetString(643506702)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).liste_betriebsstundenschnitt * 1000, StringTable2.GetString(643506760)))
                    ' The storage column shows the diameter of the plant's first heat storage,
                    ' waermespeicher(0).
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).waermespeicher(0).Diameter, StringTable2.GetString(643560391)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).waermespeicher(0).Diameter * 1000, StringTable2.GetString(643506760)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).deckungsanteilwaermesystem(0), StringTable2.GetString(643506936)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).deckungsanteilwaermesystem(0) * 1000, StringTable2.GetString(643506760)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).deckungsanteilwaerme(0), StringTable2.GetString(643506936)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).deckungsanteilwaerme(0) * 1000, StringTable2.GetString(643506760)))
                    If MWaerme.YearlyNormalizedValues(0, 0).wertkaelte > 0 Then
                        .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).deckungsanteilkaelte(0), StringTable2.GetString(643506936)))
                        .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).deckungsanteilkaelte(0) * 1000, StringTable2.GetString(643506760)))
                    End If
                    ' The switch-on count is divided by
                    ' FormDataStore.Parameters(0).ObservationYears and shown after Chr(216) and a
                    ' separator string. Its key is the same quotient times 1000.
                    .Items(count - 1).SubItems.Add(Chr(216) & StringTable2.GetString(643529776) & Format(MWP_Anlagen.HeatPumps(i).liste_einschaltvorgaenge / FormDataStore.Parameters(0).ObservationYears, StringTable2.GetString(643506924)))
                    .Items(count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(i).liste_einschaltvorgaenge / FormDataStore.Parameters(0).ObservationYears * 1000, StringTable2.GetString(643506760)))
                    .Items(count - 1).SubItems.Add(Chr(216) & StringTable2.GetString(643529776) & Format(MWP_Anlagen.HeatPumps(i).bivalenzpunkt(0), StringTable2.GetString(643506910)))
                    ' Bivalence and shut-off points get the key (value + 100) * 10, which is
                    ' non-negative for values from -100 upward. For example, -12.5 becomes 875.
                    .Items(count - 1).SubItems.Add(Format((MWP_Anlagen.HeatPumps(i).bivalenzpunkt(0) + 100) * 10, StringTable2.GetString(643506760)))
                    .Items(count - 1).SubItems.Add(Chr(216) & StringTable2.GetString(643529776) & Format(MWP_Anlagen.HeatPumps(i).abschaltpunkt(0), StringTable2.GetString(643506910)))
                    .Items(count - 1).SubItems.Add(Format((MWP_Anlagen.HeatPumps(i).abschaltpunkt(0) + 100) * 10, StringTable2.GetString(643506760)))
                End If
            Next

            ' The first pair is hidden. Each later visible column gets width -2, which sizes it to
            ' its header, and each key column gets width 0. The index walks the same pair sequence
            ' as the headers, including the conditional cooling pair.
            column = 0
            .Columns(column).TextAlign = HorizontalAlignment.Left
            .Columns(column).Width = 0
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Center
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Center
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Center
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Center
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            If MWaerme.YearlyNormalizedValues(0, 0).wertkaelte > 0 Then
                .Columns(column).TextAlign = HorizontalAlignment.Right
                .Columns(column).Width = -2
                column += 1
                .Columns(column).Width = 0
                column += 1
            End If
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .EndUpdate()

            ' A fresh sorter is attached and the list is sorted by savings. SortByColumn adds one
            ' to 16 to select the hidden savings key at 17, and since 17 lies outside 0 to 3 the
            ' order is descending.
            _sorter = New ListViewItemSorter()
            ApplicationHost.GetForms().Hauptform().SelectionListView().ListViewItemSorter = _sorter
            SortByColumn(16, True)
            ApplicationHost.GetForms().Hauptform().ConfirmButton().Enabled = False
            ApplicationHost.GetForms().Hauptform().Button23().Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Sorts SelectionListView by the hidden key column to the right of the given visible column. A
    ''' repeated request for the current column with resetOrder False flips the order. Any other
    ''' request sets that column with a default order: ascending for key columns 0 to 3, which hold
    ''' the number and the name, and descending for the rest. _sorter must be set before the call.
    ''' </summary>
    Public Sub SortByColumn(ByVal column As Integer, ByVal resetOrder As Boolean)
        ' Maps the visible column to its key column. For example, 2 (name) becomes 3 and sorts
        ' ascending, while 16 (savings) becomes 17 and sorts descending.
        column += 1
        ' Compares the already shifted index with the sorter's column, so a toggle is detected
        ' only when the same visible column is requested again.
        If column = _sorter.GetSortColumn() And Not resetOrder Then
            If _sorter.GetSortOrder() = SortOrder.Descending Then
                _sorter.SetSortOrder(SortOrder.Ascending)
            Else
                _sorter.SetSortOrder(SortOrder.Descending)
            End If
        Else
            _sorter.SetSortColumn(column)
            Select Case column
                Case 0, 1, 2, 3
                    _sorter.SetSortOrder(SortOrder.Ascending)
                Case Else
                    _sorter.SetSortOrder(SortOrder.Descending)
            End Select
        End If
        ApplicationHost.GetForms().Hauptform().SelectionListView().Sort()
    End Sub

    ''' <summary>
    ''' Appends one plant's row with the same subitem layout as FillResultList, reapplies the column
    ''' widths and re-sorts by savings. It adds no headers, so the list must already have its
    ''' columns, as it does after RunCalculation's first finished plant. It also does not test
    ''' gewaehlt, which is left to the caller.
    ''' </summary>
    Public Sub AddResultRow(ByVal plantIndex As Integer)
        ' The sorter is detached while the row is added, as in FillResultList, so the new item
        ' goes to the end before the list is re-sorted.
        ApplicationHost.GetForms().Hauptform().SelectionListView().ListViewItemSorter = Nothing
        _sorter = Nothing
        Dim column As Integer
        With ApplicationHost.GetForms().Hauptform().SelectionListView()
            .BeginUpdate()
            ' Rows are addressed as Items.Count - 1, the item just added, while the existing rows
            ' stay in place.
            .Items.Add(CStr(MWP_Anlagen.HeatPumps(plantIndex).nummer))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).nummer, StringTable2.GetString(643506796)))
            .Items(.Items.Count - 1).SubItems.Add(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).name)
            .Items(.Items.Count - 1).SubItems.Add(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).name)
            .Items(.Items.Count - 1).SubItems.Add(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).hersteller.name)
            .Items(.Items.Count - 1).SubItems.Add(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).hersteller.name)
            .Items(.Items.Count - 1).SubItems.Add(MWP_Anlagen.PartTypes(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).art).name(FormTextLoader.StepCounter))
            .Items(.Items.Count - 1).SubItems.Add(MWP_Anlagen.PartTypes(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).art).name(FormTextLoader.StepCounter))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).thleistung, StringTable2.GetString(643506786)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).thleistung * 1000, StringTable2.GetString(643506760)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).coleistung, StringTable2.GetString(643506786)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(0).coleistung * 1000, StringTable2.GetString(643506760)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).gesamtjahresnutzungsgradgesamt, StringTable2.GetString(643506746)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).gesamtjahresnutzungsgradgesamt * 1000, StringTable2.GetString(643506760)))
            .Items(.Items.Count - 1).SubItems.Add(ControlDefaults.ControlInfos(MWP_Anlagen.HeatPumps(plantIndex).fuehrungsart).Labels(FormTextLoader.StepCounter))
            .Items(.Items.Count - 1).SubItems.Add(ControlDefaults.ControlInfos(MWP_Anlagen.HeatPumps(plantIndex).fuehrungsart).Labels(FormTextLoader.StepCounter))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).ersparnis, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
            .Items(.Items.Count - 1).SubItems.Add(Format((MWP_Anlagen.HeatPumps(plantIndex).ersparnis + 500000000.0) * 1000, StringTable2.GetString(643506760)))
            If MWP_Anlagen.HeatPumps(plantIndex).amortisation = 0 Then
                .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).amortisation, StringResources.FormatNoPayback(FormTextLoader.StepCounter)))
                .Items(.Items.Count - 1).SubItems.Add(Format(99999999999L, StringTable2.GetString(643506760)))
            Else
                .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).amortisation, StringTable2.GetString(643506709) & StringTable.TextTable038(StringTable.TableVersion)))
                .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).amortisation * 1000, StringTable2.GetString(643506760)))
            End If
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).liste_betriebsstundenschnitt2, StringTable2.GetString(643506702)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).liste_betriebsstundenschnitt2 * 1000, StringTable2.GetString(643506760)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).liste_betriebsstundenschnitt, StringTable2.GetString(643506702)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).liste_betriebsstundenschnitt * 1000, StringTable2.GetString(643506760)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).waermespeicher(0).Diameter, StringTable2.GetString(643560391)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).waermespeicher(0).Diameter * 1000, StringTable2.GetString(643506760)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaermesystem(0), StringTable2.GetString(643506936)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaermesystem(0) * 1000, StringTable2.GetString(643506760)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaerme(0), StringTable2.GetString(643506936)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilwaerme(0) * 1000, StringTable2.GetString(643506760)))
            ' Must use the same cooling test as the headers, or every later subitem would land
            ' under the wrong column.
            If MWaerme.YearlyNormalizedValues(0, 0).wertkaelte > 0 Then
                .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilkaelte(0), StringTable2.GetString(643506936)))
                .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).deckungsanteilkaelte(0) * 1000, StringTable2.GetString(643506760)))
            End If
            .Items(.Items.Count - 1).SubItems.Add(Chr(216) & StringTable2.GetString(643529776) & Format(MWP_Anlagen.HeatPumps(plantIndex).liste_einschaltvorgaenge / FormDataStore.Parameters(0).ObservationYears, StringTable2.GetString(643506924)))
            .Items(.Items.Count - 1).SubItems.Add(Format(MWP_Anlagen.HeatPumps(plantIndex).liste_einschaltvorgaenge / FormDataStore.Parameters(0).ObservationYears * 1000, StringTable2.GetString(643506760)))
            .Items(.Items.Count - 1).SubItems.Add(Chr(216) & StringTable2.GetString(643529776) & Format(MWP_Anlagen.HeatPumps(plantIndex).bivalenzpunkt(0), StringTable2.GetString(643506910)))
            .Items(.Items.Count - 1).SubItems.Add(Format((MWP_Anlagen.HeatPumps(plantIndex).bivalenzpunkt(0) + 100) * 10, StringTable2.GetString(643506760)))
            .Items(.Items.Count - 1).SubItems.Add(Chr(216) & StringTable2.GetString(643529776) & Format(MWP_Anlagen.HeatPumps(plantIndex).abschaltpunkt(0), StringTable2.GetString(643506910)))
            .Items(.Items.Count - 1).SubItems.Add(Format((MWP_Anlagen.HeatPumps(plantIndex).abschaltpunkt(0) + 100) * 10, StringTable2.GetString(643506760)))

            ' Same width sequence as FillResultList, including the conditional cooling pair.
            column = 0
            .Columns(column).TextAlign = HorizontalAlignment.Left
            .Columns(column).Width = 0
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Center
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Center
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Center
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Center
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            If MWaerme.YearlyNormalizedValues(0, 0).wertkaelte > 0 Then
                .Columns(column).TextAlign = HorizontalAlignment.Right
                .Columns(column).Width = -2
                column += 1
                .Columns(column).Width = 0
                column += 1
            End If
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .Columns(column).TextAlign = HorizontalAlignment.Right
            .Columns(column).Width = -2
            column += 1
            .Columns(column).Width = 0
            column += 1
            .EndUpdate()

            ' Re-sorting by savings here replaces any column or order the user had chosen.
            _sorter = New ListViewItemSorter()
            ApplicationHost.GetForms().Hauptform().SelectionListView().ListViewItemSorter = _sorter
            SortByColumn(16, True)
            ApplicationHost.GetForms().Hauptform().ConfirmButton().Enabled = False
            ApplicationHost.GetForms().Hauptform().Button23().Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Returns 1 in every case, and the With block reads no member of the form.
    ''' </summary>
    Public Function GetDefaultTab() As Byte
        With ApplicationHost.GetForms().Hauptform()
            GetDefaultTab = 1
        End With
    End Function

    ''' <summary>
    ''' Multiplies the plant list by the number of enabled control modes. Each enabled mode gets a
    ''' full copy of the original plants, renumbered consecutively and tagged with that mode in
    ''' fuehrungsart. It treats the current HeatPumpCount as the original count, so running it twice
    ''' would expand the expanded list again.
    ''' </summary>
    Public Sub ExpandPlantArray()
        Dim modeCount As Integer
        Dim target As Long
        Dim originalCount As Long = MWP_Anlagen.HeatPumpCount
        Dim copyIndex As Long
        Dim mode As Integer

        ' Counts the enabled modes A to F, and the new plant count is the original count times
        ' this number. With none enabled the count becomes 0 and the array keeps only index 0.
        If FormDataStore.Parameters(0).EnablePumpA Then
            modeCount += 1
        End If
        If FormDataStore.Parameters(0).EnablePumpB Then
            modeCount += 1
        End If
        If FormDataStore.Parameters(0).EnablePumpC Then
            modeCount += 1
        End If
        If FormDataStore.Parameters(0).EnablePumpD Then
            modeCount += 1
        End If
        If FormDataStore.Parameters(0).EnablePumpE Then
            modeCount += 1
        End If
        If FormDataStore.Parameters(0).EnablePumpF Then
            modeCount += 1
        End If

        MWP_Anlagen.HeatPumpCount = MWP_Anlagen.HeatPumpCount * modeCount
        ' ReDim Preserve keeps the originals at 1 to originalCount so they can serve as copy
        ' sources below.
        ReDim Preserve MWP_Anlagen.HeatPumps(MWP_Anlagen.HeatPumpCount)

        ' Modes are visited in ascending order. Each of modes 1 to 6 whose Enable flag is off is
        ' skipped with Continue For, so the copies appear in one block per enabled mode.
        For mode = 1 To ControlDefaults.ControlCount
            Select Case mode
                Case 1
                    If Not FormDataStore.Parameters(0).EnablePumpA Then Continue For
                Case 2
                    If Not FormDataStore.Parameters(0).EnablePumpB Then Continue For
                Case 3
                    If Not FormDataStore.Parameters(0).EnablePumpC Then Continue For
                Case 4
                    If Not FormDataStore.Parameters(0).EnablePumpD Then Continue For
                Case 5
                    If Not FormDataStore.Parameters(0).EnablePumpE Then Continue For
                Case 6
                    If Not FormDataStore.Parameters(0).EnablePumpF Then Continue For
            End Select

            ' target runs on across modes, and target Mod originalCount picks the source, with 0
            ' mapped to the last original. For example, 3 plants with modes 1 and 3 enabled give
            ' targets 1 to 3 from sources 1, 2, 3 in mode 1, and targets 4 to 6 from sources 1, 2,
            ' 3 in mode 3.
            For copyIndex = 1 To originalCount
                target += 1
                If target Mod originalCount = 0 Then
                    MWP_Anlagen.HeatPumps(CInt(target)) = MWP_Anlagen.HeatPumps(CInt(originalCount))
                Else
                    MWP_Anlagen.HeatPumps(CInt(target)) = MWP_Anlagen.HeatPumps(CInt(target Mod originalCount))
                End If
                ' nummer becomes the new array position, so plant numbers stay unique and match
                ' indices after the expansion.
                MWP_Anlagen.HeatPumps(CInt(target)).nummer = CInt(target)
                MWP_Anlagen.HeatPumps(CInt(target)).fuehrungsart = mode
            Next
        Next
    End Sub

    ''' <summary>
    ''' Loads the investment cost rows of product productId into the modules of plant plantIndex.
    ''' Each row is assigned by its module selector to one or more modules, appended to their
    ''' investdetail lists, converted to the selected currency and booked in the year the module
    ''' starts operating. The plant's kosteninvest array holds the per-year sums and the overall
    ''' total at index 0.
    ''' </summary>
    Public Sub LoadInvestments(ByVal plantIndex As Long, ByVal productId As Long)
        Dim firstModule As Integer, lastModule As Integer
        Dim command As SQLiteCommand
        Dim connection As SQLiteConnection
        Dim moduleSelector As Integer, m As Integer
        Dim reader As SQLiteDataReader
        Dim currencyIndex As Integer
        ' Per-module row counters for indices 0 to anzahleinzelmodule. They become the
        ' anzahlinvest values at the end.
        Dim counts(MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule) As Integer
        connection = New SQLiteConnection()
        command = New SQLiteCommand()
        ' The connection string comes from Utilities2.TimeText. The query text is built from
        ' string-table pieces placed around the product number.
        connection.ConnectionString = Utilities2.TimeText
        Dim year As Integer
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetString(643506891) & CStr(productId) & StringTable2.GetString(643507567)
            reader = command.ExecuteReader()
            ' kosteninvest is recreated and zeroed for years 0 to Utilities2.StatusCode before any
            ' row is summed into it.
            ReDim MWP_Anlagen.HeatPumps(CInt(plantIndex)).kosteninvest(Utilities2.StatusCode)
            For m = 0 To Utilities2.StatusCode
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).kosteninvest(m) = 0
            Next

            Do While reader.Read()
                ' Column 3 holds the module selector and column 4 the currency index of the row's
                ' amount.
                moduleSelector = reader.GetInt32(3)
                currencyIndex = reader.GetInt32(4)
                ' Selector 0 targets module 0 only, 1 targets every module from 1 to
                ' anzahleinzelmodule, and any other value n targets module n - 1. For example,
                ' selector 3 books the row on module 2.
                Select Case moduleSelector
                    Case 0
                        firstModule = 0
                        lastModule = 0
                    Case 1
                        firstModule = 1
                        lastModule = MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule
                    Case Else
                        firstModule = moduleSelector - 1
                        lastModule = moduleSelector - 1
                End Select

                For m = firstModule To lastModule
                    counts(m) += 1
                    ' The detail array grows by one entry per row, starting at index 1.
                    ReDim Preserve MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m))
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).nummerindb = reader.GetInt32(0)
                    ReDim MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).kosten(Utilities2.StatusCode)
                    ' The booking year is the module's start offset in hours divided by 8760, plus
                    ' one. For example, 10000 hours gives year 2. An offset past the last year
                    ' still appends the entry, but with only its database number set and no cost
                    ' or name.
                    year = CInt(MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).versetzte_inbetriebnahme_stunden \ 8760 + 1)
                    If year <= Utilities2.StatusCode Then
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).kosten(year) = reader.GetDouble(1)
                        If Not CatalogLoader.SelectedIndex = currencyIndex Then
                            ' Amounts in another currency are multiplied by the selected entry's
                            ' Price divided by the row currency's Price. For example, prices of
                            ' 1.1 and 1.0 turn 100 into 110.
                            MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).kosten(year) *= CDbl(CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price / CatalogLoader.Entries(currencyIndex).Price)
                        End If
                        ' Each detail has a single cost year, so its total kosten(0) equals that
                        ' year's amount. The plant's kosteninvest(0) ends up as the sum of all
                        ' booked rows across modules.
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).kosten(0) += MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).kosten(year)
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).kosteninvest(year) += MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).kosten(year)
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).kosteninvest(0) += MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).kosten(0)
                        ' A NULL name column leaves the entry's bezeichnung unchanged.
                        If Not reader.IsDBNull(2) Then
                            MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).bezeichnung = reader.GetString(2)
                        End If
                        ' With more than one module, names of entries on modules 1 and up get a
                        ' suffix with the module number. Module 0 names stay plain.
                        If MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule > 1 And m > 0 Then
                            MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).bezeichnung = MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).investdetail(counts(m)).bezeichnung & StringTable2.GetString(643499403) & StringResources.TextModule(FormTextLoader.StepCounter) & StringTable2.GetString(643529776) & CStr(m) & StringTable2.GetString(643498663)
                        End If
                    End If
                Next
            Loop
            reader.Close()

            ' Counts are written only after all rows were read. If the query fails, the Catch
            ' skips this step and the modules keep their previous counts.
            For m = 0 To MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).anzahlinvest = counts(m)
            Next
        Catch ex As Exception
            ' Errors are shown in a message box and not rethrown, so the caller continues with
            ' whatever was loaded before the failure.
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        ' On the error path Close runs twice, which ADO.NET connections accept.
        connection.Close()
    End Sub

    ''' <summary>
    ''' Loads the maintenance rows of a product into each module's wartungdetail list, using the
    ''' same module-selector rule and currency conversion as LoadInvestments. Each entry keeps one
    ''' amount in kosten(0), together with stunden, Kind, imvoraus and ausfalldauer. Nothing is
    ''' summed into the plant here.
    ''' </summary>
    Public Sub LoadMaintenance(ByVal plantIndex As Long, ByVal productId As Long)
        Dim firstModule As Integer, lastModule As Integer
        Dim command As SQLiteCommand
        Dim connection As SQLiteConnection
        Dim moduleSelector As Integer, m As Integer
        Dim reader As SQLiteDataReader
        Dim currencyIndex As Integer
        Dim counts(MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule) As Integer
        connection = New SQLiteConnection()
        command = New SQLiteCommand()
        connection.ConnectionString = Utilities2.TimeText
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetString(643507542) & CStr(productId) & StringTable2.GetString(643507567)
            reader = command.ExecuteReader()

            Do While reader.Read()
                ' Column layout: 0 database number, 1 stunden, 2 amount, 3 name, 4 Kind, 5
                ' imvoraus, 6 module selector, 7 ausfalldauer, 8 currency index.
                moduleSelector = reader.GetInt32(6)
                currencyIndex = reader.GetInt32(8)
                Select Case moduleSelector
                    Case 0
                        firstModule = 0
                        lastModule = 0
                    Case 1
                        firstModule = 1
                        lastModule = MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule
                    Case Else
                        firstModule = moduleSelector - 1
                        lastModule = moduleSelector - 1
                End Select

                For m = firstModule To lastModule
                    counts(m) += 1
                    ' One new entry per row and target module, so a row with selector 1 is stored
                    ' once on every module from 1 upward.
                    ReDim Preserve MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m))
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).nummerindb = reader.GetInt32(0)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).stunden = reader.GetInt32(1)
                    ' The per-year cost array is sized for all years, but only slot 0 is filled
                    ' here.
                    ReDim MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).kosten(Utilities2.StatusCode)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).kosten(0) = reader.GetDouble(2)
                    ' Converted with the same Price ratio as investment amounts, applied to the
                    ' single stored amount.
                    If Not CatalogLoader.SelectedIndex = currencyIndex Then
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).kosten(0) *= CDbl(CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price / CatalogLoader.Entries(currencyIndex).Price)
                    End If
                    If Not reader.IsDBNull(3) Then
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).bezeichnung = reader.GetString(3)
                    End If
                    If MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule > 1 And m > 0 Then
                        ' The module suffix follows the name directly, without the extra separator
                        ' pieces that LoadInvestments adds.
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).bezeichnung = MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).bezeichnung & StringResources.TextModule(FormTextLoader.StepCounter) & CStr(m) & StringTable2.GetString(643498663)
                    End If
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).Kind = reader.GetInt32(4)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).imvoraus = reader.GetBoolean(5)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).wartungdetail(counts(m)).ausfalldauer = reader.GetInt32(7)
                Next
            Loop
            reader.Close()

            For m = 0 To MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule
                ' anzahlwartung receives the counts for modules 0 to anzahleinzelmodule, as in the
                ' investment loader.
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).anzahlwartung = counts(m)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()
    End Sub

    ''' <summary>
    ''' Reads rows with the same scheme and column layout as LoadMaintenance, using its own query,
    ''' and fills generaldetail and anzahlgeneral instead.
    ''' </summary>
    Public Sub LoadGeneralDetails(ByVal plantIndex As Long, ByVal productId As Long)
        Dim firstModule As Integer, lastModule As Integer
        Dim command As SQLiteCommand
        Dim connection As SQLiteConnection
        Dim moduleSelector As Integer, m As Integer
        Dim reader As SQLiteDataReader
        Dim currencyIndex As Integer
        Dim counts(MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule) As Integer
        connection = New SQLiteConnection()
        command = New SQLiteCommand()
        connection.ConnectionString = Utilities2.TimeText
        Try
            connection.Open()
            command.Connection = connection
            command.CommandText = StringTable2.GetString(643507671) & CStr(productId) & StringTable2.GetString(643507567)
            reader = command.ExecuteReader()

            Do While reader.Read()
                moduleSelector = reader.GetInt32(6)
                currencyIndex = reader.GetInt32(8)
                Select Case moduleSelector
                    Case 0
                        firstModule = 0
                        lastModule = 0
                    Case 1
                        firstModule = 1
                        lastModule = MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule
                    Case Else
                        firstModule = moduleSelector - 1
                        lastModule = moduleSelector - 1
                End Select

                For m = firstModule To lastModule
                    counts(m) += 1
                    ' The list grows per row as with maintenance entries, and the counts in
                    ' counts(m) become anzahlgeneral at the end.
                    ReDim Preserve MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m))
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).nummerindb = reader.GetInt32(0)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).stunden = reader.GetInt32(1)
                    ReDim MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).kosten(Utilities2.StatusCode)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).kosten(0) = reader.GetDouble(2)
                    If Not CatalogLoader.SelectedIndex = currencyIndex Then
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).kosten(0) *= CDbl(CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price / CatalogLoader.Entries(currencyIndex).Price)
                    End If
                    If Not reader.IsDBNull(3) Then
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).bezeichnung = reader.GetString(3)
                    End If
                    If MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule > 1 And m > 0 Then
                        MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).bezeichnung = MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).bezeichnung & StringResources.TextModule(FormTextLoader.StepCounter) & CStr(m) & StringTable2.GetString(643498663)
                    End If
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).Kind = reader.GetInt32(4)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).imvoraus = reader.GetBoolean(5)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).generaldetail(counts(m)).ausfalldauer = reader.GetInt32(7)
                Next
            Loop
            reader.Close()

            For m = 0 To MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).anzahlgeneral = counts(m)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()
    End Sub

    ''' <summary>
    ''' Divides value by the month's entry in Utilities2.MonthLengths. With Doubles, a zero entry
    ''' gives Infinity or NaN rather than an error.
    ''' </summary>
    Public Function ScaleByFactor(ByVal month As Integer, ByVal value As Double) As Double
        Return value / Utilities2.MonthLengths(month)
    End Function

    ''' <summary>
    ''' Counts start-ups per module and year into einschaltvorgaenge and totals them at index 0. A
    ''' start is an off-to-on change between consecutive hours, including from hour 8760 of the
    ''' previous year into hour 1. Counts are added with +=, so einschaltvorgaenge must be zero
    ''' beforehand and each plant counted only once.
    ''' </summary>
    Public Sub CountSwitchOns(ByVal plantIndex As Integer)
        Dim year As Integer
        Dim m As Integer
        Dim hour As Long

        For m = 0 To MWP_Anlagen.HeatPumps(plantIndex).anzahleinzelmodule
            For year = 1 To Utilities2.StatusCode
                ' Year 1 has no previous hour, so being on in hour 1 counts as a start. Later
                ' years compare hour 1 with hour 8760 of the year before.
                If year > 1 Then
                    If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).eingeschaltet(1, year) And Not MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).eingeschaltet(8760, year - 1) Then
                        MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).einschaltvorgaenge(year) += 1
                    End If
                Else
                    If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).eingeschaltet(1, year) Then
                        MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).einschaltvorgaenge(year) += 1
                    End If
                End If

                ' For example, off, on, on, off, on over five hours gives two starts.
                For hour = 2 To 8760
                    If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).eingeschaltet(CInt(hour), year) And Not MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).eingeschaltet(CInt(hour - 1), year) Then
                        MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).einschaltvorgaenge(year) += 1
                    End If
                Next

                ' Each on-hour whose teilbetrieb divided by WeeklyProfile for that hour falls
                ' below modulierbarbis adds one more start. For example, 0.2 over 1.0 against a
                ' minimum of 0.3 adds one.
                For hour = 1 To 8760
                    If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).eingeschaltet(CInt(hour), year) Then
                        If MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).teilbetrieb(CInt(hour), year) / FormDataStore.Parameters(0).WeeklyProfile(CInt(hour)) < MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).modulierbarbis Then
                            MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).einschaltvorgaenge(year) += 1
                        End If
                    End If
                Next
            Next

            ' Builds the lifetime total once all years of this module are counted.
            For year = 1 To Utilities2.StatusCode
                MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).einschaltvorgaenge(0) += MWP_Anlagen.HeatPumps(plantIndex).einzelmodule(m).einschaltvorgaenge(year)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Splits demand across the plant's modules 1 to anzahleinzelmodule, writing fractions of each
    ''' module's thleistung into _partLoad. Active modules first share one common fraction, capped
    ''' at 1. Modules that would run below modulierbarbis are raised to it and fixed, and the
    ''' surplus is taken off the other modules in further passes. If the surplus cannot be absorbed,
    ''' one active module is switched off in active, which the caller sees, and the split restarts.
    ''' </summary>
    Public Sub DispatchHeatLoad(ByVal plantIndex As Long, ByVal value1 As Double, ByVal value2 As Double, ByVal demand As Double, ByVal active As Boolean())
        Dim changed As Boolean
        Dim fixedModules As Boolean()
        Dim i As Integer, selected As Integer
        Dim share As Double, totalPower As Double, deficit As Double

        With MWP_Anlagen.HeatPumps(CInt(plantIndex))
            Do
                ' Each restart begins with fresh fixed flags and part loads. Inactive modules are
                ' fixed at zero.
                fixedModules = New Boolean(.anzahleinzelmodule) {}
                totalPower = 0
                For i = 1 To .anzahleinzelmodule
                    If active(i) Then
                        totalPower += .einzelmodule(i).thleistung
                    End If
                Next
                ' Common fraction of the active capacity. For example, 6 kW over two 10 kW modules
                ' gives 0.3, and demand above capacity is capped at full load.
                share = demand / totalPower
                share = Math.Min(1, share)
                ReDim _partLoad(.anzahleinzelmodule)
                For i = 1 To .anzahleinzelmodule
                    If active(i) Then
                        _partLoad(i) = share
                    Else
                        fixedModules(i) = True
                    End If
                Next

                ' Raises every unfixed module below its minimum to that minimum and fixes it,
                ' summing the extra output as deficit. Then deficit divided by the remaining
                ' unfixed capacity is subtracted from each unfixed module. Passes repeat because
                ' the reduction can push another module below its minimum.
                Do
                    changed = False
                    deficit = 0
                    For i = 1 To .anzahleinzelmodule
                        If _partLoad(i) < .einzelmodule(i).modulierbarbis And Not fixedModules(i) Then
                            deficit += (.einzelmodule(i).modulierbarbis - _partLoad(i)) * .einzelmodule(i).thleistung
                            fixedModules(i) = True
                            _partLoad(i) = .einzelmodule(i).modulierbarbis
                            changed = True
                        End If
                    Next
                    ' Stops when a pass changes nothing. deficit is reset to 0 after each
                    ' redistribution, so it is positive on exit only when no unfixed capacity was
                    ' left to take the surplus.
                    If Not (deficit > 0 And changed) Then Exit Do

                    totalPower = 0
                    For i = 1 To .anzahleinzelmodule
                        If Not fixedModules(i) Then
                            totalPower += .einzelmodule(i).thleistung
                        End If
                    Next
                    If Not totalPower > 0 Then Exit Do

                    share = deficit / totalPower
                    For i = 1 To .anzahleinzelmodule
                        If Not fixedModules(i) Then
                            _partLoad(i) -= share
                        End If
                    Next
                    deficit = 0
                Loop

                ' With surplus left over, the active module with the highest betriebsstunden(0) is
                ' switched off, scanning from the top so ties go to the highest index. For
                ' example, two 10 kW modules with minimum 0.5 and 6 kW demand are both raised to
                ' 0.5, leaving 4 kW surplus; one is switched off and the other runs at 0.6.
                If deficit > 0 Then
                    selected = 0
                    For i = .anzahleinzelmodule To 1 Step -1
                        If active(i) Then
                            Select Case selected
                                Case 0
                                    selected = i
                                Case Else
                                    If .einzelmodule(i).betriebsstunden(0) > .einzelmodule(selected).betriebsstunden(0) Then
                                        selected = i
                                    End If
                            End Select
                        End If
                    Next
                    ' The change to active is written into the caller's array, so the caller sees
                    ' which module was switched off.
                    active(selected) = False
                    For i = 1 To .anzahleinzelmodule
                        If active(i) Then
                            ' Continue Do jumps to the outer loop, which recomputes the split for
                            ' the smaller set.
                            Continue Do
                        End If
                    Next
                    ' With no module left active, every part load is zero and the demand stays
                    ' unserved.
                    For i = 1 To .anzahleinzelmodule
                        _partLoad(i) = 0
                    Next
                End If
                ' The outer loop repeats only through Continue Do.
                Exit Do
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Investment estimate: 3500 plus (power times 1000) raised to 0.91, rounded to two decimals
    ''' and multiplied by the Price of the selected catalog entry. For example, power 10 gives 3500
    ''' + about 4365.16, which is about 7865.16 before the Price factor. A negative power makes the
    ''' power term NaN, which CDec rejects with an exception.
    ''' </summary>
    Public Function CalculateInvestCost(ByVal power As Double) As Decimal
        Dim baseCost As Decimal = CDec(3500 + (power * 1000) ^ 0.91)
        ' Math.Round on a Decimal rounds midpoints to the even digit, so 0.125 becomes 0.12.
        Return Math.Round(baseCost, 2) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
    End Function

    ''' <summary>
    ''' Maintenance estimate: 100 plus (power times 2.5) raised to 0.91, rounded and scaled by the
    ''' same Price. For example, power 10 gives 100 + about 18.71, which is 118.71.
    ''' </summary>
    Public Function CalculateMaintenanceCost(ByVal power As Double) As Decimal
        Dim baseCost As Decimal = CDec(100 + (power * 2.5) ^ 0.91)
        Return Math.Round(baseCost, 2) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
    End Function

    ''' <summary>
    ''' Recomputes the yearly totals at hour index 0 and the lifetime totals at (0, 0) of the total,
    ''' heating and hot-water heat series, for modules 1 to anzahleinzelmodule. The slots are zeroed
    ''' before summing, so repeated calls do not double count. Module 0 is left untouched.
    ''' </summary>
    Public Sub ResetHeatSeries(ByVal plantIndex As Long)
        Dim year As Integer, m As Integer, hour As Integer

        For m = 1 To MWP_Anlagen.HeatPumps(CInt(plantIndex)).anzahleinzelmodule
            MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugunggesamt(0, 0) = 0
            MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungheizung(0, 0) = 0
            MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungww(0, 0) = 0
            ' Each year's slot is cleared right before its hours are summed into it.
            For year = 1 To Utilities2.StatusCode
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugunggesamt(0, year) = 0
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungheizung(0, year) = 0
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungww(0, year) = 0
                For hour = 1 To 8760
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugunggesamt(0, year) += MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugunggesamt(hour, year)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungheizung(0, year) += MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungheizung(hour, year)
                    MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungww(0, year) += MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungww(hour, year)
                Next
                ' The lifetime totals are extended as soon as each year's sum is complete.
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugunggesamt(0, 0) += MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugunggesamt(0, year)
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungheizung(0, 0) += MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungheizung(0, year)
                MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungww(0, 0) += MWP_Anlagen.HeatPumps(CInt(plantIndex)).einzelmodule(m).waermeerzeugungww(0, year)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Per-plant record holding hourly series, annual results, costs and nested data. ModuleStates
    ''' is a two-dimensional grid of ModuleGroup, Operations a list of ModuleOperation, and OpDates
    ''' a three-dimensional grid of DatePeriod. As a Structure, assigning it copies the fields,
    ''' while each array field of the copy still refers to the same array.
    ''' </summary>
    Public Structure PlantData
        Public Id As Long
        Public ProjectNumber As Long
        Public IsTemplate As Boolean
        Public Name As String
        Public ModuleCount As Integer
        Public [Type] As Integer
        Public NominalPower As Double
        Public IsSelected As Boolean
        Public HourlyCounts As Long()
        Public IsCalculated As Boolean
        Public Efficiency As Single
        Public HasStorage As Boolean
        Public Ratio As Single
        Public IsValid As Boolean
        Public IsActive As Boolean
        Public IsExcluded As Boolean
        Public IsFixed As Boolean
        Public HeatDemand As Double
        Public CoolDemand As Double
        Public ElectricDemand As Double
        Public IsLocked As Boolean
        Public OperatingHours As Long
        Public HasCooling As Boolean
        Public StartCount As Long
        Public StartLoad As Double
        Public StopLoad As Double
        Public ModuleStates As ModuleGroup(,)
        Public HeatLoadSeries As Double()
        Public TotalHeat As Double
        Public HeatSeries As Double()
        Public HeatProduction As Double(,)
        Public HeatGeneration As Double(,)
        Public CoolSeries As Double()
        Public HeatBoilerSeries As Double(,)
        Public CoolProduction As Double(,)
        Public Grade As HeatStorageService.StorageUnit
        Public BoilerSeries As Double()
        Public ElectricSeries As Double()
        Public SolarSeries As Double()
        Public HeatPumpSeries As Double()
        Public CoolingSeries As Double()
        Public DhwSeries As Double()
        Public UnmetHeatSeries As Double()
        Public UnmetDhwSeries As Double()
        Public UnmetCoolSeries As Double()
        Public SeasonalSeries As Double()
        Public LoadSeries As Double()
        Public ReserveSeries As Double()
        Public SeasonalEfficiency As Double
        Public SeasonalHeatOutput As Double
        Public SeasonalPower As Double
        Public AnnualHeat As Double
        Public AnnualCool As Double
        Public AnnualPower As Double
        Public AnnualCost As Double
        Public AnnualSavings As Double
        Public InvestCost As Double
        Public MaintenanceCost As Double
        Public OperatingCost As Double
        Public SeriesMatrix As Double(,)
        Public SolarYield As Double()
        Public StorageLevel As Double()
        Public FlowSeries As Double()
        Public ReturnSeries As Double()
        Public SupplySeries As Double()
        Public TempSeries As Double()
        Public PressureSeries As Double()
        Public MinTemp As Double
        Public MaxTemp As Double
        Public MeanTemp As Double
        Public PeakLoad As Double
        Public BaseLoad As Double
        Public DemandFactor As Double
        Public ServiceFactor As Double
        Public DemandReserve As Double
        Public CopFactor As Double
        Public CopMean As Double
        Public SeasonalCop As Double
        Public ShareHeat As Double
        Public ShareCool As Double
        Public ShareSeries As Double()
        Public SharePowerSeries As Double()
        Public ShareCostSeries As Double()
        Public StartupTotal As Long
        Public Weight As Single
        Public Category As Byte
        Public LimitSeries As Double()
        Public MinSeries As Double()
        Public MaxSeries As Double()
        Public MinLimit As Double
        Public MaxLimit As Double
        Public LimitFactor As Double
        Public LimitBase As Double
        Public LimitSeriesB As Double()
        Public OffsetSeries As Double()
        Public ScaleSeries As Double()
        Public OffsetValue As Double
        Public ScaleValue As Double
        Public ResultSeries As Double()
        Public CountA As Long
        Public CountB As Long
        Public FactorF As Single
        Public CountSeries As Long()
        Public ColdSeries As Double()
        Public WarmSeries As Double()
        Public HotSeries As Double()
        Public MixSeries As Double()
        Public MixMatrix As Double(,)
        Public OutSeries As Double()
        Public InSeries As Double()
        Public RefSeries As Double()
        Public RefCount As Long
        Public RefFactor As Single
        Public RefIndex As Integer
        Public RefName As String
        Public RefValues As Double()
        Public RefLabel As String
        Public RefFlag As Boolean
        Public RefStart As Long
        Public RefEnd As Long
        Public RefCube As Single(,,)
        Public RefGrid As Single(,)
        Public RefVector As Single()
        Public RefEnabled As Boolean
        Public RefHours As Double()
        Public RefSum As Double
        Public RefSeriesB As Double()
        Public RefTotal As Double
        Public NoteA As String
        Public NoteB As String
        Public NoteC As String
        Public NoteD As String
        Public NoteE As String
        Public Epoch As Long
        Public ExtraSeries As Single()
        Public ExtraSeriesB As Double()
        Public ExtraSeriesC As Double()
        Public ExtraSeriesD As Double()
        Public Sequence As Long
        Public Ratio2 As Double
        Public IndexA As Integer
        Public IndexB As Integer
        Public IndexC As Integer
        Public IndexD As Integer
        Public IndexE As Integer
        Public FlagA As Boolean
        Public FlagB As Boolean
        Public FlagC As Boolean
        Public FlagD As Boolean
        Public CountInt As Integer
        Public Operations As ModuleOperation()
        Public OperationCount As Integer
        Public OpEnergy As Double
        Public OpCost As Double
        Public OpHours As Long
        Public OpMatrix As Double(,)
        Public OpSeries As Double()
        Public OpSeriesB As Double()
        Public OpFloat As Single()
        Public OpSeriesC As Double()
        Public OpFloatB As Single()
        Public OpFlags As Boolean(,)
        Public OpActive As Boolean
        Public OpFloatC As Single()
        Public OpSeriesD As Double()
        Public OpSeriesE As Double()
        Public OpSeriesF As Double()
        Public OpTotal As Double
        Public OpMax As Double
        Public OpMin As Double
        Public OpReady As Boolean
        Public OpKind As Integer
        Public OpRate As Double
        Public OpRateB As Double
        Public OpRateC As Double
        Public OpGrid As Double(,)
        Public OpSeriesG As Double()
        Public OpSeriesH As Double()
        Public OpFloatD As Single()
        Public OpDone As Boolean
        Public OpSeriesI As Double()
        Public OpSeriesJ As Double()
        Public OpSeriesK As Double()
        Public OpSeriesL As Double()
        Public OpSeriesM As Double()
        Public OpSeriesN As Double()
        Public OpSeriesO As Double()
        Public OpSeriesP As Double()
        Public OpCube As Double(,,)
        Public OpObjects As Object()
        Public OpFlagE As Boolean
        Public OpSeriesQ As Double()
        Public OpDates As DatePeriod(,,)
        Public OpIndexGrid As Integer(,)
        Public OpCountFinal As Integer
    End Structure

    ''' <summary>
    ''' Group record stored in PlantData.ModuleStates, holding flags, a two-dimensional label table,
    ''' value series, a total and a list of CostItem entries.
    ''' </summary>
    Public Structure ModuleGroup
        Public Enabled As Boolean
        Public EnabledFlags As Boolean()
        Public Labels As String(,)
        Public Values As Double()
        Public Count As Integer
        Public Items As CostItem()
        Public ValuesB As Double()
        Public ValuesC As Double()
        Public ValuesD As Double()
        Public Total As Double
        Public IsComplete As Boolean
    End Structure

    ''' <summary>
    ''' Cost line referenced from ModuleGroup.Items, with text arrays, per-index amounts and one
    ''' overall amount.
    ''' </summary>
    Public Structure CostItem
        Public Texts As String()
        Public Amounts As Double()
        Public TextsB As String()
        Public TextsC As String()
        Public Amount As Double
    End Structure

    ''' <summary>
    ''' Index range paired with start and end dates, held in PlantData.OpDates.
    ''' </summary>
    Public Structure DatePeriod
        Public StartIndex As Integer
        Public EndIndex As Integer
        Public StartDate As Date
        Public EndDate As Date
    End Structure

    ''' <summary>
    ''' Operation record held in PlantData.Operations, with an index range, load series, energy
    ''' values, grids, ratios and three lists of CALDEFEN_Anlagen.wartunggeneraldetailtyp entries.
    ''' </summary>
    Public Structure ModuleOperation
        Public FirstIndex As Integer
        Public LastIndex As Integer
        Public LoadA As Double()
        Public LoadB As Double()
        Public EnergyA As Double
        Public EnergyB As Double
        Public EnergyC As Double
        Public EnergyD As Double
        Public StepA As Integer
        Public StepB As Integer
        Public StepC As Integer
        Public DetailsA As CALDEFEN_Anlagen.wartunggeneraldetailtyp()
        Public DetailsB As CALDEFEN_Anlagen.wartunggeneraldetailtyp()
        Public DetailsC As CALDEFEN_Anlagen.wartunggeneraldetailtyp()
        Public FlagGrid As Boolean(,)
        Public GridA As Double(,)
        Public GridB As Double(,)
        Public GridC As Double(,)
        Public GridD As Double(,)
        Public SeriesA As Double()
        Public SeriesB As Double()
        Public ValueA As Double
        Public ValueB As Double
        Public SeriesC As Double()
        Public CountA As Long
        Public ValueC As Double
        Public IndexList As Integer()
        Public ValueD As Double
        Public ValueE As Double
        Public CountB As Long
        Public GridE As Double(,)
        Public ValueF As Double
        Public ValueG As Double
        Public CountList As Long()
        Public Label As String
        Public SeriesD As Double()
        Public SeriesE As Double()
        Public SeriesF As Double()
        Public SeriesG As Double()
        Public SeriesH As Double()
        Public SeriesI As Double()
        Public FlagA As Boolean
        Public SeriesJ As Double()
        Public GridF As Double(,)
        Public GridG As Double(,)
        Public SeriesK As Double()
        Public SeriesL As Double()
        Public CountC As Long
        Public FlagGridB As Boolean(,)
        Public SeriesM As Double()
        Public GridH As Double(,)
        Public GridI As Double(,)
        Public SeriesN As Double()
        Public IndexB As Integer
        Public RatioA As Single
        Public RatioB As Single
        Public RatioC As Single
        Public RatioD As Single
        Public RatioE As Single
        Public RatioF As Single
        Public FlagB As Boolean
        Public GridJ As Double(,)
        Public SeriesO As Double()
        Public SeriesP As Double()
        Public SeriesQ As Double()
        Public SeriesR As Double()
        Public SeriesS As Double()
        Public SeriesT As Double()
        Public SeriesU As Double()
        Public FlagC As Boolean
        Public SeriesV As Double()
    End Structure
End Module
