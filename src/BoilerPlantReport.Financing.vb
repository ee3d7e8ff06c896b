' Fills the DetailsForm details list for the heat pump at index e and builds that unit's loan
' financing plan. FillPlantDetails only reads the shared HeatPumps, portfolio, parameter and
' string tables, and writes label and value rows into ListViewFive. CalculateFinancing reads own
' funds, interest rate and loan term from DetailsForm text boxes into FormDataStore.Parameters(0).
' It then rebuilds the yearly finance arrays of HeatPumps(e), where slot 0 holds totals and slots
' 1 to Utilities2.StatusCode hold years. It does nothing while CalculationDone is set, and it
' stops before touching the arrays when any input is invalid. Only after the arrays are complete
' does it call UpdateInternalRates and PopulateCostList(e), which read them.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module BoilerPlantReport

    '*** Ausgabe Details Anlage
    Sub FillPlantDetails(ByVal e As Integer)
        ' plantIndex walks the portfolio from 1 to anzahlanlagen, and storageIndex walks the
        ' storages of HeatPumps(e) from 1 to anzahlwaermespeicher, so slot 0 of either array is
        ' never listed.
        Dim plantIndex, storageIndex As Integer
        Dim detailList As ListView = DetailsForm.ListViewFive
        ' Clearing first lets the method be called again for another e without stacking rows from
        ' the previous call.
        detailList.Clear()
        detailList.Columns.Clear()
        detailList.CheckBoxes = False
        detailList.AllowColumnReorder = True
        detailList.FullRowSelect = True
        detailList.View = View.Details
        detailList.MultiSelect = False
        detailList.GridLines = True
        ' Two columns are created, label and value; every row below puts its label in the item
        ' text and its value in one subitem.
        detailList.Columns.Add(StringTable.TextTable014(StringTable.TableVersion))
        detailList.Columns.Add(StringTable.TextTable063(StringTable.TableVersion))
        Dim item As ListViewItem
        item = detailList.Items.Add(StringTable.TextTable064(StringTable.TableVersion))
        ' All unit rows read einzelmodule(0), the first module of the selected heat pump; further
        ' modules are not listed.
        item.SubItems.Add(MWP_Anlagen.HeatPumps(e).einzelmodule(0).name)
        item = Nothing
        item = detailList.Items.Add(StringTable.TextTable396(StringTable.TableVersion))
        item.SubItems.Add(MWP_Anlagen.PartTypes(MWP_Anlagen.HeatPumps(e).einzelmodule(0).art).name(StringTable.TableVersion))
        item = Nothing
        item = detailList.Items.Add(StringTable.TextTable408(StringTable.TableVersion))
        item.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einzelmodule(0).thleistung, StringTable2.GetText(643507753)))
        item = Nothing
        item = detailList.Items.Add(StringTable2.GetText(643557710))
        item.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einzelmodule(0).cop, StringTable2.GetText(643499700)))
        item = Nothing
        item = detailList.Items.Add(StringTable.TextTable407(StringTable.TableVersion))
        item.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einzelmodule(0).coleistung, StringTable2.GetText(643507753)))
        item = Nothing
        item = detailList.Items.Add(StringTable2.GetText(643561049))
        item.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einzelmodule(0).eer, StringTable2.GetText(643499700)))
        item = Nothing
        ' The heating element row appears only for a positive rating; zero or a negative value
        ' leaves the row out rather than showing 0.
        If MWP_Anlagen.HeatPumps(e).einzelmodule(0).heizstableistung > 0 Then
            item = detailList.Items.Add(StringTable2.GetText(643507735))
            item.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einzelmodule(0).heizstableistung, StringTable2.GetText(643507716)))
            item = Nothing
        End If
        item = detailList.Items.Add(StringTable2.GetText(643560590))
        ' Only the values 1, 2 and 3 map to a text; any other value leaves this row with its label
        ' and no value subitem.
        Select Case MWP_Anlagen.HeatPumps(e).einzelmodule(0).leistungsregelung
            Case 1
                item.SubItems.Add(StringTable2.GetText(643507962))
            Case 2
                item.SubItems.Add(StringTable2.GetText(643507940))
            Case 3
                item.SubItems.Add(StringTable2.GetText(643507925))
        End Select
        item = Nothing
        item = detailList.Items.Add(StringTable2.GetText(643560643))
        item.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einzelmodule(0).anzahlverdichter, StringTable2.GetText(643547201)))
        item = Nothing
        item = detailList.Items.Add(StringTable.TextTable070(StringTable.TableVersion))
        item.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einzelmodule(0).modulierbarbis, StringTable2.GetText(643507904)))
        item = Nothing
        item = detailList.Items.Add(StringTable.TextTable071(StringTable.TableVersion))
        ' fuehrungsart is used directly as an index into ControlDefaults.ControlInfos, so it must
        ' be a valid index there.
        item.SubItems.Add(ControlDefaults.ControlInfos(MWP_Anlagen.HeatPumps(e).fuehrungsart).Labels(StringTable.TableVersion))
        item = Nothing
        item = detailList.Items.Add(StringTable.TextTable072(StringTable.TableVersion))
        ' The start date shown here is the same Parameters(0).StartDate that CalculateFinancing
        ' uses to split the loan months over the years.
        item.SubItems.Add(Format(FormDataStore.Parameters(0).StartDate, StringTable2.GetText(643507889)))
        item = Nothing
        Dim row As ListViewItem
        ' An empty label with an empty value forms a blank separator row between blocks.
        row = detailList.Items.Add(String.Empty)
        row.SubItems.Add(String.Empty)
        row = Nothing
        For plantIndex = 1 To CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
            With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(plantIndex)
                ' A portfolio plant is listed only when its output slot 11 is active and its
                ' generation at erzeugung(0, 0) is positive.
                If .output(11).aktiv Then
                    If .EnergyFlows(11).erzeugung(0, 0) > 0 Then
                        ' The label row is added first, and the Select fetches it back as the last
                        ' item so the value lands on that same row; groups other than 1 and 3 keep
                        ' only the label.
                        DetailsForm.ListViewFive.Items.Add(StringTable.TextTable073(StringTable.TableVersion))
                        Select Case .gruppe
                            ' For group 1 the value joins the boiler name with the fuel name, the
                            ' rated output and the efficiency, each preceded by its own label
                            ' text.
                            Case 1
                                'getrennte Erzeugung
                                DetailsForm.ListViewFive.Items.Item(DetailsForm.ListViewFive.Items.Count - 1).SubItems.Add(.basiskessel.bezeichnung & StringTable2.GetText(643511713) & StringTable.TextTable065(StringTable.TableVersion) & StringTable2.GetText(643507085) & PriceTable.Records(.basiskessel.brennstoff).Names(StringTable.TableVersion) & StringTable2.GetText(643498668) & StringTable.TextTable075(StringTable.TableVersion) & StringTable2.GetText(643507085) & Format(.basiskessel.leistung, StringTable2.GetText(643507716)) & StringTable2.GetText(643498668) & StringTable.TextTable182(StringTable.TableVersion) & StringTable2.GetText(643507085) & Format(.basiskessel.EfficiencyHi, StringTable2.GetText(643506936)) & StringTable2.GetText(643498663))
                            ' For group 3 the value is just the name of the connection record.
                            Case 3
                                'fernwärme
                                DetailsForm.ListViewFive.Items.Item(DetailsForm.ListViewFive.Items.Count - 1).SubItems.Add(.basisfernwaermeanbindung.bezeichnung)
                        End Select
                    End If
                End If
            End With
        Next
        row = detailList.Items.Add(String.Empty)
        row.SubItems.Add(String.Empty)
        row = Nothing
        ' Each storage adds three rows: its name, its diameter and its heat loss.
        For storageIndex = 1 To MWP_Anlagen.HeatPumps(e).anzahlwaermespeicher
            row = detailList.Items.Add(StringTable.TextTable388(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable014(StringTable.TableVersion))
            row.SubItems.Add(MWP_Anlagen.HeatPumps(e).waermespeicher(storageIndex).Name)
            row = Nothing
            ' An insulation of zero shows the diameter alone; any other value appends the
            ' insulation thickness to the same cell, formatted with the same pattern as the
            ' diameter.
            If MWP_Anlagen.HeatPumps(e).waermespeicher(storageIndex).Insulation = 0 Then
                row = detailList.Items.Add(StringTable.TextTable076(StringTable.TableVersion))
                row.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).waermespeicher(storageIndex).Diameter, StringTable2.GetText(643560391)))
                row = Nothing
            Else
                row = detailList.Items.Add(StringTable.TextTable076(StringTable.TableVersion))
                row.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).waermespeicher(storageIndex).Diameter, StringTable2.GetText(643560391)) & StringTable2.GetText(643511713) & StringTable.TextTable418(StringTable.TableVersion) & StringTable2.GetText(643507085) & Format(MWP_Anlagen.HeatPumps(e).waermespeicher(storageIndex).Insulation, StringTable2.GetText(643560391)) & StringTable2.GetText(643498663))
                row = Nothing
            End If
            row = detailList.Items.Add(StringTable.TextTable077(StringTable.TableVersion))
            row.SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).waermespeicher(storageIndex).HeatLoss, StringTable2.GetText(643507873)))
            row = Nothing
        Next
        row = detailList.Items.Add(String.Empty)
        row.SubItems.Add(String.Empty)
        row = Nothing
        'Bezugsanteile
        row = detailList.Items.Add(StringTable.TextTable078(StringTable.TableVersion))
        ' The covered wording is used only when the uncovered heating and hot-water sums in slot 0
        ' add up to exactly zero; then each set supply flag appends its own subitem, and with no
        ' flag set the row keeps only its label.
        If MWP_Anlagen.HeatPumps(e).summeheizungungedeckt(0) + MWP_Anlagen.HeatPumps(e).summewwungedeckt(0) = 0 Then
            If FormDataStore.Parameters(0).SupplyFlag1 Then
                row.SubItems.Add(StringTable.TextTable079(StringTable.TableVersion) & StringTable2.GetText(643498668) & StringTable.TextTable081(StringTable.TableVersion))
            End If
            If FormDataStore.Parameters(0).SupplyFlag2 Then
                row.SubItems.Add(StringTable.TextTable079(StringTable.TableVersion) & StringTable2.GetText(643498668) & StringTable.TextTable082(StringTable.TableVersion))
            End If
            If FormDataStore.Parameters(0).SupplyFlag3 Then
                row.SubItems.Add(StringTable.TextTable079(StringTable.TableVersion) & StringTable2.GetText(643498668) & StringTable.TextTable210(StringTable.TableVersion))
            End If
        Else
            row.SubItems.Add(StringTable2.GetText(643529776) & StringTable.TextTable080(StringTable.TableVersion) & StringTable2.GetText(643498668) & StringTable.TextTable085(StringTable.TableVersion))
        End If
        row = Nothing
        row = detailList.Items.Add(StringTable.TextTable086(StringTable.TableVersion))
        ' TableVersion picks the language column of every string table; for version 3 the coverage
        ' wording is passed through ChangeFirstLetterCase before it is joined after the other
        ' text.
        Dim coverageText As String = StringTable.TextTable087(StringTable.TableVersion)
        Select Case StringTable.TableVersion
            Case 3
                coverageText = Utilities2.ChangeFirstLetterCase(coverageText, False)
        End Select
        ' A heat share above 0.9999 counts as full, so 0.99995 gets the full wording while 0.9999
        ' itself gets the partial one.
        If MWP_Anlagen.HeatPumps(e).deckungsanteilwaerme(0) > 0.9999 Then
            row.SubItems.Add(StringTable.TextTable079(StringTable.TableVersion) & StringTable2.GetText(643498668) & coverageText)
        Else
            coverageText = StringTable.TextTable088(StringTable.TableVersion)
            Select Case StringTable.TableVersion
                Case 3
                    coverageText = Utilities2.ChangeFirstLetterCase(coverageText, False)
            End Select
            row.SubItems.Add(StringTable.TextTable080(StringTable.TableVersion) & StringTable2.GetText(643498668) & coverageText)
        End If
        row = Nothing
        row = detailList.Items.Add(String.Empty)
        row.SubItems.Add(String.Empty)
        row = Nothing
        ' The manufacturer block reads the hersteller record of the first module, the same module
        ' used for the unit rows above.
        row = detailList.Items.Add(StringTable.TextTable092(StringTable.TableVersion))
        row.SubItems.Add(MWP_Anlagen.HeatPumps(e).einzelmodule(0).hersteller.name)
        row = Nothing
        row = detailList.Items.Add(StringTable.TextTable093(StringTable.TableVersion) & StringTable2.GetText(643507855) & StringTable.TextTable094(StringTable.TableVersion))
        row.SubItems.Add(MWP_Anlagen.HeatPumps(e).einzelmodule(0).hersteller.strasse)
        row = Nothing
        row = detailList.Items.Add(StringTable.TextTable095(StringTable.TableVersion) & StringTable2.GetText(643507841) & StringTable.TextTable096(StringTable.TableVersion))
        row.SubItems.Add(MWP_Anlagen.HeatPumps(e).einzelmodule(0).hersteller.PostalCode & StringTable2.GetText(643529776) & MWP_Anlagen.HeatPumps(e).einzelmodule(0).hersteller.City)
        row = Nothing
        ' This value comes from RecordLoader.Records(1) in the current language, not from the
        ' manufacturer record, so it is the same for every heat pump.
        row = detailList.Items.Add(StringTable.TextTable097(StringTable.TableVersion))
        row.SubItems.Add(RecordLoader.Records(1).Values(StringTable.TableVersion))
        row = Nothing
        row = detailList.Items.Add(StringTable.TextTable098(StringTable.TableVersion))
        row.SubItems.Add(MWP_Anlagen.HeatPumps(e).einzelmodule(0).hersteller.telefon)
        row = Nothing
        row = detailList.Items.Add(StringTable.TextTable099(StringTable.TableVersion))
        row.SubItems.Add(MWP_Anlagen.HeatPumps(e).einzelmodule(0).hersteller.internet)
        row = Nothing
        row = detailList.Items.Add(StringTable2.GetText(643529776))
        row.SubItems.Add(StringTable2.GetText(643529776))
        row = Nothing
        ' The savings row indexes HeatPumps by PlantAnalysis.SelectedPlantIndex, not by e. A positive
        ' saving gets one label and zero or a loss the other; both format the value with the unit
        ' of the selected catalog entry.
        If MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).ersparnis > 0 Then
            row = detailList.Items.Add(StringTable.TextTable100(StringTable.TableVersion))
            row.SubItems.Add(Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).ersparnis, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit) & StringTable2.GetText(643529776) & StringTable.TextTable135(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable194(StringTable.TableVersion))
            row = Nothing
        Else
            row = detailList.Items.Add(StringTable.TextTable101(StringTable.TableVersion))
            row.SubItems.Add(Format(MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).ersparnis, StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit) & StringTable2.GetText(643529776) & StringTable.TextTable135(StringTable.TableVersion) & StringTable2.GetText(643529776) & StringTable.TextTable194(StringTable.TableVersion))
            row = Nothing
        End If
        ' -2 asks the ListView to size the column automatically; it runs after all rows exist, so
        ' the sizing sees the final text.
        detailList.Columns(0).Width = -2
        detailList.Columns(1).Width = -2
        detailList.Columns(0).TextAlign = HorizontalAlignment.Right
        detailList.Columns(1).TextAlign = HorizontalAlignment.Center
        ' The count check keeps an empty list from raising an index error when the first row is
        ' selected.
        If detailList.Items.Count > 0 Then
            detailList.Items(0).Selected = True
        End If
        detailList = Nothing
    End Sub

    ''' <summary>
    ''' Builds a monthly annuity loan plan for HeatPumps(e) from the form inputs and merges it into
    ''' yearly cashflow, present value, interest, repayment and residual-debt arrays.
    ''' </summary>
    Sub CalculateFinancing(ByVal e As Integer)
        Dim hasError As Boolean
        Dim monthIndex, yearIndex As Integer
        Dim monthsInYear, firstMonth, lastMonth As Integer
        'Kreditsumme, Zinssatz, Laufzeit
        If CalculationDone Then
            Exit Sub
        End If
        'Kreditperiode einlesen
        Dim creditPeriod As Integer
        ' A start on 1 January lets the loan run over all Utilities2.StatusCode years, and any
        ' other start allows one year less; for example, StatusCode 20 with a start on 1 April
        ' gives creditPeriod 19, which caps the term at 228 months.
        If (Month(FormDataStore.Parameters(0).StartDate) = 1) And (FormDataStore.Parameters(0).StartDate.Day = 1) Then
            creditPeriod = Utilities2.StatusCode
        Else
            creditPeriod = Utilities2.StatusCode - 1
        End If
        With DetailsForm
            If IsNumeric(.SeventhTextBox.Text) Then
                ' Own funds may not exceed finvestsumme plus RunTimeSeconds, which keeps the
                ' credit sum below at zero or above; a non-numeric entry sets hasError without a
                ' message box.
                If CLng(.SeventhTextBox.Text) <= (MWP_Anlagen.HeatPumps(e).finvestsumme + FormDataStore.Parameters(0).RunTimeSeconds) Then
                    FormDataStore.Parameters(0).OwnFunds = CLng(.SeventhTextBox.Text)
                Else
                    MsgBox(StringResources.CreditAmountMessages(FormTextLoader.StepCounter), MsgBoxStyle.Critical, DetailsForm.Text)
                    hasError = True
                End If
            Else
                hasError = True
            End If
            If IsNumeric(.TextBox03.Text) Then
                ' The rate is entered in percent and stored as a fraction, so 6 becomes 0.06; only
                ' values above 100 are rejected here.
                If CDbl(.TextBox03.Text) <= 100 Then
                    FormDataStore.Parameters(0).InterestRate = CDbl(.TextBox03.Text) / 100
                Else
                    MsgBox(StringResources.InterestRateMessages(FormTextLoader.StepCounter), MsgBoxStyle.Critical, DetailsForm.Text)
                    hasError = True
                End If
            Else
                hasError = True
            End If
            If IsNumeric(.TextBox05.Text) Then
                If CInt(.TextBox05.Text) > 0 Then
                    ' A term longer than creditPeriod * 12 months is cut back and written into the
                    ' text box so the user sees the capped value; zero or a negative term is an
                    ' error.
                    If CInt(.TextBox05.Text) <= (creditPeriod * 12) Then
                    Else
                        .TextBox05.Text = creditPeriod * 12
                    End If
                    FormDataStore.Parameters(0).LoanTermMonths = CInt(.TextBox05.Text)
                Else
                    hasError = True
                    MsgBox(StringResources.LoanTermMessages(FormTextLoader.StepCounter), MsgBoxStyle.Critical, DetailsForm.Text)
                End If
            Else
                hasError = True
            End If
            ' On any error the list is cleared, the chart is hidden and the method returns before
            ' the ReDim statements, so the arrays from the previous run stay as they were.
            If hasError Then
                .ListViewTwo.Clear()
                .ChartThree.Visible = False
                Exit Sub
            Else
                .ChartThree.Visible = True
            End If
        End With
        'Berechnung
        ReDim MWP_Anlagen.HeatPumps(e).feinnahmen(Utilities2.StatusCode)
        ' ReDim without Preserve zeroes every array, and the slot 0 totals and cumulative sums
        ' rely on that start; frestschuld keeps months 1 to 12 of each year in its second
        ' dimension.
        ReDim MWP_Anlagen.HeatPumps(e).fkosten(Utilities2.StatusCode)
        ReDim MWP_Anlagen.HeatPumps(e).fcashflow(Utilities2.StatusCode)
        ReDim MWP_Anlagen.HeatPumps(e).fcashflowkumuliert(Utilities2.StatusCode)
        ReDim MWP_Anlagen.HeatPumps(e).fkapitalwert(Utilities2.StatusCode)
        ReDim MWP_Anlagen.HeatPumps(e).frestschuld(Utilities2.StatusCode, 12)
        ReDim MWP_Anlagen.HeatPumps(e).ftilgung(Utilities2.StatusCode)
        ' The credit sum is the investment plus RunTimeSeconds minus own funds; finvestsumme
        ' 10000, RunTimeSeconds 2000 and own funds 0 give 12000.
        MWP_Anlagen.HeatPumps(e).fkreditsumme = MWP_Anlagen.HeatPumps(e).finvestsumme + FormDataStore.Parameters(0).RunTimeSeconds - FormDataStore.Parameters(0).OwnFunds
        DetailsForm.TextBox04.Text = Format(MWP_Anlagen.HeatPumps(e).fkreditsumme, StringTable2.GetText(643530951))
        If FormDataStore.Parameters(0).InterestRate > 0 Then
            ' The monthly annuity is A = K·r·q^n / (q^n − 1), with r = InterestRate / 12 and q = 1
            ' + r; K 12000 at 6 % over 12 months gives r 0.005, q^12 ≈ 1.06168 and A ≈ 1032.80.
            MWP_Anlagen.HeatPumps(e).fannuitaet = MWP_Anlagen.HeatPumps(e).fkreditsumme * FormDataStore.Parameters(0).InterestRate / 12 * ((1 + FormDataStore.Parameters(0).InterestRate / 12) ^ FormDataStore.Parameters(0).LoanTermMonths) / (((1 + FormDataStore.Parameters(0).InterestRate / 12) ^ FormDataStore.Parameters(0).LoanTermMonths) - 1)
        Else
            ' With a rate of zero or below, the annuity is plain repayment, K divided by the term,
            ' so 12000 over 12 months gives 1000; validation has already ruled out a zero term.
            MWP_Anlagen.HeatPumps(e).fannuitaet = MWP_Anlagen.HeatPumps(e).fkreditsumme / FormDataStore.Parameters(0).LoanTermMonths
        End If
        DetailsForm.TextBox02.Text = Format(MWP_Anlagen.HeatPumps(e).fannuitaet, StringTable2.GetText(643488123))
        Dim monthsTotal As Integer
        Dim monthCounter As Integer
        ' Each pass fills one year's slot and adds to the slot 0 totals; monthsTotal and
        ' monthCounter carry across years.
        For yearIndex = 1 To Utilities2.StatusCode
            If yearIndex = 1 Then
            Else
                MWP_Anlagen.HeatPumps(e).feinnahmen(yearIndex) = 0
            End If
            MWP_Anlagen.HeatPumps(e).feinnahmen(0) = MWP_Anlagen.HeatPumps(e).feinnahmen(0) + MWP_Anlagen.HeatPumps(e).feinnahmen(yearIndex)
            'Anzahl Monate Zins-/Tilgungsberechnung
            If Not DetailsForm.CheckBoxTilgungkumulieren.Checked Then
                Select Case yearIndex
                    Case 1
                        'Monate bis Kreditperiode Folgejahr
                        monthsInYear = 12 - Month(FormDataStore.Parameters(0).StartDate) + 1
                    ' Case 1 is tested first, so with StatusCode 1 the only year is treated as a
                    ' first year; a January start on a later day gives 12 months in year 1 and 0
                    ' in the last year.
                    Case Utilities2.StatusCode
                        If (Month(FormDataStore.Parameters(0).StartDate) = 1) And (FormDataStore.Parameters(0).StartDate.Day = 1) Then
                            monthsInYear = 12
                        Else
                            monthsInYear = Month(FormDataStore.Parameters(0).StartDate) - 1
                        End If
                    Case Else
                        monthsInYear = 12
                End Select
            Else
                monthsInYear = 12
            End If
            monthsTotal = monthsTotal + monthsInYear
            ' Once the months counted so far exceed LoanTermMonths, the year is cut to what
            ' remains and later years fall to zero; a 24-month term from April gives 9, then 12,
            ' then 12 − 9 = 3, and the next year would be −9, which is clamped to 0.
            If monthsTotal > FormDataStore.Parameters(0).LoanTermMonths Then
                monthsInYear = monthsInYear - (monthsTotal - FormDataStore.Parameters(0).LoanTermMonths)
                If monthsInYear < 0 Then
                    monthsInYear = 0
                End If
            End If
            'Restschuld
            If monthsInYear > 0 Then
                Select Case yearIndex
                    Case 1
                        ' The first year always ends in December, so its months run from 13 −
                        ' monthsInYear to 12 (9 months give 4 to 12); later years start in
                        ' January.
                        firstMonth = 13 - monthsInYear
                        lastMonth = 12
                    Case Else
                        firstMonth = 1
                        lastMonth = monthsInYear
                End Select
                For monthIndex = firstMonth To lastMonth
                    ' monthCounter counts loan months across all years and serves as the exponent
                    ' in the residual-debt formula.
                    monthCounter = monthCounter + 1
                    If FormDataStore.Parameters(0).InterestRate > 0 Then
                        ' The residual after m months is K·q^m + A·(1 − q^m) / r; in the example,
                        ' month 1 gives 12060 − 1032.80 = 11027.20.
                        MWP_Anlagen.HeatPumps(e).frestschuld(yearIndex, monthIndex) = MWP_Anlagen.HeatPumps(e).fkreditsumme * ((1 + FormDataStore.Parameters(0).InterestRate / 12) ^ monthCounter) + MWP_Anlagen.HeatPumps(e).fannuitaet * (1 - ((1 + FormDataStore.Parameters(0).InterestRate / 12) ^ monthCounter)) / (FormDataStore.Parameters(0).InterestRate / 12)
                    Else
                        ' With a rate of zero or below, the debt falls by one annuity per month:
                        ' 12000 − 1000·m.
                        MWP_Anlagen.HeatPumps(e).frestschuld(yearIndex, monthIndex) = MWP_Anlagen.HeatPumps(e).fkreditsumme - MWP_Anlagen.HeatPumps(e).fannuitaet * monthCounter
                    End If
                    ' Each month's interest is charged on the debt at the end of the previous
                    ' month, so fkosten collects interest only; repayment is derived afterwards.
                    Select Case yearIndex
                        Case 1
                            Select Case monthIndex
                                Case firstMonth
                                    'Zinsen
                                    MWP_Anlagen.HeatPumps(e).fkosten(yearIndex) = MWP_Anlagen.HeatPumps(e).fkosten(yearIndex) + MWP_Anlagen.HeatPumps(e).fkreditsumme * (FormDataStore.Parameters(0).InterestRate / 12)
                                Case Else
                                    MWP_Anlagen.HeatPumps(e).fkosten(yearIndex) = MWP_Anlagen.HeatPumps(e).fkosten(yearIndex) + MWP_Anlagen.HeatPumps(e).frestschuld(yearIndex, monthIndex - 1) * (FormDataStore.Parameters(0).InterestRate / 12)
                            End Select
                        Case Else
                            'Folgejahr
                            Select Case monthIndex
                                ' January reads December of the previous year, which is always
                                ' filled when this branch runs, because year 1 ends in month 12
                                ' and a shortened year leaves no months for the next one.
                                Case 1
                                    'Zinsen
                                    MWP_Anlagen.HeatPumps(e).fkosten(yearIndex) = MWP_Anlagen.HeatPumps(e).fkosten(yearIndex) + MWP_Anlagen.HeatPumps(e).frestschuld(yearIndex - 1, 12) * (FormDataStore.Parameters(0).InterestRate / 12)
                                Case Else
                                    'Zinsen
                                    MWP_Anlagen.HeatPumps(e).fkosten(yearIndex) = MWP_Anlagen.HeatPumps(e).fkosten(yearIndex) + MWP_Anlagen.HeatPumps(e).frestschuld(yearIndex, monthIndex - 1) * (FormDataStore.Parameters(0).InterestRate / 12)
                            End Select
                    End Select
                Next
                ' The year's repayment is the annuities paid minus that year's interest; the
                ' example's 12 × 1032.80 = 12393.60 less 393.60 of interest repays the full 12000.
                MWP_Anlagen.HeatPumps(e).ftilgung(yearIndex) = MWP_Anlagen.HeatPumps(e).fannuitaet * monthsInYear - MWP_Anlagen.HeatPumps(e).fkosten(yearIndex)
                MWP_Anlagen.HeatPumps(e).fkosten(0) = MWP_Anlagen.HeatPumps(e).fkosten(0) + MWP_Anlagen.HeatPumps(e).fkosten(yearIndex)
            End If
            ' The financed cashflow adds feinnahmen to the unit's own cashflow and subtracts
            ' interest only, not repayment; year 1 also subtracts RunTimeSeconds once.
            MWP_Anlagen.HeatPumps(e).fcashflow(yearIndex) = MWP_Anlagen.HeatPumps(e).cashflow(yearIndex) + MWP_Anlagen.HeatPumps(e).feinnahmen(yearIndex) - MWP_Anlagen.HeatPumps(e).fkosten(yearIndex)
            If yearIndex = 1 Then
                MWP_Anlagen.HeatPumps(e).fcashflow(yearIndex) = MWP_Anlagen.HeatPumps(e).fcashflow(yearIndex) - FormDataStore.Parameters(0).RunTimeSeconds
            End If
            ' Year 1 builds on slot 0, which is still zero at this point; the present value adds
            ' the cashflow discounted at the annual loan rate, so 1000 in year 2 at 6 % adds 1000
            ' / 1.1236 ≈ 890.
            MWP_Anlagen.HeatPumps(e).fcashflowkumuliert(yearIndex) = MWP_Anlagen.HeatPumps(e).fcashflowkumuliert(yearIndex - 1) + MWP_Anlagen.HeatPumps(e).fcashflow(yearIndex)
            'kapitalwert
            MWP_Anlagen.HeatPumps(e).fkapitalwert(yearIndex) = MWP_Anlagen.HeatPumps(e).fkapitalwert(yearIndex - 1) + MWP_Anlagen.HeatPumps(e).fcashflow(yearIndex) / (((FormDataStore.Parameters(0).InterestRate) + 1) ^ yearIndex)
        Next
        ' Slot 0 can receive the final cumulative total only after the loop, because during the
        ' loop it served as the zero start for year 1.
        MWP_Anlagen.HeatPumps(e).fcashflow(0) = MWP_Anlagen.HeatPumps(e).fcashflowkumuliert(Utilities2.StatusCode)
        MWP_Anlagen.HeatPumps(e).fcashflowkumuliert(0) = MWP_Anlagen.HeatPumps(e).fcashflowkumuliert(Utilities2.StatusCode)
        ' ftilgung(0) becomes the sum of the yearly repayments, and frestschuld(0, 12) copies the
        ' December residual of the last year as the remaining debt.
        MWP_Anlagen.HeatPumps(e).ftilgung(0) = 0
        For yearIndex = 1 To Utilities2.StatusCode
            MWP_Anlagen.HeatPumps(e).ftilgung(0) = MWP_Anlagen.HeatPumps(e).ftilgung(0) + MWP_Anlagen.HeatPumps(e).ftilgung(yearIndex)
        Next
        MWP_Anlagen.HeatPumps(e).frestschuld(0, 12) = MWP_Anlagen.HeatPumps(e).frestschuld(Utilities2.StatusCode, 12)
        ' These calls come last because they read the finished arrays of HeatPumps(e).
        Call UpdateInternalRates()
        'Ausgabe Finanzierungsplan
        Call PopulateCostList(e)
    End Sub

End Module
