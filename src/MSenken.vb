''' <summary>
''' Holds one editable demand profile record and moves it between a modal editor form, the 1-based
''' profile list kept in MLastgangimport, and summary displays on the main form. ShowProfileDialog
''' fills CurrentProfile with defaults or a deep clone of a stored entry, pushes it into the editor
''' controls and calls ReadFormIntoProfile. ReadFormIntoProfile recomputes the automatic fields with
''' the formulas below, and a flag checkbox guards it against re-entry. SaveProfileFromForm
''' validates through ValidateInput, copies the controls back into CurrentProfile and, when
''' validating, replaces the list with that single entry. LookupPostalCode and GetCityByPostalCode
''' query SQLite by postal code.
''' </summary>
Module MSenken

    ''' <summary>
    ''' Every copy this module makes between CurrentProfile and the stored list goes through
    ''' Utilities.DeepClone, not plain assignment. Assigning a structure copies its array fields
    ''' only as references, so two copies would share the same series arrays.
    ''' </summary>
    <Serializable()> _
    Structure waermelastgangtyp

        Dim wertheizunght(,,,) As Double
        Dim wertheizungmt(,,,) As Double
        Dim wertheizungnt(,,,) As Double
        Dim wertheizungsumme(,,,) As Double
        Dim wertww(,,,) As Double
        Dim wertkaelte(,,,) As Double
        Dim vorhanden(,,,) As Boolean
        Dim bezeichnung As String
        Dim prodgewerbe As Boolean
        Dim negativ As Boolean
        ''' <summary>
        ''' 1-based sector index into DatabaseLoader.Profiles and into the sector combo
        ''' (SelectedIndex + 1). Values above 4 mark a new building in FillBuildingTypes, and in
        ''' ReadFormIntoProfile they disable the automatic choice for the WaterDemand field.
        ''' </summary>
        Dim branche As Integer
        Dim standortplz As String
        ''' <summary>
        ''' 1-based weather station index. LookupPostalCode sets it from the database,
        ''' SaveProfileFromForm sets it from the station combo position, and CalcWaterHeatDemand
        ''' uses it to index DatabaseLoader.MonthlyRecords.
        ''' </summary>
        Dim wetterstation As Integer
        ''' <summary>
        ''' 1-based index into DemandCalculator.BuildingTypes. For sectors 2 and 4 it equals the
        ''' building combo position plus 1 plus DemandCalculator.ActiveBuildingCount; for other
        ''' sectors it is the position plus 1.
        ''' </summary>
        Dim gebaeudeart As Integer
        Dim HotWaterOccupants As Double
        Dim wwbewohner_auto As Boolean
        Dim wohnflaeche As Double
        Dim RoomHeight As Double
        Dim raumhoehe_auto As Boolean
        ''' <summary>
        ''' The three demand totals are Long. SaveProfileFromForm fills them by implicit conversion
        ''' of the result label texts, so the fractional part is rounded away.
        ''' </summary>
        Dim heizungbedarf As Long
        Dim WaterDemand As Long
        Dim kaeltebedarf As Long
        Dim heizungbedarf_auto As Boolean
        Dim wwbedarf_auto As Boolean
        ''' <summary>
        ''' 1, 2 or 3, matching the three cooling radio buttons. Only 1 runs the automatic cooling
        ''' calculation, 2 enables the manual panel, and 3 is the default for a new profile.
        ''' </summary>
        Dim kaeltebedarf_auswahl As Integer
        Dim heizungbedarf_details_auto As Boolean
        Dim wwbedarf_details_auto As Boolean
        Dim kaeltebedarf_details_auto As Boolean

        Dim heiz_detail_grundlast_proz As Integer
        Dim heiz_detail_spitzlast_abso As Double
        Dim heiz_detail_anteil_ht As Integer
        Dim heiz_detail_anteil_mt As Integer
        Dim heiz_detail_anteil_nt As Integer
        Dim heiz_detail_anteil_strom As Integer
        Dim heiz_detail_ht_temp As Double
        Dim heiz_detail_mt_temp As Double
        Dim heiz_detail_nt_temp As Double
        Dim heiz_detail_heizgrenztemp As Double
        Dim heiz_detail_neigung_heizkurve As Double
        Dim ww_detail_ww_temp As Double
        Dim kaelte_detail_kaelte_temp As Double

        ''' <summary>
        ''' 1-based position in a five-item combo. CalcWaterHeatDemand turns it into a factor of 0.9
        ''' + 0.02 × value, from 0.92 up to 1.0.
        ''' </summary>
        Dim standort_lage As Integer
        ''' <summary>
        ''' 1 to 5 selects the daily draw volume used in CalcHeatingEnergy (30, 35, 40, 45 or 50).
        ''' Any other value gives a volume of zero.
        ''' </summary>
        Dim ww_zapfprofil As Integer
        Dim ww_zapfprofil_auto As Boolean
        ''' <summary>
        ''' Chooses whether the building combo lists Codes or Description texts, and which captions
        ''' FillBuildingTypes sets.
        ''' </summary>
        Dim IsNewBuilding As Boolean
        Dim zirkulation As Boolean
        Dim zirkulation_auto As Boolean

        Dim wertexcel() As Double

        Dim werttrytemp(,,,) As Double

    End Structure
 
    ''' <summary>
    ''' Shared working copy that the editor reads and writes. Stored entries in
    ''' MLastgangimport._loadProfiles change only when a deep clone of it is written back.
    ''' </summary>
    Public CurrentProfile As waermelastgangtyp

