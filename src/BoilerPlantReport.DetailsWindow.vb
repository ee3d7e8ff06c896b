' Fills the details form for the heat pump plant at index iwas and can recompute that plant's
' economics first. It writes the caption and cost labels, comparing PreviousPortfolio values with
' CurrentPortfolio values. It then builds the pie and stack charts and list views, rebuilds the
' tab pages, and sets the year and month selectors, tariff and factor inputs, and the financing
' inputs. Last, it calls CalculateFinancing and overwrites ProjectForm.Data.ProjectTitle. The
' module flags CalculationDone, IsFirstOptionSet and IsSecondOptionSet are shared state. Inputs
' are disabled while the code writes them and enabled again afterwards, so the order of the blocks
' matters.
Partial Module BoilerPlantReport

    ''' <summary>
    ''' True only while this method writes the tariff boxes, trackbars and from/to year combos, and
    ''' set back to False right after them.
    ''' </summary>
    Public IsFirstOptionSet As Boolean
    ''' <summary>
    ''' This method only reads this flag or sets it to False. While it is False, OwnFunds is reset
    ''' to the full financed sum on every call.
    ''' </summary>
    Public IsSecondOptionSet As Boolean
    ''' <summary>
    ''' Set True when the method starts and False just before CalculateFinancing, so it stays True
    ''' for the whole form fill.
    ''' </summary>
    Public CalculationDone As Boolean

    ''' <summary>
    ''' iwas indexes MWP_Anlagen.HeatPumps. bearbeiten True recomputes the plant's economics first
    ''' and turns on the uncovered-demand warning at the end.
    ''' </summary>
    Public Sub ShowPlantDetails(ByVal iwas As Integer, ByVal bearbeiten As Boolean)

        CalculationDone = True

        If bearbeiten = True Then
            ' Runs before any label reads HeatPumps(iwas) fields, so the labels show freshly
            ' computed values.
            CalculatePlantEconomics(iwas)
        End If

        With ApplicationHost.GetForms().DetailsForm

            'Formatierung
            If Month(FormDataStore.Parameters(0).StartDate) = 1 And FormDataStore.Parameters(0).StartDate.Day = 1 Then
                ' If the parameter start date is 1 January, the caption shows StatusCode as it is.
                ' The saving is formatted with a pattern that has the selected catalog entry's
                ' name appended.
                .Text = MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).name & StringTable2.GetString(643511713) & MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).hersteller.name & StringTable2.GetString(643507204) & StringTable.TextTable058(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable121(StringTable.TableVersion) & StringTable2.GetString(643529776) & Utilities2.StatusCode & StringTable2.GetString(643529776) & StringTable.TextTable038(StringTable.TableVersion) & StringTable2.GetString(643498863) & Format(MWP_Anlagen.HeatPumps(iwas).ersparnis, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643529776) & StringTable.TextTable135(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable194(StringTable.TableVersion)
            Else
                ' This caption is the same except it shows StatusCode - 1, for example 10 becomes
                ' 9. The subtraction binds tighter than &, so the number is computed before it is
                ' joined.
                .Text = MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).name & StringTable2.GetString(643511713) & MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).hersteller.name & StringTable2.GetString(643507204) & StringTable.TextTable058(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable121(StringTable.TableVersion) & StringTable2.GetString(643529776) & Utilities2.StatusCode - 1 & StringTable2.GetString(643529776) & StringTable.TextTable038(StringTable.TableVersion) & StringTable2.GetString(643498863) & Format(MWP_Anlagen.HeatPumps(iwas).ersparnis, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.GetString(643529776) & StringTable.TextTable135(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable194(StringTable.TableVersion)
            End If

            .LabelSeven.Text = StringTable.TextTable052(StringTable.TableVersion)
            .LabelEight.Text = StringTable2.GetString(643507449)
            .LabelSix.Text = StringTable2.GetString(643507434)
            .TitleLabel().Text = StringTable2.GetString(643507409) & StringTable.TextTable193(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable345(StringTable.TableVersion)
            .LabelTwentyThree.Text = StringTable2.GetString(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            ' Previous-portfolio column: energy flows 11, 17 and 13 and cost slots 4, 3 and 0,
            ' each read at their first indices.
            .LabelTwentyTwo.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(11).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelTwentyOne.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(17).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelEighteen.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.EnergyFlows(13).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelTwenty.Text = StringTable2.GetString(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .LabelSeventeen.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(4, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelSixteen.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(3, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelNineteen.Text = StringTable2.GetString(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .StatusLabel().Text = StringTable2.GetString(643507402) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .LabelFourteen.Text = Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            ' Investment shown as kosteninvest(0) plus storage Volume plus RunTimeSeconds. The
            ' OwnFunds cap further down uses the same sum, but rounded.
            .LabelThirtyThree.Text = Format(MWP_Anlagen.HeatPumps(iwas).kosteninvest(0) + MWP_Anlagen.HeatPumps(iwas).waermespeicher(0).Volume + FormDataStore.Parameters(0).RunTimeSeconds, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            ' Each current-portfolio flow adds the entry of anlagen(0) to the portfolio-level
            ' entry for the same flow index. This lines up with the previous-portfolio rows 11, 17
            ' and 13.
            .LabelThirtyTwo.Text = Format(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).EnergyFlows(11).aufwandkosten(0, 0) + CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(11).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelThirtyOne.Text = Format(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).EnergyFlows(17).aufwandkosten(0, 0) + CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(17).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelTwentyEight.Text = Format(CALDEFEN_Anlagen.CurrentPortfolio.anlagen(0).EnergyFlows(13).aufwandkosten(0, 0) + CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(13).aufwandkosten(0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

            ' Maintenance combines the plant's kostensummeinstandgesamt with the portfolio's cost
            ' slot 4.
            .LabelTwentySeven.Text = Format(MWP_Anlagen.HeatPumps(iwas).kostensummeinstandgesamt + CALDEFEN_Anlagen.CurrentPortfolio.kosten(4, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelTwentySix.Text = Format(CALDEFEN_Anlagen.CurrentPortfolio.kosten(3, 0, 0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelTwentyFive.Text = Format(MWP_Anlagen.HeatPumps(iwas).zuschlaggesamt, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .CountLabel().Text = Format(MWP_Anlagen.HeatPumps(iwas).einnahmenwaermeeinspeisung(0), StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            .LabelTwentyFour.Text = Format(MWP_Anlagen.HeatPumps(iwas).kostengesamt, StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)

            ' The comparison with zero is exact, so any nonzero feed-in income, however small,
            ' shows the three feed-in labels.
            If MWP_Anlagen.HeatPumps(iwas).einnahmenwaermeeinspeisung(0) = 0 Then
                .TitleLabel().Visible = False
                .StatusLabel().Visible = False
                .CountLabel().Visible = False

            Else
                .TitleLabel().Visible = True
                .StatusLabel().Visible = True
                .CountLabel().Visible = True
            End If
            ChartRenderer.BuildCostPieChart(iwas)
            FillPlantListView(iwas)
            If MWP_Anlagen.HeatPumps(iwas).anzahleinzelmodule > 1 Then

                ' The per-module view is filled only for plants with more than one module.
                PopulateModuleDetailsView(iwas)
            End If
            FillDetailListView(iwas)
            ChartRenderer.BuildSubsidyPieChart(iwas)
            FillSummaryListView(iwas)
            FillPlantDetails(iwas)

            If MWP_Anlagen.HeatPumps(iwas).anzahleinzelmodule = 1 Then
                ' Single-module plants hide the options group. Multi-module plants also get the
                ' module summary and use a different group name text.
                ApplicationHost.GetForms().DetailsForm.SelectionGroup().Name = StringTable.TextTable008(StringTable.TableVersion)
                ApplicationHost.GetForms().DetailsForm.OptionsGroup().Visible = False


            Else
                FillModuleSummaryView(iwas)
                ApplicationHost.GetForms().DetailsForm.SelectionGroup().Name = StringTable.TextTable009(StringTable.TableVersion)
                ApplicationHost.GetForms().DetailsForm.OptionsGroup().Visible = True
            End If

            If MWP_Anlagen.HeatPumps(iwas).anzahleinzelmodule = 1 Then
                ' With one module the page selector is hidden and forced to index 0. With more
                ' modules the user's choice is kept unless nothing is selected.
                .PageComboBox().Visible = False
                .PageComboBox().SelectedIndex = 0
            Else
                .PageComboBox().Visible = True
                If .PageComboBox().SelectedIndex = -1 Then
                    .PageComboBox().SelectedIndex = 0
                End If

            End If




            'Jumpto-Tab entfernen, Übersicht löschen
            For Each clear As TabPage In ApplicationHost.GetForms().DetailsForm.MainTabControl.TabPages.Cast(Of TabPage)().ToArray()
                ' Tabs are removed through an array copy, because removing items while enumerating
                ' the live TabPages collection would throw.
                ApplicationHost.GetForms().DetailsForm.MainTabControl.TabPages.Remove(clear)
            Next


            'Tabseiten selbst einfügen
            For Each timt As TabPage In Utilities2.OpenTabs
                ' OpenTabs are added back in their stored order, skipping the two pages with these
                ' names.
                If timt.Name <> StringTable2.GetString(643552182) And timt.Name <> StringTable2.GetString(643550598) Then

                    .MainTabControl.TabPages.Add(timt)

                End If
            Next

            'Anzeige-DropDown-Fenster als Ersatz für Trackbar

            .ChartFive.Enabled = False
            ' ChartFive stays disabled until every selector below is set. It is enabled again
            ' right before the heating stack chart is built.
            .FirstCombo().Items.Clear()
            ' Lists StatusCode consecutive years from SelectedYear, for example year Y with
            ' StatusCode 3 gives Y, Y+1, Y+2. A StatusCode of 0 leaves the list empty.
            For imt As Integer = (FormDataStore.SelectedYear) To (FormDataStore.SelectedYear + Utilities2.StatusCode - 1)
                .FirstCombo().Items.Add(imt)

            Next

            If .SecondCombo().Items.Count = 0 Then
                ' Filled only once: a whole-year entry at index 0, then months 1 to 12, so the
                ' selected index equals the month number.
                .SecondCombo().Items.Clear()

                .SecondCombo().Items.Add(StringResources.WholeYearText(FormTextLoader.StepCounter))
                For t1 As Integer = 1 To 12
                    .SecondCombo().Items.Add(TextTables.FullTextGrid(FormTextLoader.StepCounter, t1))
                Next
            End If

            If ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked = True Then
                ' Simple view selects the whole year, hides the fine selectors and picks year
                ' index 1. FirstCombo therefore needs at least two years.
                .SecondCombo().SelectedIndex = 0
                If .ThirdCombo().Items.Count > 0 Then
                    .ThirdCombo().SelectedIndex = 0
                End If

                .SecondCombo().Visible = False
                .RangeLabel.Visible = False
                .ThirdCombo().Visible = False
                .ThirdLabel().Visible = False
                .FirstCheck().Visible = False
                .SecondCheck().Visible = False
                .ThirdCheck().Visible = False
                .FirstCombo().SelectedIndex = 1

            Else
                .SecondCombo().Visible = True
                .RangeLabel.Visible = True
                .ThirdCombo().Visible = False
                .ThirdLabel().Visible = False
                .FirstCheck().Visible = True
                .SecondCheck().Visible = True
                .ThirdCheck().Visible = False

                ' A single year with HourOffset 1 selects the first year and the whole year.
                ' Otherwise it selects the second year and month 1.
                If Utilities2.StatusCode = 1 And FormDataStore.HourOffset = 1 Then
                    .FirstCombo().SelectedIndex = 0
                    .SecondCombo().SelectedIndex = 0
                    .SecondCombo().SelectedIndex = 0
                Else
                    .FirstCombo().SelectedIndex = 1
                    .SecondCombo().SelectedIndex = 0
                    .SecondCombo().SelectedIndex = 1
                End If
            End If
            ' The radio and check defaults are reset on every call, whatever the user chose
            ' before.
            .SecondRadio().Checked = True
            .FirstCheck().Checked = True
            .SecondCheck().Checked = True
            .ThirdCheck().Checked = True

            ' When _loadIndex is 1, CheckBox01 is forced on and locked. Otherwise it starts off
            ' and can be changed.
            If MLastgangimport._loadIndex = 1 Then
                .CheckBox01.Checked = True
                .CheckBox01.Enabled = False
            Else
                .CheckBox01.Checked = False
                .CheckBox01.Enabled = True
            End If

            .ChartFive.Enabled = True

            ' The year is passed 1-based (index 0 becomes 1) and the month as 0 for the whole year
            ' or 1 to 12. The first flag is True only in detailed view.
            ChartRenderer.BuildHeatingStackChart(ApplicationHost.GetForms().Hauptform.ChkSimpleView.Checked = False, True, CByte(.FirstCombo().SelectedIndex + 1), CByte(.SecondCombo().SelectedIndex), .ThirdCombo().SelectedIndex, PlantAnalysis.SelectedPlantIndex, .FirstCheck().Checked, .SecondCheck().Checked, .ThirdCheck().Checked, .CheckBox01.Checked, .ChartFive, False)

            ' These inputs are disabled while their values are written from the parameters.
            .FirstTextBox().Enabled = False
            .SixthTextBox().Enabled = False
            .SecondTextBox().Enabled = False
            .FourthTextBox().Enabled = False
            .ThirdTextBox().Enabled = False
            .ComboBox01.Enabled = False
            .ComboBox02.Enabled = False

            IsFirstOptionSet = True
            If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                ' Tariffs are shown as stored for an inactive catalog entry and multiplied by 100
                ' for an active one, for example 0.25 becomes 25.
                .FirstTextBox().Text = Format(FormDataStore.Parameters(0).TariffHigh(0), StringTable2.GetString(643507242))
                .SixthTextBox().Text = Format(FormDataStore.Parameters(0).TariffLow(0), StringTable2.GetString(643507242))
            ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = True Then
                .FirstTextBox().Text = Format(FormDataStore.Parameters(0).TariffHigh(0) * 100, StringTable2.GetString(643507242))
                .SixthTextBox().Text = Format(FormDataStore.Parameters(0).TariffLow(0) * 100, StringTable2.GetString(643507242))
            End If

            ' The trackbar holds (factor - 1) × 1000, for example 1.05 becomes 50, and the label
            ' shows it divided by 10, so 5. Setting a value outside the trackbar's Minimum or
            ' Maximum throws.
            .TrackBar01.Value = CInt((FormDataStore.Parameters(0).HeatExchangerLoss - 1) * 1000)
            .Label11.Text = Format(.TrackBar01.Value / 10, StringTable2.GetString(643515915))

            .TrackBar02.Value = CInt((FormDataStore.Parameters(0).ElectricityFactor - 1) * 1000)
            .Label15.Text = Format(.TrackBar02.Value / 10, StringTable2.GetString(643515915))

            .ComboBox01.Items.Clear()
            .ComboBox02.Items.Clear()

            ' Both combos list the same years as FirstCombo, in item order.
            For imt As Integer = 1 To Utilities2.StatusCode
                .ComboBox01.Items.Add(FormDataStore.SelectedYear + imt - 1)
                .ComboBox02.Items.Add(FormDataStore.SelectedYear + imt - 1)
            Next


            ' FromYearIndex is 1-based, so 1 selects the first item. A value above the item count
            ' clamps to the last year, and 0 gives -1, which clears the selection.
            If FormDataStore.Parameters(0).FromYearIndex > .ComboBox01.Items.Count Then
                .ComboBox01.SelectedIndex = .ComboBox01.Items.Count - 1
            Else
                .ComboBox01.SelectedIndex = FormDataStore.Parameters(0).FromYearIndex - 1
            End If

            ' ToYearIndex follows the same 1-based rule with the same clamp.
            If FormDataStore.Parameters(0).ToYearIndex > .ComboBox02.Items.Count Then
                .ComboBox02.SelectedIndex = .ComboBox02.Items.Count - 1
            Else
                .ComboBox02.SelectedIndex = FormDataStore.Parameters(0).ToYearIndex - 1
            End If

            'Änderungen enableedn
            .FirstTextBox().Enabled = True
            .SixthTextBox().Enabled = True
            .SecondTextBox().Enabled = True
            .FourthTextBox().Enabled = True
            .ComboBox01.Enabled = True
            .ComboBox02.Enabled = True
            IsFirstOptionSet = False

            .SeventhTextBox().Enabled = False
            .TextBox03.Enabled = False
            .TextBox05.Enabled = False

            ' CLng rounds the investment plus storage sum to a whole number, with halves going to
            ' the even neighbour.
            MWP_Anlagen.HeatPumps(iwas).finvestsumme = CLng(MWP_Anlagen.HeatPumps(iwas).kosteninvest(0) + MWP_Anlagen.HeatPumps(iwas).waermespeicher(0).Volume)
            .TextBox01.Text = Format(MWP_Anlagen.HeatPumps(iwas).finvestsumme, StringTable2.GetString(643530951))
            .EighthTextBox.Text = FormDataStore.Parameters(0).RunTimeSeconds

            ' The title compared here is the one left by the previous call, because it is
            ' overwritten after the With block.
            If ProjectForm.Data.ProjectTitle = StringTable.TextTable171(StringTable.TableVersion) Or IsSecondOptionSet = False Then
                FormDataStore.Parameters(0).OwnFunds = MWP_Anlagen.HeatPumps(iwas).finvestsumme + FormDataStore.Parameters(0).RunTimeSeconds
                IsSecondOptionSet = False

            End If
            ' The cap applies on every call. For example, finvestsumme 10000 plus RunTimeSeconds
            ' 500 limits OwnFunds 12000 to 10500.
            FormDataStore.Parameters(0).OwnFunds = Math.Min(FormDataStore.Parameters(0).OwnFunds, MWP_Anlagen.HeatPumps(iwas).finvestsumme + FormDataStore.Parameters(0).RunTimeSeconds)
            .SeventhTextBox().Text = FormDataStore.Parameters(0).OwnFunds
            ' InterestRate is stored as a fraction and shown as a percentage: 0.3 appears as 30.
            .TextBox03.Text = FormDataStore.Parameters(0).InterestRate * 100
            .TextBox05.Text = FormDataStore.Parameters(0).LoanTermMonths

            .SeventhTextBox().Enabled = True
            .TextBox03.Enabled = True
            .TextBox05.Enabled = True

            ' Negative own funds disable the financing buttons and the own-funds box, overriding
            ' the enable just above.
            If FormDataStore.Parameters(0).OwnFunds < 0 Then
                .Button01.Enabled = False
                .Button06.Enabled = False
                .TextBox06.Enabled = False
                .SeventhTextBox().Enabled = False
            Else
                .Button01.Enabled = True
                .Button06.Enabled = True
                .TextBox06.Enabled = True
                .SeventhTextBox().Enabled = True
            End If

            ' Makes sure one of the two option radios is checked, with OptionTwoRadio as the
            ' default.
            If Not (.OptionTwoRadio.Checked Or .OptionOneRadio().Checked) Then .OptionTwoRadio.Checked = True

            .SortCheckBox().Checked = FormDataStore.Parameters(0).SortEnabled

            ' All of these labels show the selected catalog entry's name.
            .NineteenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .SeventeenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .FifteenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .Label06.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .Label03.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .Label24.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .Label22.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .Label20.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .Label27.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .EleventhLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name

            If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                ' An inactive entry labels the list with its Name and an active entry with its
                ' Unit, matching the ×100 tariff display above.
                .ListLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetString(643499755)
                .ThirteenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetString(643499755)
            ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = True Then
                .ListLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.GetString(643499755)
                .ThirteenthLabel().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.GetString(643499755)
            End If

            CalculationDone = False
            ' CalculateFinancing runs with CalculationDone False, unlike every earlier step of
            ' this method.
            CalculateFinancing(iwas)

        End With

        ' The new title combines the first module's name with a label chosen by the plant's
        ' fuehrungsart and StepCounter.
        ProjectForm.Data.ProjectTitle = MWP_Anlagen.HeatPumps(iwas).einzelmodule(0).name & StringTable2.GetString(643511713) & ControlDefaults.ControlInfos(MWP_Anlagen.HeatPumps(iwas).fuehrungsart).Labels(FormTextLoader.StepCounter) & StringTable2.GetString(643498663)

        If bearbeiten = True Then
            ' Warns only when editing, and only if uncovered heating plus uncovered hot water in
            ' the first slot exceeds 0.1. For example 0.06 + 0.05 = 0.11 triggers it.
            If MWP_Anlagen.HeatPumps(iwas).summeheizungungedeckt(0) + MWP_Anlagen.HeatPumps(iwas).summewwungedeckt(0) > 0.1 Then
                MsgBox(StringResources.UncoveredDemandWarning(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            End If
        End If

    End Sub

End Module
