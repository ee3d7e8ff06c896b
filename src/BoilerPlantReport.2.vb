Partial Module BoilerPlantReport

    Public IsFirstOptionSet As Boolean
    Public IsSecondOptionSet As Boolean
    Public CalculationDone As Boolean

    ''' <summary>
    ''' Fills the details window for HeatPumps(iwas). With bearbeiten set, the economics are
    ''' recalculated first and the uncovered-demand warning can appear at the end.
    ''' </summary>
    Public Sub ShowPlantDetails(ByVal iwas As Integer, ByVal bearbeiten As Boolean)

        ' Stays True while the controls are filled and is reset only just before
        ' CalculateFinancing at the end.
        CalculationDone = True

        If bearbeiten = True Then
            ' Runs before any figure of HeatPumps(iwas) is read, so every label below shows the
            ' recalculated values.
            CalculatePlantEconomics(iwas)
        End If

        With ApplicationHost.GetForms().DetailsForm

            'Formatierung
            If Month(FormDataStore.Parameters(0).StartDate) = 1 And FormDataStore.Parameters(0).StartDate.Day = 1 Then
                ' When the start date is 1 January, the title shows StatusCode. Any other start
                ' date shows one less, as in the Else branch: 20 becomes 19.
                .Text = MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).name & StringTable2.GetString(643511713) & MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).hersteller.name & StringTable2.GetString(643507204) & StringTable.TextTable058(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable121(StringTable.TableVersion) & StringTable2.GetString(643529776) & Utilities2.StatusCode & StringTable2.GetString(643529776) & StringTable.TextTable038(StringTable.TableVersion) & StringTable2.GetString(643498863) & Format(MWP_Anlagen.HeatPumps(iwas).ersparnis, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol) & StringTable2.GetString(643529776) & StringTable.TextTable135(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable194(StringTable.TableVersion)
            Else
                ' Subtraction binds tighter than &, so StatusCode - 1 is computed before it is
                ' joined into the text.
                .Text = MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).name & StringTable2.GetString(643511713) & MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).hersteller.name & StringTable2.GetString(643507204) & StringTable.TextTable058(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable121(StringTable.TableVersion) & StringTable2.GetString(643529776) & Utilities2.StatusCode - 1 & StringTable2.GetString(643529776) & StringTable.TextTable038(StringTable.TableVersion) & StringTable2.GetString(643498863) & Format(MWP_Anlagen.HeatPumps(iwas).ersparnis, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol) & StringTable2.GetString(643529776) & StringTable.TextTable135(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable194(StringTable.TableVersion)
            End If

            .LabelSeven.Text = StringTable.TextTable052(StringTable.TableVersion)
            .LabelEight.Text = StringTable2.GetString(643507449)
            .LabelSix.Text = StringTable2.GetString(643507434)
            .GetTitleLabel().Text = StringTable2.GetString(643507409) & StringTable.TextTable193(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable345(StringTable.TableVersion)
            .LabelTwentyThree.Text = StringTable2.GetString(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .LabelTwentyTwo.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.et(11).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelTwentyOne.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.et(17).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelEighteen.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.et(13).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelTwenty.Text = StringTable2.GetString(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .LabelSeventeen.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(4, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelSixteen.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(3, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelNineteen.Text = StringTable2.GetString(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .GetStatusLabel().Text = StringTable2.GetString(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .LabelFourteen.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            ' Uses the same sum as the investment cap further down: kosteninvest(0) 10000 plus esp
            ' 2000 plus AdditionalInvestment 500 gives 12500.
            .LabelThirtyThree.Text = Format(MWP_Anlagen.HeatPumps(iwas).kosteninvest(0) + MWP_Anlagen.HeatPumps(iwas).waermespeicher(0).esp + FormDataStore.Parameters(0).AdditionalInvestment, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            ' Current figures add the first plant's et entry to the portfolio-level entry. The
            ' previous-portfolio labels above use the portfolio-level entry only.
            .LabelThirtyTwo.Text = Format(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).et(11).aufwandkosten(0, 0) + CALDEFEN_Anlagen.CurrentPortfolio.et(11).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelThirtyOne.Text = Format(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).et(17).aufwandkosten(0, 0) + CALDEFEN_Anlagen.CurrentPortfolio.et(17).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelTwentyEight.Text = Format(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).et(13).aufwandkosten(0, 0) + CALDEFEN_Anlagen.CurrentPortfolio.et(13).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)

            .LabelTwentySeven.Text = Format(MWP_Anlagen.HeatPumps(iwas).kostensummeinstandgesamt + CALDEFEN_Anlagen.CurrentPortfolio.kosten(4, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelTwentySix.Text = Format(CALDEFEN_Anlagen.CurrentPortfolio.kosten(3, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelTwentyFive.Text = Format(MWP_Anlagen.HeatPumps(iwas).zuschlaggesamt, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .GetCountLabel().Text = Format(MWP_Anlagen.HeatPumps(iwas).einnahmenwaermeeinspeisung(0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)
            .LabelTwentyFour.Text = Format(MWP_Anlagen.HeatPumps(iwas).kostengesamt, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol)

            ' Feed-in revenue is hidden only when it is exactly zero. Any nonzero value, including
            ' a negative one, shows it.
            If MWP_Anlagen.HeatPumps(iwas).einnahmenwaermeeinspeisung(0) = 0 Then
                .GetTitleLabel().Visible = False
                .GetStatusLabel().Visible = False
                .GetCountLabel().Visible = False

            Else
                .GetTitleLabel().Visible = True
                .GetStatusLabel().Visible = True
                .GetCountLabel().Visible = True
            End If
            ChartRenderer.BuildCostPieChart(iwas)
            FillPlantListView(iwas)
            If MWP_Anlagen.HeatPumps(iwas).anzahleinzelmodule > 1 Then

                PopulateModuleDetailsView(iwas)
            End If
            FillDetailListView(iwas)
            ChartRenderer.BuildSubsidyPieChart(iwas)
            FillSummaryListView(iwas)
            FillPlantDetails(iwas)

            ' The single-module case sets the group's Name, not its caption, and hides the options
            ' group.
            If MWP_Anlagen.HeatPumps(iwas).anzahleinzelmodule = 1 Then
                ApplicationHost.GetForms().DetailsForm.GetSelectionGroup().Name = StringTable.TextTable008(StringTable.TableVersion)
                ApplicationHost.GetForms().DetailsForm.GetOptionsGroup().Visible = False


            Else
                FillModuleSummaryView(iwas)
                ApplicationHost.GetForms().DetailsForm.GetSelectionGroup().Name = StringTable.TextTable009(StringTable.TableVersion)
                ApplicationHost.GetForms().DetailsForm.GetOptionsGroup().Visible = True
            End If

            If MWP_Anlagen.HeatPumps(iwas).anzahleinzelmodule = 1 Then
                .GetPageComboBox().Visible = False
                .GetPageComboBox().SelectedIndex = 0
            Else
                .GetPageComboBox().Visible = True
                ' With several modules, an existing page selection is kept. Only an empty
                ' selection (-1) falls back to the first page.
                If .GetPageComboBox().SelectedIndex = -1 Then
                    .GetPageComboBox().SelectedIndex = 0
                End If

            End If




            'Jumpto-Tab entfernen, Übersicht löschen
            For Each clear As TabPage In ApplicationHost.GetForms().DetailsForm.MainTabControl.TabPages
                ApplicationHost.GetForms().DetailsForm.MainTabControl.TabPages.Remove(clear)
            Next


            'Tabseiten selbst einfügen
            For Each timt As TabPage In Utilities2.OpenTabs
                ' Pages come back in the order of Utilities2.OpenTabs, and the two named pages are
                ' left out.
                If timt.Name <> StringTable2.GetString(643552182) And timt.Name <> StringTable2.GetString(643550598) Then

                    .MainTabControl.TabPages.Add(timt)

                End If
            Next

            'Anzeige-DropDown-Fenster als Ersatz für Trackbar

            .ChartFive.Enabled = False
            ' ChartFive stays disabled from here until all combos and checkboxes are set. It is
            ' enabled again just before the stack chart is built.
            .GetFirstCombo().Items.Clear()
            ' Lists StatusCode consecutive years. With SelectedYear Y and StatusCode 3, the list
            ' is Y, Y+1, Y+2.
            For imt As Integer = (FormDataStore.SelectedYear) To (FormDataStore.SelectedYear + Utilities2.StatusCode - 1)
                .GetFirstCombo().Items.Add(imt)

            Next

            ' Filled only once. Index 0 is the whole year and indices 1 to 12 are the months, so
            ' SelectedIndex doubles as the month number.
            If .GetSecondCombo().Items.Count = 0 Then
                .GetSecondCombo().Items.Clear()

                .GetSecondCombo().Items.Add(StringResources.WholeYearText(FormTextLoader.StepCounter))
                For t1 As Integer = 1 To 12
                    .GetSecondCombo().Items.Add(TextTables.FullTextGrid(FormTextLoader.StepCounter, t1))
                Next
            End If

            If ApplicationHost.GetForms().MainForm.SimpleViewMenuItem.Checked = True Then
                .GetSecondCombo().SelectedIndex = 0
                If .GetThirdCombo().Items.Count > 0 Then
                    .GetThirdCombo().SelectedIndex = 0
                End If

                .GetSecondCombo().Visible = False
                .PeriodLabel.Visible = False
                .GetThirdCombo().Visible = False
                .GetThirdLabel().Visible = False
                .GetFirstCheck().Visible = False
                .GetSecondCheck().Visible = False
                .GetThirdCheck().Visible = False
                ' Selects the second year. This needs at least two entries, that is StatusCode of
                ' 2 or more.
                .GetFirstCombo().SelectedIndex = 1

            Else
                .GetSecondCombo().Visible = True
                .PeriodLabel.Visible = True
                .GetThirdCombo().Visible = False
                .GetThirdLabel().Visible = False
                .GetFirstCheck().Visible = True
                .GetSecondCheck().Visible = True
                .GetThirdCheck().Visible = False

                ' A single year with HourOffset 1 shows the first year as a whole year. Otherwise
                ' the second year and the first month are selected.
                If Utilities2.StatusCode = 1 And FormDataStore.HourOffset = 1 Then
                    .GetFirstCombo().SelectedIndex = 0
                    .GetSecondCombo().SelectedIndex = 0
                    .GetSecondCombo().SelectedIndex = 0
                Else
                    .GetFirstCombo().SelectedIndex = 1
                    .GetSecondCombo().SelectedIndex = 0
                    .GetSecondCombo().SelectedIndex = 1
                End If
            End If
            .GetSecondRadio().Checked = True
            .GetFirstCheck().Checked = True
            .GetSecondCheck().Checked = True
            .GetThirdCheck().Checked = True

            If MLastgangimport._loadIndex = 1 Then
                .CheckBox01.Checked = True
                .CheckBox01.Enabled = False
            Else
                .CheckBox01.Checked = False
                .CheckBox01.Enabled = True
            End If

            .ChartFive.Enabled = True

            ' The year is passed as a 1-based position through CByte, so index + 1 must stay at
            ' 255 or below. The month index is passed raw, with 0 meaning the whole year.
            ChartRenderer.BuildHeatingStackChart(ApplicationHost.GetForms().MainForm.SimpleViewMenuItem.Checked = False, True, CByte(.GetFirstCombo().SelectedIndex + 1), CByte(.GetSecondCombo().SelectedIndex), .GetThirdCombo().SelectedIndex, PlantAnalysis._savedCount, .GetFirstCheck().Checked, .GetSecondCheck().Checked, .GetThirdCheck().Checked, .CheckBox01.Checked, .ChartFive, False)

            .GetFirstTextBox().Enabled = False
            .GetSixthTextBox().Enabled = False
            .GetSecondTextBox().Enabled = False
            .GetFourthTextBox().Enabled = False
            .GetThirdTextBox().Enabled = False
            .ComboBox01.Enabled = False
            .ComboBox02.Enabled = False

            ' Stays True while the tariff, year and investment inputs are written. It is cleared
            ' once they are enabled again.
            IsFirstOptionSet = True
            If CatalogLoader.Entries(CatalogLoader.SelectedIndex).UseSubunit = False Then
                .GetFirstTextBox().Text = Format(FormDataStore.Parameters(0).TariffHigh(0), StringTable2.GetString(643507242))
                .GetSixthTextBox().Text = Format(FormDataStore.Parameters(0).TariffLow(0), StringTable2.GetString(643507242))
            ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).UseSubunit = True Then
                ' With UseSubunit, tariffs are shown in the subunit: 0.25 becomes 25. The unit
                ' labels further down switch to SubunitSymbol to match.
                .GetFirstTextBox().Text = Format(FormDataStore.Parameters(0).TariffHigh(0) * 100, StringTable2.GetString(643507242))
                .GetSixthTextBox().Text = Format(FormDataStore.Parameters(0).TariffLow(0) * 100, StringTable2.GetString(643507242))
            End If

            ' The factor is stored around 1. For 1.05, (1.05 - 1) * 1000 gives 50 and the label
            ' shows 5. The result must lie within the trackbar's range.
            .HeatPriceTrackBar.Value = CInt((FormDataStore.Parameters(0).HeatPriceFactor - 1) * 1000)
            .Label11.Text = Format(.HeatPriceTrackBar.Value / 10, StringTable2.GetString(643515915))

            .TrackBar02.Value = CInt((FormDataStore.Parameters(0).PowerPriceFactor - 1) * 1000)
            .Label15.Text = Format(.TrackBar02.Value / 10, StringTable2.GetString(643515915))

            .ComboBox01.Items.Clear()
            .ComboBox02.Items.Clear()

            ' Both year combos hold the same years as the first combo.
            For imt As Integer = 1 To Utilities2.StatusCode
                .ComboBox01.Items.Add(FormDataStore.SelectedYear + imt - 1)
                .ComboBox02.Items.Add(FormDataStore.SelectedYear + imt - 1)
            Next


            ' FromYearIndex is 1-based. A value past the list end clamps to the last year, and 0
            ' leaves the combo unselected.
            If FormDataStore.Parameters(0).FromYearIndex > .ComboBox01.Items.Count Then
                .ComboBox01.SelectedIndex = .ComboBox01.Items.Count - 1
            Else
                .ComboBox01.SelectedIndex = FormDataStore.Parameters(0).FromYearIndex - 1
            End If

            If FormDataStore.Parameters(0).ToYearIndex > .ComboBox02.Items.Count Then
                .ComboBox02.SelectedIndex = .ComboBox02.Items.Count - 1
            Else
                .ComboBox02.SelectedIndex = FormDataStore.Parameters(0).ToYearIndex - 1
            End If

            'Änderungen enableedn
            .GetFirstTextBox().Enabled = True
            .GetSixthTextBox().Enabled = True
            .GetSecondTextBox().Enabled = True
            .GetFourthTextBox().Enabled = True
            .ComboBox01.Enabled = True
            .ComboBox02.Enabled = True
            IsFirstOptionSet = False

            .GetSeventhTextBox().Enabled = False
            .SubsidyRateTextBox.Enabled = False
            .TextBox05.Enabled = False

            ' CLng rounds to a whole amount. AdditionalInvestment is not part of finvestsumme and
            ' is added separately below.
            MWP_Anlagen.HeatPumps(iwas).finvestsumme = CLng(MWP_Anlagen.HeatPumps(iwas).kosteninvest(0) + MWP_Anlagen.HeatPumps(iwas).waermespeicher(0).esp)
            .TextBox01.Text = Format(MWP_Anlagen.HeatPumps(iwas).finvestsumme, StringTable2.GetString(643530951))
            .AdditionalCostTextBox.Text = FormDataStore.Parameters(0).AdditionalInvestment

            ' ProjectTitle still holds the title written at the end of the previous call, because
            ' it is overwritten only after this check.
            If ProjectForm.Data.ProjectTitle = StringTable.TextTable171(StringTable.TableVersion) Or IsSecondOptionSet = False Then
                FormDataStore.Parameters(0).InvestmentAmount = MWP_Anlagen.HeatPumps(iwas).finvestsumme + FormDataStore.Parameters(0).AdditionalInvestment
                IsSecondOptionSet = False

            End If
            ' A kept user amount never exceeds the full sum. With finvestsumme 10000,
            ' AdditionalInvestment 500 and a stored 12000, the result is 10500.
            FormDataStore.Parameters(0).InvestmentAmount = Math.Min(FormDataStore.Parameters(0).InvestmentAmount, MWP_Anlagen.HeatPumps(iwas).finvestsumme + FormDataStore.Parameters(0).AdditionalInvestment)
            .GetSeventhTextBox().Text = FormDataStore.Parameters(0).InvestmentAmount
            ' SubsidyRate is stored as a fraction and shown as a percentage: 0.3 appears as 30.
            .SubsidyRateTextBox.Text = FormDataStore.Parameters(0).SubsidyRate * 100
            .TextBox05.Text = FormDataStore.Parameters(0).InvestmentFactor

            .GetSeventhTextBox().Enabled = True
            .SubsidyRateTextBox.Enabled = True
            .TextBox05.Enabled = True

            ' A negative investment amount locks the financing buttons and the subsidy input. Zero
            ' still leaves them enabled.
            If FormDataStore.Parameters(0).InvestmentAmount < 0 Then
                .Button01.Enabled = False
                .Button06.Enabled = False
                .SubsidyInputControl.Enabled = False
                .GetSeventhTextBox().Enabled = False
            Else
                .Button01.Enabled = True
                .Button06.Enabled = True
                .SubsidyInputControl.Enabled = True
                .GetSeventhTextBox().Enabled = True
            End If

            ' Ensures that exactly one of the two options is active whenever neither is checked.
            If Not (.DefaultOptionRadio.Checked Or .GetOptionOneRadio().Checked) Then .DefaultOptionRadio.Checked = True

            .GetSortCheckBox().Checked = FormDataStore.Parameters(0).BuyFromPreviousYear

            .GetNineteenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .GetSeventeenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .GetFifteenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .Label06.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .Label03.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .Label24.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .CurrencyUnitLabel1.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .Label20.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .CurrencyUnitLabel2.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol
            .GetEleventhLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol

            If CatalogLoader.Entries(CatalogLoader.SelectedIndex).UseSubunit = False Then
                .GetListLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol & StringTable2.GetString(643499755)
                .GetThirteenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).CurrencySymbol & StringTable2.GetString(643499755)
            ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).UseSubunit = True Then
                .GetListLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).SubunitSymbol & StringTable2.GetString(643499755)
                .GetThirteenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).SubunitSymbol & StringTable2.GetString(643499755)
            End If

            ' Must be cleared before CalculateFinancing, which is the last step of the fill.
            CalculationDone = False
            CalculateFinancing(iwas)

        End With

        ' The new title is stored after the investment check above, so it affects only the next
        ' call.
        ProjectForm.Data.ProjectTitle = MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).name & StringTable2.GetString(643511713) & ControlDefaults.ControlInfos(MWP_Anlagen.HeatPumps(iwas).fuehrungsart).Names(FormTextLoader.StepCounter) & StringTable2.GetString(643498663)

        If bearbeiten = True Then
            ' Warns only when editing. The 0.1 threshold on combined uncovered heating and hot
            ' water ignores tiny rounding remainders.
            If MWP_Anlagen.HeatPumps(iwas).summeheizungungedeckt(0) + MWP_Anlagen.HeatPumps(iwas).summewwungedeckt(0) > 0.1 Then
                MsgBox(StringResources.UncoveredDemandWarning(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().MainForm.Text)
            End If
        End If

    End Sub

End Module