#Region "verwaltung"
    ''' <summary>
    ''' Rebuilds dataGridView4 from scratch, with one row per stored profile 1 to _loadIndex. Slot 0
    ''' of the list is never shown, and an empty list (_loadIndex = 0) leaves the grid empty.
    ''' </summary>
    Public Sub RefreshProfileRows()
        Dim index As Integer
        Dim row As DataGridViewRow

        ApplicationHost.GetForms().Hauptform().dataGridView4().Rows.Clear()

        For index = 1 To MLastgangimport._loadIndex
            With MLastgangimport._loadProfiles(index)

                row = New DataGridViewRow
                ' CreateCells builds cells that match the grid's columns; without it the Cells(n)
                ' indexes below would not exist.
                row.CreateCells(ApplicationHost.GetForms().Hauptform().dataGridView4())
                row.Cells(0).Value = index
                row.Cells(1).Value = .bezeichnung
                ' Sector and building type are shown through the same indexes stored in the
                ' profile, in the language column chosen by FormTextLoader.StepCounter.
                row.Cells(2).Value = DatabaseLoader.Profiles(.branche)._labels(FormTextLoader.StepCounter)
                row.Cells(3).Value = DemandCalculator.BuildingTypes(.gebaeudeart).Codes(FormTextLoader.StepCounter)
                row.Cells(4).Value = Format(.heizungbedarf, StringTable2.chy(643600873))
                row.Cells(5).Value = Format(.WaterDemand, StringTable2.chy(643600873))
                row.Cells(6).Value = Format(.kaeltebedarf, StringTable2.chy(643600873))
                ApplicationHost.GetForms().Hauptform().dataGridView4().Rows.Add(row)

            End With
        Next

        ' Clears the row that Rows.Add may have selected, so no profile looks selected after a
        ' rebuild.
        ApplicationHost.GetForms().Hauptform().dataGridView4().ClearSelection()

    End Sub
    Public Sub DeleteProfile(ByVal index As Integer)

        Dim position As Integer

        Dim answerNo As Boolean

        ' Only an explicit No cancels; Yes continues to the removal.
        answerNo = MsgBox(StringTable2.chy(643609489) + MLastgangimport._loadProfiles(index).bezeichnung + StringTable2.chy(643501423) + StringResources.MessageTable050(FormTextLoader.StepCounter), MsgBoxStyle.YesNo, ApplicationHost.GetForms().Hauptform().Text) = MsgBoxResult.No
        If answerNo = True Then
        Else

            ' Shifts each later entry down one slot with a deep clone. Example: with _loadIndex 4,
            ' deleting 2 copies 3 to 2 and 4 to 3, and the shrink below drops slot 4. Deleting the
            ' last entry runs no loop and only shrinks.
            For position = index + 1 To MLastgangimport._loadIndex
                MLastgangimport._loadProfiles(position - 1) = CType(Utilities.DeepClone(MLastgangimport._loadProfiles(position)), waermelastgangtyp)
            Next

            MLastgangimport._loadIndex = MLastgangimport._loadIndex - 1
            ' ReDim Preserve keeps slots 0 to the new _loadIndex, so the duplicate left at the old
            ' top slot is discarded.
            ReDim Preserve MLastgangimport._loadProfiles(MLastgangimport._loadIndex)

            RefreshProfileRows()

        End If

    End Sub
    ''' <summary>
    ''' Appends a deep clone of entry index as a new last entry. The array must grow before the
    ''' assignment, or the new top slot would be out of range.
    ''' </summary>
    Public Sub AddProfileCopy(ByVal index As Integer)

        MLastgangimport._loadIndex = MLastgangimport._loadIndex + 1
        ReDim Preserve MLastgangimport._loadProfiles(MLastgangimport._loadIndex)

        MLastgangimport._loadProfiles(MLastgangimport._loadIndex) = CType(Utilities.DeepClone(MLastgangimport._loadProfiles(index)), waermelastgangtyp)

        RefreshProfileRows()

    End Sub


    ''' <summary>
    ''' index 0 opens the editor for a new profile, and any other index edits a deep clone of that
    ''' stored entry. The stored list stays unchanged until a save writes CurrentProfile back.
    ''' </summary>
    Public Sub ShowProfileDialog(ByVal index As Integer)

        Dim position As Integer

        ' Loads the database data first, because the sector combo below is filled from
        ' DatabaseLoader.Profiles.
        DatabaseLoader.LoadSelectedData()

        If index = 0 Then

            ' Only these fields are assigned. Every other field of CurrentProfile keeps whatever
            ' the previous editor session left in it.
            With CurrentProfile
                ' The default name ends with the number the profile would get if appended. With
                ' two stored profiles it ends in 3.
                .bezeichnung = StringTable.TextTable423(StringTable.TableVersion) + StringTable2.chy(643529776) & (MLastgangimport._loadIndex + 1)
                .branche = 1
                .gebaeudeart = 1
                .wwbewohner_auto = True
                .raumhoehe_auto = True
                .wohnflaeche = 100
                .standort_lage = 3
                .ww_zapfprofil_auto = True
                .zirkulation_auto = True
                .heizungbedarf_auto = True
                .heizungbedarf_details_auto = True
                .wwbedarf_auto = True
                .wwbedarf_details_auto = True
                .kaeltebedarf_auswahl = 3
                .kaeltebedarf_details_auto = True
                ' Only the first profile starts with FormDataStore.Parameters(0).ProjectName as
                ' its postal code. LookupPostalCode writes each accepted code there, so this
                ' reuses the last code that was found.
                If MLastgangimport._loadIndex = 0 Then
                    .standortplz = FormDataStore.Parameters(0).ProjectName
                End If
            End With

        Else

            CurrentProfile = CType(Utilities.DeepClone(MLastgangimport._loadProfiles(index)), waermelastgangtyp)

        End If

        With ApplicationHost.GetForms().FWaermeSynth()

            ' While this box is unchecked, ReadFormIntoProfile returns at once, so filling the
            ' controls below does not recompute anything part-way. The box is checked again just
            ' before the explicit recomputation.
            .GetFlagCheckBox().Checked = False
            .InputBox().Text = CurrentProfile.bezeichnung
            .GetValueCombo().Items.Clear()
            .GetValueCombo().Enabled = False

            For position = 1 To UBound(DatabaseLoader.Profiles)
                .GetValueCombo().Items.Add(DatabaseLoader.Profiles(position)._labels(FormTextLoader.StepCounter))
            Next
            ' branche is 1-based and the combo is 0-based, so sector 1 selects the first item.
            .GetValueCombo().SelectedIndex = CurrentProfile.branche - 1
            .GetValueCombo().Enabled = True

            ' The allowed postal code length depends on StageIndex: 6 for stage 7, 4 for stage 6,
            ' and 5 otherwise.
            Select Case DatabaseHelper.StageIndex
                Case 7
                    .ConsumptionBox().MaxLength = 6
                Case 6
                    .ConsumptionBox().MaxLength = 4
                Case Else
                    .ConsumptionBox().MaxLength = 5
            End Select

            .ConsumptionBox().Text = CurrentProfile.standortplz

            ' Runs before the building list is filled, so the status label and wetterstation
            ' already reflect this postal code. ReadFormIntoProfile needs a non-empty status label
            ' for two of its automatic calculations.
            LookupPostalCode(Trim(.ConsumptionBox().Text))
            ' keepAge True keeps the profile's IsNewBuilding instead of deriving it from the
            ' sector.
            FillBuildingTypes(CurrentProfile.branche, True)

            ' Reverses the sector offset. Example: with ActiveBuildingCount 3, sector 2 and
            ' gebaeudeart 5, the combo position is 5 − 1 − 3 = 1.
            Select Case CurrentProfile.branche
                Case 2, 4
                    .MethodCombo().SelectedIndex = CurrentProfile.gebaeudeart - 1 - DemandCalculator.ActiveBuildingCount
                Case Else
                    .MethodCombo().SelectedIndex = CurrentProfile.gebaeudeart - 1
            End Select

            With .ProductComboBox()
                ' The combo keeps its items between openings, so the five fixed entries are added
                ' only once. The control is disabled while they are added.
                If .Items.Count = 0 Then
                    .Enabled = False
                    .Items.Add(StringTable2.chy(643609207))
                    .Items.Add(StringTable2.chy(643609176))
                    .Items.Add(StringTable2.chy(643797799))
                    .Items.Add(StringTable2.chy(643609158))
                    .Items.Add(StringTable2.chy(643609142))
                    .Enabled = True
                End If
                ' A new profile has standort_lage 3, which selects the third entry.
                .SelectedIndex = CurrentProfile.standort_lage - 1
            End With

            With .GetCodeComboBox()
                If .Items.Count = 0 Then
                    .Enabled = False
                    .Items.Add(StringTable2.chy(643609117))
                    .Items.Add(StringTable2.chy(643609099))
                    .Items.Add(StringTable2.chy(643797799))
                    .Items.Add(StringTable2.chy(643609338))
                    .Items.Add(StringTable2.chy(643609321))
                    .Enabled = True
                End If
                ' If ww_zapfprofil is still 0, SelectedIndex becomes −1 and nothing is selected. A
                ' new profile has ww_zapfprofil_auto set, so the automatic step later selects the
                ' third entry.
                .SelectedIndex = CurrentProfile.ww_zapfprofil - 1
            End With

            .GetExtraCheckBox().Checked = CurrentProfile.ww_zapfprofil_auto
            .GetThirdCheckBox().Checked = CurrentProfile.zirkulation
            .GetSecondCheckBox().Checked = CurrentProfile.zirkulation_auto

            .TemperatureBox().Text = Format(CurrentProfile.HotWaterOccupants, StringTable2.chy(643499731))
            .CoolingCheck().Checked = CurrentProfile.wwbewohner_auto

            .DensityBox().Text = Format(CurrentProfile.wohnflaeche, StringTable2.chy(643499731))
            .ResultBox().Text = Format(CurrentProfile.RoomHeight, StringTable2.chy(643499731))
            .HeatingCheck().Checked = CurrentProfile.raumhoehe_auto

            .WattBox().Text = Format(CurrentProfile.heizungbedarf, StringTable2.chy(643530951))
            .AreaBox().Text = Format(CurrentProfile.WaterDemand, StringTable2.chy(643530951))
            .SunBox().Text = Format(CurrentProfile.kaeltebedarf, StringTable2.chy(643530951))

            ' Each pair of radio buttons reflects an auto flag: SunRadio or SummerRadio for
            ' automatic, ShadeRadio or WinterRadio for manual.
            Select Case CurrentProfile.heizungbedarf_auto
                Case True
                    .SunRadio().Checked = True
                Case False
                    .ShadeRadio().Checked = True
            End Select

            ' A manual entry panel is enabled only when its manual radio button is checked, and
            ' ReadFormIntoProfile repeats this rule.
            .GetAutoPanel().Enabled = .ShadeRadio().Checked
            .ShadeCheck().Checked = CurrentProfile.heizungbedarf_details_auto
            .HelpLink().Enabled = Not (.ShadeCheck().Checked)

            Select Case CurrentProfile.wwbedarf_auto
                Case True
                    .SummerRadio().Checked = True
                Case False
                    .WinterRadio().Checked = True
            End Select

            .GetManualPanel().Enabled = .WinterRadio().Checked
            .InsulatedCheck().Checked = CurrentProfile.wwbedarf_details_auto
            .AreaLink().Enabled = Not (.InsulatedCheck().Checked)

            Select Case CurrentProfile.kaeltebedarf_auswahl
                Case 1
                    .GetSecondModeRadio().Checked = True
                Case 2
                    .GetModeRadioButton().Checked = True
                Case 3
                    .GetManualRadioButton().Checked = True
            End Select

            .GetContentPanel().Enabled = .GetModeRadioButton().Checked
            .GetEnableCheckBox().Checked = CurrentProfile.kaeltebedarf_details_auto

            .GetHelpLink().Enabled = Not (.GetEnableCheckBox().Checked)

            ' Puts the edited list position, 0 for a new profile, into a label on the editor.
            .GetPriceLabel().Text = index

            .GetFlagCheckBox().Checked = True

            ' With the flag now set, this fills all automatic values before the dialog is shown.
            ReadFormIntoProfile()

            HeatingActions.BuildHeatingSummary()
            WarmwasserDialog.UpdateWarmwasserLabel()

            ' ShowDialog is modal, so this call returns only after the editor closes.
            .ShowDialog()

        End With

    End Sub

#End Region

#Region "automatikrechenfelder"


    ''' <summary>
    ''' Recomputes the automatic fields of CurrentProfile from the current editor controls. It then
    ''' writes the results into result labels and enables or disables the manual fields. Every block
    ''' reads the controls again on its own rather than trusting values set by earlier blocks.
    ''' </summary>
    Public Sub ReadFormIntoProfile()

        Dim hasArea As Integer

        With ApplicationHost.GetForms().FWaermeSynth()

            ' The flag is cleared for the duration of the run and set again at the end. Control
            ' changes made here therefore cannot start a nested recomputation through this method.
            If .GetFlagCheckBox().Checked = False Then Exit Sub

            .GetFlagCheckBox().Checked = False

            ' Branche Gebäudeart

            If Not (.ShadeCheck().Checked = False) Then

                ' When the first details auto box is checked, sector and building type are read
                ' back from the combos, and HeatingActions.ResetHeatingDefaults is called.
                CurrentProfile.branche = ApplicationHost.GetForms().FWaermeSynth().GetValueCombo().SelectedIndex + 1

                Select Case CurrentProfile.branche
                    Case 2, 4
                        CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1 + DemandCalculator.ActiveBuildingCount
                    Case Else
                        CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1
                End Select

                HeatingActions.ResetHeatingDefaults()

            End If

            ' Temperaturen

            If .InsulatedCheck().Checked = True Then

                ' When the second details auto box is checked, WarmwasserDialog resets its
                ' temperature values.
                WarmwasserDialog.ResetWarmwasserTemp()

            End If

            ' Raumhöhe

            If .HeatingCheck().Checked = True Then

                ' Automatic room height is the fixed value 2.5.
                .ResultBox().Text = 2.5

            End If

            ' Anzahl WW Bewohner

            If .CoolingCheck().Checked = True Then

                ' Automatic occupant count comes from the area through CalcOccupantCount. A
                ' non-numeric area blanks the occupant box, and that blocks the later calculations
                ' that test it with IsNumeric.
                If IsNumeric(.DensityBox().Text) = True Then

                    ' The text is converted to Double implicitly; the IsNumeric test above keeps
                    ' the conversion from failing.
                    CurrentProfile.wohnflaeche = .DensityBox().Text

                    .TemperatureBox().Text = CalcOccupantCount(CurrentProfile.wohnflaeche)

                Else

                    .TemperatureBox().Text = String.Empty

                End If

            End If

            ' Zapfprofil Auto

            If .GetExtraCheckBox().Checked = True Then

                ' Automatic draw profile always selects the third of the five entries, which is
                ' ww_zapfprofil 3 (a volume of 40 in CalcHeatingEnergy).
                .GetCodeComboBox().SelectedIndex = 2

            End If

            ' Zirkulation Auto

            If .GetSecondCheckBox().Checked = True Then

                ' Automatic circulation needs a numeric area. It re-reads sector and building
                ' type, then sets the circulation box from IsLargeBuilding.
                If IsNumeric(.DensityBox().Text) = True Then

                    CurrentProfile.wohnflaeche = .DensityBox().Text

                    CurrentProfile.branche = ApplicationHost.GetForms().FWaermeSynth().GetValueCombo().SelectedIndex + 1

                    Select Case CurrentProfile.branche
                        Case 2, 4
                            CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1 + DemandCalculator.ActiveBuildingCount
                        Case Else
                            CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1
                    End Select

                    .GetThirdCheckBox().Checked = IsLargeBuilding(CurrentProfile.wohnflaeche, CurrentProfile.gebaeudeart)

                End If

            End If

            ' Aufrufen Heizbedarf

            If .SunRadio().Checked = True Then

                ' Computes the value shown in SeasonLabel, which SaveProfileFromForm stores as
                ' heizungbedarf. It needs a numeric area, a numeric occupant count and a non-empty
                ' status label, which means the postal lookup succeeded. Otherwise the label is
                ' blanked.
                If IsNumeric(.DensityBox().Text) = True And IsNumeric(.TemperatureBox().Text) = True And .GetStatusOneLabel().Text <> String.Empty Then

                    CurrentProfile.wohnflaeche = .DensityBox().Text
                    CurrentProfile.HotWaterOccupants = .TemperatureBox().Text

                    CurrentProfile.standort_lage = ApplicationHost.GetForms().FWaermeSynth().ProductComboBox().SelectedIndex + 1

                    CurrentProfile.branche = ApplicationHost.GetForms().FWaermeSynth().GetValueCombo().SelectedIndex + 1

                    Select Case CurrentProfile.branche
                        Case 2, 4
                            CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1 + DemandCalculator.ActiveBuildingCount
                        Case Else
                            CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1
                    End Select

                    ' CInt rounds the occupant count to the nearest integer, so 2.5 becomes 2 and
                    ' 3.5 becomes 4. The building type supplies SecondaryFactor as the specific
                    ' demand.
                    .SeasonLabel().Text = Format(CalcWaterHeatDemand(CurrentProfile.wohnflaeche, DemandCalculator.BuildingTypes(CurrentProfile.gebaeudeart).SecondaryFactor, CInt(CurrentProfile.HotWaterOccupants), CurrentProfile.standort_lage, CurrentProfile.wetterstation), StringTable2.chy(643530951))

                Else

                    .SeasonLabel().Text = String.Empty

                End If

            End If

            ' Computes the value shown in WinterLabel, which is stored as WaterDemand. It needs a
            ' numeric area and a numeric occupant count.
            If .SummerRadio().Checked = True Then

                If IsNumeric(.DensityBox().Text) = True And IsNumeric(.TemperatureBox().Text) = True Then

                    CurrentProfile.wohnflaeche = .DensityBox().Text
                    Select Case CurrentProfile.branche
                        Case 2, 4
                            CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1 + DemandCalculator.ActiveBuildingCount
                        Case Else
                            CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1
                    End Select

                    CurrentProfile.HotWaterOccupants = .TemperatureBox().Text
                    CurrentProfile.ww_zapfprofil = ApplicationHost.GetForms().FWaermeSynth().GetCodeComboBox().SelectedIndex + 1
                    CurrentProfile.zirkulation = .GetThirdCheckBox().Checked

                    ' Sectors above 4 get no automatic value here. The manual radio is forced on
                    ' and the manual box is cleared, so that field must be entered by hand.
                    If CurrentProfile.branche > 4 Then

                        ApplicationHost.GetForms().FWaermeSynth().WinterRadio().Checked = True
                        ApplicationHost.GetForms().FWaermeSynth().AreaBox().Text = String.Empty

                    Else

                        .WinterLabel().Text = Format(CalcHeatingEnergy(CurrentProfile.gebaeudeart, CurrentProfile.wohnflaeche, CInt(CurrentProfile.HotWaterOccupants), CurrentProfile.ww_zapfprofil, CurrentProfile.zirkulation, CurrentProfile.ww_detail_ww_temp), StringTable2.chy(643530951))

                    End If

                Else

                    .WinterLabel().Text = String.Empty

                End If

            End If

            ' Aufrufen Kältebedarf

            If .GetSecondModeRadio().Checked = True Then

                ' The single-line Else binds to the inner If. So hasArea becomes 1 only for
                ' numeric text above zero, and non-numeric text leaves it at its initial 0.
                If IsNumeric(.DensityBox().Text) = True Then If .DensityBox().Text > 0 Then hasArea = 1 Else hasArea = 0

                ' The automatic cooling value needs a positive area, numeric occupant and room
                ' height fields, and a successful postal lookup. The positive area matters because
                ' CalcAnnualHeatDemand divides by area / 41.
                If hasArea = 1 And IsNumeric(.TemperatureBox().Text) = True And IsNumeric(.ResultBox().Text) = True And .GetStatusOneLabel().Text <> String.Empty Then

                    CurrentProfile.wohnflaeche = .DensityBox().Text
                    CurrentProfile.RoomHeight = .ResultBox().Text

                    CurrentProfile.branche = ApplicationHost.GetForms().FWaermeSynth().GetValueCombo().SelectedIndex + 1
                    CurrentProfile.standortplz = ApplicationHost.GetForms().FWaermeSynth().ConsumptionBox().Text

                    Select Case CurrentProfile.branche
                        Case 2, 4
                            CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1 + DemandCalculator.ActiveBuildingCount
                        Case Else
                            CurrentProfile.gebaeudeart = ApplicationHost.GetForms().FWaermeSynth().MethodCombo().SelectedIndex + 1
                    End Select

                    CurrentProfile.HotWaterOccupants = .TemperatureBox().Text

                    ' The result goes to SunCircuitLabel, which SaveProfileFromForm stores as
                    ' kaeltebedarf.
                    .SunCircuitLabel().Text = Format(CalcAnnualHeatDemand(CurrentProfile.gebaeudeart, CurrentProfile.wohnflaeche, CurrentProfile.RoomHeight, CInt(CurrentProfile.HotWaterOccupants), CurrentProfile.kaelte_detail_kaelte_temp, CurrentProfile.wetterstation, CurrentProfile.standortplz), StringTable2.chy(643530951))

                Else

                    .SunCircuitLabel().Text = String.Empty

                End If

            End If

            ' Enablingverarbeitung

            .ResultBox().Enabled = Not (.HeatingCheck().Checked)
            ' Each auto checkbox disables the control it fills automatically, and each manual
            ' radio enables its panel. The dialog therefore ends in a state consistent with the
            ' flags, whatever the blocks above did.
            .TemperatureBox().Enabled = Not (.CoolingCheck().Checked)
            .GetCodeComboBox().Enabled = Not (.GetExtraCheckBox().Checked)
            .GetAutoPanel().Enabled = .ShadeRadio().Checked
            .GetManualPanel().Enabled = .WinterRadio().Checked
            .GetContentPanel().Enabled = .GetModeRadioButton().Checked
            .HelpLink().Enabled = Not (.ShadeCheck().Checked)
            .AreaLink().Enabled = Not (.InsulatedCheck().Checked)
            .GetHelpLink().Enabled = Not (.GetEnableCheckBox().Checked)
            .GetThirdCheckBox().Enabled = Not (.GetSecondCheckBox().Checked)

            ' The sector is re-read here, so the automatic choice for WaterDemand is offered only
            ' for sectors 1 to 4.
            CurrentProfile.branche = ApplicationHost.GetForms().FWaermeSynth().GetValueCombo().SelectedIndex + 1

            If CurrentProfile.branche > 4 Then

                ApplicationHost.GetForms().FWaermeSynth().SummerRadio().Enabled = False

            Else

                ApplicationHost.GetForms().FWaermeSynth().SummerRadio().Enabled = True

            End If

            ' Setting the flag again allows the next change to trigger a recomputation.
            .GetFlagCheckBox().Checked = True

        End With

    End Sub
    ''' <summary>
    ''' Returns True only for building types 3, 4 or 5 with more than 160 of area. Examples: type 4
    ''' with 180 gives True, type 4 with exactly 160 gives False, and type 6 gives False at any
    ''' area.
    ''' </summary>
    Public Function IsLargeBuilding(ByVal area As Double, ByVal buildingType As Integer) As Boolean

        If buildingType > 2 And buildingType < 6 And area > 160 Then Return True Else Return False

    End Function
    ''' <summary>
    ''' One occupant per full 41 of area, with a minimum of 1.
    ''' </summary>
    Public Function CalcOccupantCount(ByVal area As Double) As Integer

        Dim occupants As Integer

        ' Floor then Max. Area 100 gives 100 / 41 = 2.44, floor 2, result 2. Area 30 gives 0.73,
        ' floor 0, raised to 1.
        occupants = System.Math.Max(System.Math.Floor(area / 41), 1)

        Return occupants

    End Function


    ''' <summary>
    ''' Picks a region from the postal code and loads the hourly series of the matching climate
    ''' zone. It then sums the weighted hours above the building type's threshold and multiplies
    ''' them by a building factor. The weatherStation argument is not read.
    ''' </summary>
    Public Function CalcAnnualHeatDemand(ByVal buildingType As Integer, ByVal area As Double, ByVal ceilingHeight As Double, ByVal occupants As Integer, ByVal coolingTemp As Double, ByVal weatherStation As Integer, ByVal postalCode As String) As Double

        Dim region As Integer
        Dim loadHours As Double
        Dim factor As Double
        Dim areaPerPerson As Double
        Dim postalIndex As Integer
        Dim zone As Integer
        Dim hour As Integer
        Dim climateGroup As Integer
        Dim hourlyValues(8760) As Double

        ' Postal codes and climate zones are loaded lazily, only when their counts are still zero.
        If DemandCalculator.PostalCodeCount = 0 Then DemandCalculator.LoadPostalCodes()

        ' Standortbestimmung

        For postalIndex = 1 To DemandCalculator.PostalCodeCount

            ' Compares only the first two characters. The last matching entry wins, and with no
            ' match region stays 0.
            If DemandCalculator.PostalCodes(postalIndex).PostalPrefix = Left(postalCode, 2) Then region = DemandCalculator.PostalCodes(postalIndex).RegionCode

        Next

        ' Wetterstationbestimmung

        climateGroup = 0

        ' Only zones with Season equal to climateGroup (0) are taken. If several match, each loads
        ' its profile in turn and the last load remains in HourlyLoads.
        If DemandCalculator.ClimateZoneCount = 0 Then DemandCalculator.LoadClimateZones()

        For zone = 1 To DemandCalculator.ClimateZoneCount

            If DemandCalculator.ClimateZones(zone).RegionCodeValue = region And DemandCalculator.ClimateZones(zone).Season = climateGroup Then

                DemandCalculator.LoadLoadProfile(DemandCalculator.ClimateZones(zone).LoadProfileId)

            End If

        Next

        ' Stunden oberhalb der Grenztemperatur gewichtet aufsummieren

        For hour = 1 To 8760

            ' Reads all 8760 hourly values into a local array that starts at index 1; slot 0 is
            ' never used.
            hourlyValues(hour) = DemandCalculator.HourlyLoads(hour).Load

            ' Each hour above the threshold T adds (value − T) / (35 − T). Example: T 22 and a
            ' value of 28.5 add 6.5 / 13 = 0.5, and a value at 35 adds a full 1.
            If hourlyValues(hour) > DemandCalculator.BuildingTypes(buildingType).CoolingThreshold Then loadHours = loadHours + ((hourlyValues(hour) - DemandCalculator.BuildingTypes(buildingType).CoolingThreshold) / (35 - DemandCalculator.BuildingTypes(buildingType).CoolingThreshold))

        Next

        ' Spezifischer Faktor

        factor = 30
        ' Factor = 30 + 2 × (BuildingTypeCount − type) + 10 × occupants / (3 × area / 41) + 0.5 ×
        ' (type − 1) twice, all times area × height / 1000. Example: 10 types, type 3, area 123, 3
        ' occupants, height 2.5 gives 49.33 × 0.3075 ≈ 15.17 per weighted hour.
        factor = factor + 2 * (DemandCalculator.BuildingTypeCount - buildingType)
        areaPerPerson = area / 41
        factor = factor + (10 * occupants) / (areaPerPerson * 3)
        factor = factor + 0.5 * (buildingType - 1)
        factor = factor + 0.5 * (buildingType - 1)
        factor = factor * area * ceilingHeight / 1000

        ' Berechnung resultierender Wert

        Return factor * loadHours

    End Function


    ''' <summary>
    ''' Returns a base draw energy for the occupants plus an optional circulation term based on
    ''' area. Both are accumulated in an Integer, so each assignment rounds to a whole number.
    ''' </summary>
    Public Function CalcHeatingEnergy(ByVal buildingType As Integer, ByVal area As Double, ByVal occupants As Integer, ByVal profile As Integer, ByVal circulation As Boolean, ByVal waterTemp As Double) As Double

        Dim vt As Integer
        Dim energy As Integer

        ' Temperaturen

        Select Case profile
            ' The draw profile picks a daily volume, and the base is 1.163 × (waterTemp − 10) ×
            ' volume / 1000 × occupants × 365. Example: 60 degrees, profile 3 (40) and 3 occupants
            ' give 1.163 × 50 × 40 / 1000 × 3 × 365 ≈ 2546.97, stored as 2547.
            Case 1
                vt = 30
            Case 2
                vt = 35
            Case 3
                vt = 40
            Case 4
                vt = 45
            Case 5
                vt = 50
        End Select

        '1.163 Wh/l => Temperaturdifferenz

        energy = 1.163 * (waterTemp - 10) * vt / 1000 * occupants * 365

        ' Zirkulation

        If circulation = True Then

            ' Circulation adds PeakFactor × (58 ± |area − 58|^0.9), with plus above 58 and minus
            ' at or below it, so both branches meet at 58. Example: area 100 gives 58 + 42^0.9 ≈
            ' 86.9 times PeakFactor.
            If area > 58 Then

                energy = energy + (DemandCalculator.BuildingTypes(buildingType).PeakFactor * (58 + ((area - 58) ^ 0.9)))

            Else

                energy = energy + (DemandCalculator.BuildingTypes(buildingType).PeakFactor * (58 - (System.Math.Abs(area - 58) ^ 0.9)))

            End If

        End If


        ' The Integer total is widened back to Double for the caller.
        Return energy

    End Function
    ''' <summary>
    ''' Scales area by a specific demand and corrects it for occupants per area. It then averages a
    ''' location factor with a weather station correction.
    ''' </summary>
    Public Function CalcWaterHeatDemand(ByVal area As Double, ByVal specificDemand As Double, ByVal occupants As Integer, ByVal location As Integer, ByVal weatherStation As Integer) As Double

        Dim demand As Double
        Dim areaPerPerson As Double
        Dim reduction As Double
        Dim locationFactor As Double
        Dim climateFactor As Double
        Dim combinedFactor As Double

        ' (Brutto)Grundlast bestimmen

        demand = area * specificDemand
        ' The occupant correction is (occupants − area / 41) × 100. More occupants than the area
        ' suggests lower the demand, and fewer raise it.
        areaPerPerson = area / 41
        reduction = (occupants - areaPerPerson) * 0.1 * 1000
        ' The result never falls below 10% of the uncorrected demand. Example: area 123 at 100
        ' gives 12300; 5 occupants give a reduction of (5 − 3) × 100 = 200, so the demand is
        ' 12100.
        demand = System.Math.Max(demand - reduction, demand * 0.1)

        ' Lagebeiwert

        locationFactor = 0.9 + (location * 0.02)

        ' Standortkorrektur

        climateFactor = (DatabaseLoader.AverageMonthly + 20) / (DatabaseLoader.MonthlyRecords(weatherStation).Average + 20)

        ' Resultierender Faktor

        combinedFactor = (locationFactor + climateFactor) / 2

        ' Resultierender Bedarf

        demand = demand * combinedFactor
        ' Continuing the example: location 3 gives 0.96, and a station whose Average equals
        ' DatabaseLoader.AverageMonthly gives 1.0. The factor is (0.96 + 1.0) / 2 = 0.98, so the
        ' result is 12100 × 0.98 = 11858.
        Return demand

    End Function

#End Region

    ''' <summary>
    ''' Returns the message for the first failing check, in a fixed order, or an empty string when
    ''' all pass. The order is: postal lookup, area, room height, occupants, then the three manual
    ''' demand fields.
    ''' </summary>
    Public Function ValidateInput() As String

        With ApplicationHost.GetForms().FWaermeSynth()

            ' An empty status label means LookupPostalCode found no match for the entered code.
            If .GetStatusOneLabel().Text = String.Empty Then

                ValidateInput = StringResources.dnr(FormTextLoader.StepCounter)
                Exit Function

            End If

            If IsNumeric(.DensityBox().Text) = False Then

                ' The message embeds the area label caption without its last character; the
                ' captions in the later checks are used whole.
                ValidateInput = StringTable2.chy(643609307) + Left(.NoteLabel().Text, Len(.NoteLabel().Text) - 1) + StringTable2.chy(643609265)
                Exit Function

            End If

            ' Room height and occupant count are checked only when their auto boxes are off, since
            ' otherwise they are filled automatically.
            If .HeatingCheck().Checked = False And IsNumeric(.ResultBox().Text) = False Then

                ValidateInput = StringTable2.chy(643609307) + Left(.ValueLabel().Text, Len(.ValueLabel().Text) - 1) + StringTable2.chy(643609265)
                Exit Function

            End If

            If .CoolingCheck().Checked = False And IsNumeric(.TemperatureBox().Text) = False Then

                ValidateInput = StringTable2.chy(643609307) + Left(.GetNoteLabel().Text, Len(.GetNoteLabel().Text)) + StringTable2.chy(643609265)
                Exit Function

            End If

            ' Each manual demand box is checked only when its manual radio is selected.
            If .ShadeRadio().Checked = True And IsNumeric(.WattBox().Text) = False Then

                ValidateInput = StringTable2.chy(643609307) + Left(.ConstructionGroup().Text, Len(.ConstructionGroup().Text)) + StringTable2.chy(643609265)
                Exit Function

            End If

            If .WinterRadio().Checked = True And IsNumeric(.AreaBox().Text) = False Then

                ValidateInput = StringTable2.chy(643609307) + Left(.ClimateGroup().Text, Len(.ClimateGroup().Text)) + StringTable2.chy(643609265)
                Exit Function

            End If

            If .GetModeRadioButton().Checked = True And IsNumeric(.SunBox().Text) = False Then

                ValidateInput = StringTable2.chy(643609307) + Left(.SunGroup().Text, Len(.SunGroup().Text)) + StringTable2.chy(643609265)
                Exit Function

            End If

            ValidateInput = String.Empty

        End With

    End Function
    ''' <summary>
    ''' Copies every editor control into CurrentProfile. With checkInput True it first validates,
    ''' and on success it replaces the stored list and starts the demand calculation. With False it
    ''' only updates CurrentProfile.
    ''' </summary>
    Public Sub SaveProfileFromForm(ByVal checkInput As Boolean)

        With ApplicationHost.GetForms().FWaermeSynth()

            If checkInput = True Then

                Dim message As String = ValidateInput()

                ' A failed validation shows the message and returns before CurrentProfile is
                ' changed.
                If message <> String.Empty Then

                    MsgBox(message, MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)
                    Exit Sub

                End If

            End If

            CurrentProfile.bezeichnung = .InputBox().Text
            CurrentProfile.branche = .GetValueCombo().SelectedIndex + 1
            CurrentProfile.standortplz = .ConsumptionBox().Text
            ' The weather station is taken from the station combo position, which LookupPostalCode
            ' pre-selects. A manual change in that combo therefore takes precedence.
            CurrentProfile.wetterstation = .ProfileCombo().SelectedIndex + 1
            Select Case CurrentProfile.branche
                Case 2, 4
                    CurrentProfile.gebaeudeart = .MethodCombo().SelectedIndex + 1 + DemandCalculator.ActiveBuildingCount
                Case Else
                    CurrentProfile.gebaeudeart = .MethodCombo().SelectedIndex + 1
            End Select
            ' These texts are converted implicitly, so non-numeric text makes the assignment
            ' throw. ValidateInput checks the manual fields only when validation is requested.
            CurrentProfile.HotWaterOccupants = .TemperatureBox().Text
            CurrentProfile.wwbewohner_auto = .CoolingCheck().Checked
            CurrentProfile.wohnflaeche = .DensityBox().Text
            CurrentProfile.RoomHeight = .ResultBox().Text
            CurrentProfile.raumhoehe_auto = .HeatingCheck().Checked
            CurrentProfile.heizungbedarf = .SeasonLabel().Text
            CurrentProfile.WaterDemand = .WinterLabel().Text
            CurrentProfile.kaeltebedarf = .SunCircuitLabel().Text
            CurrentProfile.heizungbedarf_auto = .SunRadio().Checked
            CurrentProfile.wwbedarf_auto = .SummerRadio().Checked
            ' The checks run in order, so if more than one radio were checked the last one would
            ' win. Radio buttons in one group normally leave exactly one checked.
            If .GetSecondModeRadio().Checked = True Then CurrentProfile.kaeltebedarf_auswahl = 1
            If .GetModeRadioButton().Checked = True Then CurrentProfile.kaeltebedarf_auswahl = 2
            If .GetManualRadioButton().Checked = True Then CurrentProfile.kaeltebedarf_auswahl = 3
            CurrentProfile.heizungbedarf_details_auto = .ShadeCheck().Checked
            CurrentProfile.wwbedarf_details_auto = .InsulatedCheck().Checked
            CurrentProfile.kaeltebedarf_details_auto = .GetEnableCheckBox().Checked

            CurrentProfile.standort_lage = .ProductComboBox().SelectedIndex + 1
            CurrentProfile.ww_zapfprofil = .GetCodeComboBox().SelectedIndex + 1
            CurrentProfile.ww_zapfprofil_auto = .GetExtraCheckBox().Checked
            CurrentProfile.zirkulation = .GetThirdCheckBox().Checked
            CurrentProfile.zirkulation_auto = .GetSecondCheckBox().Checked

            ' Three temperature details come from the selected building type, and the cooling
            ' temperature is fixed at 18.
            CurrentProfile.heiz_detail_ht_temp = DemandCalculator.BuildingTypes(CurrentProfile.gebaeudeart).SummerFactor
            CurrentProfile.heiz_detail_mt_temp = DemandCalculator.BuildingTypes(CurrentProfile.gebaeudeart).WinterFactor
            CurrentProfile.heiz_detail_nt_temp = DemandCalculator.BuildingTypes(CurrentProfile.gebaeudeart).TransitionFactor
            CurrentProfile.kaelte_detail_kaelte_temp = 18

        End With


        ' ReDim without Preserve discards every earlier entry, so after a validated save the list
        ' holds exactly this one profile at slot 1. CalculateBuildingDemand(1) then works on that
        ' entry before the editor is hidden.
        If checkInput = True Then

            MLastgangimport._loadIndex = 1
            ReDim MLastgangimport._loadProfiles(MLastgangimport._loadIndex)

            MLastgangimport._loadProfiles(1) = CType(Utilities.DeepClone(CurrentProfile), waermelastgangtyp)
            DemandCalculator.CalculateBuildingDemand(1)

            ApplicationHost.GetForms().FWaermeSynth().Hide()

        End If

    End Sub


    ''' <summary>
    ''' Writes a text summary of stored profile 1 into the main form's info label and sets up the
    ''' three series checkboxes and the chart from its totals. With an empty list it shows only a
    ''' fixed text.
    ''' </summary>
    Public Sub ShowProfileSummary()

        Dim summaryText As String = String.Empty
        Dim index As Integer = 1

        Select Case MLastgangimport._loadIndex

            Case 0

                summaryText = StringTable2.chy(643609258)
                ApplicationHost.GetForms().Hauptform().InfoLinkLabel().Text = summaryText

            Case Else

                With MLastgangimport._loadProfiles(index)

                    ' The city comes from a separate database query; an invalid or unknown postal
                    ' code leaves that part empty.
                    summaryText = summaryText + .bezeichnung + StringTable2.chy(643609951) + .standortplz + StringTable2.chy(643529776) + GetCityByPostalCode(.standortplz)
                    summaryText += StringTable2.chy(643533007)
                    summaryText += StringTable.TextTable424(FormTextLoader.StepCounter) + StringTable2.chy(643507085) + DatabaseLoader.Profiles(.branche)._labels(FormTextLoader.StepCounter)
                    summaryText += StringTable2.chy(643553676)

                    ' Existing buildings show the language-dependent Codes text and new buildings
                    ' the Description. This follows the same rule as FillBuildingTypes.
                    Select Case .IsNewBuilding

                        Case False

                            summaryText += StringTable.TextTable425(FormTextLoader.StepCounter) + StringTable2.chy(643507085) + DemandCalculator.BuildingTypes(.gebaeudeart).Codes(FormTextLoader.StepCounter)

                        Case True

                            summaryText += StringTable2.chy(643609936) + DemandCalculator.BuildingTypes(.gebaeudeart).Description

                    End Select

                    summaryText += StringTable2.chy(643553676)
                    summaryText += StringTable2.chy(643609920) + Format(.wohnflaeche, StringTable2.chy(643490148)) + StringTable2.chy(643609892)
                    summaryText += StringTable2.chy(643553676)
                    summaryText += StringTable2.chy(643609886) + Format(.HotWaterOccupants, StringTable2.chy(643490148))

                    ' An extra marker follows each value whose auto flag is set. For cooling the
                    ' marker appears only when the selection is 1.
                    If .wwbewohner_auto = True Then

                        summaryText += StringTable2.chy(643609862)

                    End If

                    summaryText += StringTable2.chy(643553676)
                    summaryText += StringTable.TextTable426(FormTextLoader.StepCounter) + StringTable2.chy(643507085) + Format(.heizungbedarf, StringTable2.chy(643600873))

                    If .heizungbedarf_auto = True Then

                        summaryText += StringTable2.chy(643609862)

                    End If

                    summaryText += StringTable2.chy(643553676)

                    summaryText += StringTable.TextTable427(FormTextLoader.StepCounter) + StringTable2.chy(643507085) + Format(.WaterDemand, StringTable2.chy(643600873))

                    If .wwbedarf_auto = True Then

                        summaryText += StringTable2.chy(643609862)

                    End If

                    summaryText += StringTable2.chy(643553676)

                    summaryText += StringTable.TextTable397(FormTextLoader.StepCounter) + StringTable2.chy(643507085) + Format(.kaeltebedarf, StringTable2.chy(643600873))

                    If .kaeltebedarf_auswahl = 1 Then

                        summaryText += StringTable2.chy(643609862)

                    End If

                End With

                ApplicationHost.GetForms().Hauptform().InfoLinkLabel().Text = summaryText

                ' Each series checkbox is disabled while it changes. It is shown and checked only
                ' when its total is above zero; otherwise it is hidden and its Checked state is
                ' left as it was.
                ApplicationHost.GetForms().Hauptform().OptionCheckBox().Enabled = False

                If MLastgangimport._loadProfiles(index).heizungbedarf > 0 Then

                    ApplicationHost.GetForms().Hauptform().OptionCheckBox().Visible = True

                    ApplicationHost.GetForms().Hauptform().OptionCheckBox().Checked = True

                Else

                    ApplicationHost.GetForms().Hauptform().OptionCheckBox().Visible = False

                End If

                ApplicationHost.GetForms().Hauptform().OptionCheckBox().Enabled = True

                ApplicationHost.GetForms().Hauptform().checkBox4().Enabled = False

                If MLastgangimport._loadProfiles(index).WaterDemand > 0 Then

                    ApplicationHost.GetForms().Hauptform().checkBox4().Visible = True

                    ApplicationHost.GetForms().Hauptform().checkBox4().Checked = True

                Else

                    ApplicationHost.GetForms().Hauptform().checkBox4().Visible = False

                End If

                ApplicationHost.GetForms().Hauptform().checkBox4().Enabled = True

                ApplicationHost.GetForms().Hauptform().FirstCheckBox().Enabled = False

                If MLastgangimport._loadProfiles(index).kaeltebedarf > 0 Then

                    ApplicationHost.GetForms().Hauptform().FirstCheckBox().Visible = True

                    ApplicationHost.GetForms().Hauptform().FirstCheckBox().Checked = True

                Else

                    ApplicationHost.GetForms().Hauptform().FirstCheckBox().Visible = False

                End If

                ApplicationHost.GetForms().Hauptform().FirstCheckBox().Enabled = True


                ApplicationHost.GetForms().Hauptform().ChkSimpleView().Enabled = False

                ' The simple view option is shown only when at least one series checkbox is
                ' checked.
                If ApplicationHost.GetForms().Hauptform().OptionCheckBox().Checked Or ApplicationHost.GetForms().Hauptform().checkBox4().Checked Or ApplicationHost.GetForms().Hauptform().FirstCheckBox().Checked Then

                    ApplicationHost.GetForms().Hauptform().ChkSimpleView().Visible = True

                Else

                    ApplicationHost.GetForms().Hauptform().ChkSimpleView().Visible = False

                End If

                ApplicationHost.GetForms().Hauptform().ChkSimpleView().Enabled = True

                ' The chart receives the inverse of the simple view box and the three series
                ' checkboxes.
                ChartRenderer.ConfigureLineChart(Not (ApplicationHost.GetForms().Hauptform().ChkSimpleView().Checked), ApplicationHost.GetForms().Hauptform().OptionCheckBox().Checked, ApplicationHost.GetForms().Hauptform().checkBox4().Checked, ApplicationHost.GetForms().Hauptform().FirstCheckBox().Checked, ApplicationHost.GetForms().Hauptform().Chart1())

        End Select

    End Sub

    ''' <summary>
    ''' Fills three identical three-column ListViews from MWaerme.HeatingSumEntries, HotWaterEntries
    ''' and CoolingEntries. Entries 1 to rowCount map to ListView items 0 to rowCount − 1. rowCount
    ''' must not exceed the entries available.
    ''' </summary>
    Public Sub FillLoadListViews(ByVal rowCount As Long)

        Dim position As Integer

        With ApplicationHost.GetForms().Hauptform().SecondaryListView()

            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            .Columns.Add(StringResources.ehf(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.ehg(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.ehh(FormTextLoader.StepCounter))
            .Columns(0).TextAlign = HorizontalAlignment.Right
            .Columns(1).TextAlign = HorizontalAlignment.Center
            .Columns(2).TextAlign = HorizontalAlignment.Center

            ' Rows are added only when the first entry's value is above zero; otherwise only the
            ' column headers remain.
            If MWaerme.HeatingSumEntries(1).wert > 0 Then

                For position = 1 To rowCount

                    .Items.Add(Format(MWaerme.HeatingSumEntries(position).wert, StringTable2.chy(643488106)))
                    .Items(position - 1).SubItems.Add(MWaerme.HeatingSumEntries(position).datum)
                    .Items(position - 1).SubItems.Add(MWaerme.HeatingSumEntries(position).zeit(StringTable.TableVersion))

                Next

            End If

            ' A column width of −2 tells the ListView to size the column automatically.
            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(2).Width = -2

        End With

        With ApplicationHost.GetForms().Hauptform().ListView9()

            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            .Columns.Add(StringResources.ehf(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.ehg(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.ehh(FormTextLoader.StepCounter))
            .Columns(0).TextAlign = HorizontalAlignment.Right
            .Columns(1).TextAlign = HorizontalAlignment.Center
            .Columns(2).TextAlign = HorizontalAlignment.Center

            If MWaerme.HotWaterEntries(1).wert > 0 Then

                For position = 1 To rowCount

                    .Items.Add(Format(MWaerme.HotWaterEntries(position).wert, StringTable2.chy(643488106)))
                    .Items(position - 1).SubItems.Add(MWaerme.HotWaterEntries(position).datum)
                    .Items(position - 1).SubItems.Add(MWaerme.HotWaterEntries(position).zeit(StringTable.TableVersion))

                Next

            End If

            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(2).Width = -2

        End With

        With ApplicationHost.GetForms().Hauptform().ListView10()

            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            .Columns.Add(StringResources.ehf(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.ehg(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.ehh(FormTextLoader.StepCounter))
            .Columns(0).TextAlign = HorizontalAlignment.Right
            .Columns(1).TextAlign = HorizontalAlignment.Center
            .Columns(2).TextAlign = HorizontalAlignment.Center

            If MWaerme.CoolingEntries(1).wert > 0 Then

                For position = 1 To rowCount

                    .Items.Add(Format(MWaerme.CoolingEntries(position).wert, StringTable2.chy(643488106)))
                    .Items(position - 1).SubItems.Add(MWaerme.CoolingEntries(position).datum)
                    .Items(position - 1).SubItems.Add(MWaerme.CoolingEntries(position).zeit(StringTable.TableVersion))

                Next

            End If

            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(2).Width = -2

        End With


    End Sub


    ''' <summary>
    ''' Rebuilds the building combo for a sector and sets the captions that differ between existing
    ''' and new buildings. keepAge False derives IsNewBuilding from the sector (above 4 means new),
    ''' and True keeps the profile's value.
    ''' </summary>
    Public Sub FillBuildingTypes(ByVal sector As Integer, ByVal keepAge As Boolean)

        Dim position As Integer


        With ApplicationHost.GetForms().FWaermeSynth()


            If keepAge = False Then

                If sector > 4 Then

                    CurrentProfile.IsNewBuilding = True

                Else

                    CurrentProfile.IsNewBuilding = False

                End If

            End If

            ' Sectors above 4, or any StageIndex above 1, list every building type. Otherwise the
            ' list is filtered by IsDefault per sector.
            If sector > 4 Or DatabaseHelper.StageIndex > 1 Then

                .GetNoteLabel().Text = StringTable2.chy(643610093)
                .MethodCombo().Items.Clear()

                If CurrentProfile.IsNewBuilding = False Then

                    For position = 1 To DemandCalculator.BuildingTypeCount

                        .MethodCombo().Items.Add(DemandCalculator.BuildingTypes(position).Codes(FormTextLoader.StepCounter))

                    Next

                ElseIf CurrentProfile.IsNewBuilding = True Then

                    For position = 1 To DemandCalculator.BuildingTypeCount

                        .MethodCombo().Items.Add(DemandCalculator.BuildingTypes(position).Description)

                    Next

                End If

                .MethodCombo().SelectedIndex = 0

            Else

                .GetNoteLabel().Text = StringTable2.chy(643610071)
                .MethodCombo().Items.Clear()

                Select Case sector

                    ' Sectors 1 and 3 list only the IsDefault types, and sectors 2 and 4 only the
                    ' others. For 2 and 4, other routines map combo positions to gebaeudeart by
                    ' adding ActiveBuildingCount.
                    Case 1, 3

                        For position = 1 To DemandCalculator.BuildingTypeCount

                            If DemandCalculator.BuildingTypes(position).IsDefault = True Then

                                If CurrentProfile.IsNewBuilding = False Then

                                    .MethodCombo().Items.Add(DemandCalculator.BuildingTypes(position).Codes(FormTextLoader.StepCounter))

                                ElseIf CurrentProfile.IsNewBuilding = True Then

                                    .MethodCombo().Items.Add(DemandCalculator.BuildingTypes(position).Description)

                                End If

                            End If

                        Next

                    Case 2, 4

                        For position = 1 To DemandCalculator.BuildingTypeCount

                            If DemandCalculator.BuildingTypes(position).IsDefault = False Then

                                If CurrentProfile.IsNewBuilding = False Then

                                    .MethodCombo().Items.Add(DemandCalculator.BuildingTypes(position).Codes(FormTextLoader.StepCounter))

                                ElseIf CurrentProfile.IsNewBuilding = True Then

                                    .MethodCombo().Items.Add(DemandCalculator.BuildingTypes(position).Description)

                                End If

                            End If

                        Next

                End Select

                ' The first entry is always selected after a rebuild, so the previous choice is
                ' not kept here. ShowProfileDialog reselects the profile's type afterwards.
                .MethodCombo().SelectedIndex = 0

            End If


            ' The button and group captions are switched by IsNewBuilding.
            If CurrentProfile.IsNewBuilding = False Then

                .GetCancelButton().Text = StringTable2.chy(643610041)
                .ChartGroup().Text = StringTable2.chy(643529337)

            ElseIf CurrentProfile.IsNewBuilding = True Then

                .GetCancelButton().Text = StringTable2.chy(643610026)
                .ChartGroup().Text = StringTable2.chy(643610000)

            End If


        End With


    End Sub


    ''' <summary>
    ''' Checks a postal code against the database and, on a match, fills the station and place into
    ''' the editor and CurrentProfile. A wrong length, no match or any exception clears both status
    ''' labels. Callers use the empty status label as the sign that the lookup failed.
    ''' </summary>
    Public Sub LookupPostalCode(ByVal postalCode As String)

        Dim codeLength, stationIndex As Integer
        Dim matchCount As Integer

        Dim labelConnection As System.Data.SQLite.SQLiteConnection
        Dim serverConnection As System.Data.SQLite.SQLiteConnection
        Dim command As System.Data.SQLite.SQLiteCommand
        Dim reader As System.Data.SQLite.SQLiteDataReader

        labelConnection = New System.Data.SQLite.SQLiteConnection
        serverConnection = New System.Data.SQLite.SQLiteConnection
        command = New System.Data.SQLite.SQLiteCommand


        ' The required code length depends on StageIndex. Stages not listed leave codeLength 0, so
        ' every non-empty code fails the length test.
        Select Case DatabaseHelper.StageIndex
            Case 1, 4
                codeLength = 5
            Case 5, 6
                codeLength = 4
            Case 7
                codeLength = 6
        End Select

        If postalCode = String.Empty Or Len(postalCode) <> codeLength Then

            ApplicationHost.GetForms().FWaermeSynth().GetStatusOneLabel().Text = String.Empty
            ApplicationHost.GetForms().FWaermeSynth().GetDurationUnitLabel().Text = String.Empty
            Exit Sub

        End If

        labelConnection.ConnectionString = Utilities2.LabelText
        serverConnection.ConnectionString = Utilities2.ServerAddress

        Try

            ' Stages 4 to 7 query through the ServerAddress connection string, and all others
            ' through LabelText. Only the connection that was opened is used, and both are closed
            ' afterwards.
            Select Case DatabaseHelper.StageIndex
                Case 4, 5, 6, 7
                    serverConnection.Open()
                    command.Connection = serverConnection
                Case Else
                    labelConnection.Open()
                    command.Connection = labelConnection
            End Select

            ' Single quotes are doubled so the code stays inside the SQL string literal built
            ' around it.
            command.CommandText = StringTable2.chy(643497061) + DatabaseHelper.ModeHints(DatabaseHelper.StageIndex) + StringTable2.chy(643472043) + Replace(postalCode, "'", "''") + StringTable2.chy(643501819)

            reader = command.ExecuteReader

            ' The first query returns a match count, and the last row read wins.
            While reader.Read()
                matchCount = reader.GetInt32(0)
            End While

            reader.Close()

            If matchCount > 0 Then

            Else

                ApplicationHost.GetForms().FWaermeSynth().GetStatusOneLabel().Text = String.Empty
                ApplicationHost.GetForms().FWaermeSynth().GetDurationUnitLabel().Text = String.Empty
                labelConnection.Close()
                serverConnection.Close()

                Exit Sub

            End If


            command.CommandText = StringTable2.chy(643472020) + DatabaseHelper.ModeHints(DatabaseHelper.StageIndex) + StringTable2.chy(643472043) + Replace(postalCode, "'", "''") + StringTable2.chy(643501819)

            reader = command.ExecuteReader

            ' If several rows come back, the last one sets wetterstation and the status label
            ' text.
            While reader.Read()

                stationIndex = reader.GetInt32(0)

                CurrentProfile.wetterstation = stationIndex
                ApplicationHost.GetForms().FWaermeSynth().GetStatusOneLabel().Text = reader.GetString(1)

            End While

            reader.Close()

            ApplicationHost.GetForms().FWaermeSynth().GetDurationUnitLabel().Text = DatabaseLoader.MonthlyRecords(stationIndex).Name
            ApplicationHost.GetForms().FWaermeSynth().ProfileCombo().SelectedItem = DatabaseLoader.MonthlyRecords(stationIndex).Name

            ' A successful lookup records the code in FormDataStore, and ShowProfileDialog uses
            ' that as the default for the first new profile.
            FormDataStore.Parameters(0).ProjectName = postalCode

        Catch ex As Exception

            ApplicationHost.GetForms().FWaermeSynth().GetStatusOneLabel().Text = String.Empty
            ApplicationHost.GetForms().FWaermeSynth().GetDurationUnitLabel().Text = String.Empty
            labelConnection.Close()
            serverConnection.Close()

        End Try

        labelConnection.Close()
        serverConnection.Close()


    End Sub

    ''' <summary>
    ''' Same length rules, connection choice and quote escaping as LookupPostalCode, but it only
    ''' returns the first column of the last row read. On a wrong length, no rows or an exception it
    ''' returns an empty string.
    ''' </summary>
    Public Function GetCityByPostalCode(ByVal postalCode As String) As String

        Dim codeLength As Integer

        Dim labelConnection As System.Data.SQLite.SQLiteConnection
        Dim serverConnection As System.Data.SQLite.SQLiteConnection
        Dim command As System.Data.SQLite.SQLiteCommand
        Dim reader As System.Data.SQLite.SQLiteDataReader
        Dim city As String

        city = String.Empty

        labelConnection = New System.Data.SQLite.SQLiteConnection
        serverConnection = New System.Data.SQLite.SQLiteConnection
        command = New System.Data.SQLite.SQLiteCommand

        Select Case DatabaseHelper.StageIndex
            Case 1, 4
                codeLength = 5
            Case 5, 6
                codeLength = 4
            Case 7
                codeLength = 6
        End Select

        If postalCode = String.Empty Or Len(postalCode) <> codeLength Then

            Return String.Empty

        End If

        labelConnection.ConnectionString = Utilities2.LabelText
        serverConnection.ConnectionString = Utilities2.ServerAddress

        Try

            Select Case DatabaseHelper.StageIndex
                Case 4, 5, 6, 7
                    serverConnection.Open()
                    command.Connection = serverConnection
                Case Else
                    labelConnection.Open()
                    command.Connection = labelConnection
            End Select

            command.CommandText = StringTable2.chy(643609717) + DatabaseHelper.ModeHints(DatabaseHelper.StageIndex) + StringTable2.chy(643472043) + Replace(postalCode, "'", "''") + StringTable2.chy(643501819)

            reader = command.ExecuteReader

            While reader.Read()
                city = reader.GetString(0)
            End While

            reader.Close()

        Catch ex As Exception

            labelConnection.Close()
            serverConnection.Close()

        End Try

        labelConnection.Close()
        serverConnection.Close()

        Return city

    End Function


    ''' <summary>
    ''' Refreshes the summary and grid. When profiles exist, it accumulates the hourly loads and
    ''' updates the chart. Unlike ShowProfileSummary, the checkbox tests below read the last stored
    ''' profile, and they only ever set Checked to True.
    ''' </summary>
    Public Sub OpenProfileEditor()

        ShowProfileSummary()
        RefreshProfileRows()

        If MLastgangimport._loadIndex = 0 Then

            Exit Sub

        Else

            ' The hourly loads are accumulated before the chart is configured.
            MWaerme.AccumulateHourlyLoads()

            With ApplicationHost.GetForms().Hauptform()

                .OptionCheckBox().Enabled = False

                If MLastgangimport._loadProfiles(MLastgangimport._loadIndex).heizungbedarf > 0 Then

                    .OptionCheckBox().Checked = True

                End If

                If MLastgangimport._loadProfiles(MLastgangimport._loadIndex).WaterDemand > 0 Then

                    .checkBox4().Checked = True

                End If

                If MLastgangimport._loadProfiles(MLastgangimport._loadIndex).kaeltebedarf > 0 Then

                    .FirstCheckBox().Checked = True

                End If

                .OptionCheckBox().Enabled = True

                ChartRenderer.ConfigureLineChart(Not (.ChkSimpleView().Checked), .OptionCheckBox().Checked, .checkBox4().Checked, .FirstCheckBox().Checked, .Chart1())

            End With

        End If

    End Sub


End Module
