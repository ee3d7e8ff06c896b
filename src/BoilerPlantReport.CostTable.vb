' Builds the cost and cashflow table for heat pump e in the details form's list view, in two
' passes. First it adds one labelled row for every invest, storage, electricity, maintenance,
' revenue, surcharge and result line. Then it walks the year columns and appends one formatted
' value to each row. Both passes make the same choices in the same order, so each value lands
' under its label. Those choices come from the project number, the per-module invest and
' maintenance details, the package-transfer and tariff settings in FormDataStore.Parameters(0),
' the generator flag, IsSecondOptionSet and the surcharges whose total is nonzero. After filling,
' rows whose values all match fixed texts are dropped, the columns are sized and a row near the
' end is selected.
Partial Module BoilerPlantReport


    ''' <summary>
    ''' Fills ListViewTwo on DetailsForm for heat pump e. Column 0 holds the row labels, then
    ''' there is one column per year and a last column with totals. All label rows are added first,
    ''' then the values are appended column by column.
    ''' </summary>
    Public Sub PopulateCostList(ByVal e As Integer)


        Dim costList As ListView
        Dim index As Integer
        Dim e1 As Integer
        Dim e2 As Integer ' beim Vorhandensein von Zeitversatz e1 = Startclm für WSP und e2 = Endclm
        Dim l As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer

        ' With a time offset, the surcharge loops read columns 1 through anzahleinzelmodule, one
        ' per single module; without one they read only column 0. For example, with an offset and
        ' anzahleinzelmodule = 3, l runs 1, 2, 3 in both surcharge loops below.
        If MWP_Anlagen.HeatPumps(e).zeitversatz_vorhanden = False Then
            e1 = 0
            e2 = 0
        ElseIf MWP_Anlagen.HeatPumps(e).zeitversatz_vorhanden = True Then
            e1 = 1
            e2 = MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
        End If
        costList = ApplicationHost.GetForms().DetailsForm.ListViewTwo
        ' Items and columns are cleared so that a repeated call rebuilds the table instead of
        ' appending to the previous heat pump's rows.
        costList.Clear()
        costList.Columns.Clear()
        costList.CheckBoxes = False
        costList.AllowColumnReorder = True
        costList.FullRowSelect = True
        ' Details view is what makes the columns and sub-items visible.
        costList.View = View.Details
        costList.MultiSelect = False
        costList.GridLines = True

        ' Column order is the label column, then StatusCode year columns, then a totals column;
        ' the year pass fills them in this same order. With StatusCode = 3 and SelectedYear = Y
        ' the headers read Y, Y+1, Y+2, then the totals header.
        costList.Columns.Add(StringTable.TextTable014(StringTable.TableVersion))
        For index = 1 To Utilities2.StatusCode
            costList.Columns.Add(CStr(FormDataStore.SelectedYear + index - 1))
        Next
        costList.Columns.Add(StringTable.TextTable015(StringTable.TableVersion))

        'Invest ggf getrennt ausgeben
        If MWP_Anlagen.HeatPumps(e).projektnummer = -1 And MWP_Anlagen.HeatPumps(e).dbkosteninvest = 0 Then 'Rest ausgeben als Zeilensumme ohne Jahressummen
            ' Each of the first three branches adds a single invest row, while the last branch
            ' adds one row per invest detail. In this first branch, with projektnummer = -1 and
            ' dbkosteninvest = 0, the label also gets the TextTable288 part between two extra
            ' separators.
            costList.Items.Add(StringTable.TextTable045(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable405(StringTable.TableVersion) + StringTable2.GetString(643511713) + StringTable.TextTable288(StringTable.TableVersion) + StringTable2.GetString(643498663))
        ElseIf MWP_Anlagen.HeatPumps(e).dbkosteninvest > 0 Then 'Rest ausgeben als Zeilensumme ohne Jahressummen
            costList.Items.Add(StringTable.TextTable045(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable405(StringTable.TableVersion))
        ElseIf FormDataStore.Parameters(0).IsPackageTransfer = True Then 'Übergabe des Rests der Investitionssumme als Einheit
            costList.Items.Add(StringTable.TextTable045(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable405(StringTable.TableVersion))
        Else


            ' Modules run from 0 through anzahleinzelmodule inclusive and details from 1, the same
            ' order as the invest value loop in the year pass. A detail whose total kosten(0) is
            ' negative gets its bare name, and any other detail gets the TextTable045 prefix.
            For index = 0 To MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                For l = 1 To MWP_Anlagen.HeatPumps(e).einzelmodule(index).anzahlinvest
                    If MWP_Anlagen.HeatPumps(e).einzelmodule(index).investdetail(l).kosten(0) < 0 Then
                        costList.Items.Add(MWP_Anlagen.HeatPumps(e).einzelmodule(index).investdetail(l).bezeichnung)
                    Else
                        costList.Items.Add(StringTable.TextTable045(StringTable.TableVersion) + StringTable2.GetString(643529776) + MWP_Anlagen.HeatPumps(e).einzelmodule(index).investdetail(l).bezeichnung)
                    End If
                Next

            Next

        End If

        ' IsLumpSum changes only the label text; the year pass always writes exactly one storage
        ' value row.
        If MWP_Anlagen.HeatPumps(e).waermespeicher(0).IsLumpSum = True Then
            costList.Items.Add(StringTable.TextTable046(StringTable.TableVersion) + StringTable2.GetString(643511713) + StringTable.TextTable288(StringTable.TableVersion) + StringTable2.GetString(643498663))
        Else
            costList.Items.Add(StringTable.TextTable046(StringTable.TableVersion))
        End If
        'Anpassung mit Zurechnungserträgen wenn der Rest der Fremdkosten als Paket erfasst wurde
        If FormDataStore.Parameters(0).RemainingExternalCost < 0 Then
            ' Only the label depends on the sign of RemainingExternalCost. In the year pass a
            ' negative amount is shown as its absolute value with a different format string.
            costList.Items.Add(StringTable.TextTable392(StringTable.TableVersion)) 'Übergabe Parameter ="Rest Fremdkosten mit Vorzeichen
        Else
            costList.Items.Add(StringTable.TextTable048(StringTable.TableVersion))
        End If

        If MWP_Anlagen.HeatPumps(e).stromerzeuger_aktiv = True Then
            ' This row exists only while stromerzeuger_aktiv is true, matching the conditional
            ' fuel cost value in the year pass.
            costList.Items.Add(StringTable.TextTable050(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable371(StringTable.TableVersion))
        End If

        'Warmewasserkosten
        If FormDataStore.Parameters(0).IsPackageTransfer = False Then
            ' Without package transfer, electricity takes three or four rows: base price, demand
            ' price, then either one consumption row when FlowTemperature equals ReturnTemperature
            ' or a high-tariff and a low-tariff row. With package transfer a single row is used.
            costList.Items.Add(StringTable.TextTable023(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable378(StringTable.TableVersion))
            costList.Items.Add(StringTable.TextTable023(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable379(StringTable.TableVersion))
            If FormDataStore.Parameters(0).FlowTemperature = FormDataStore.Parameters(0).ReturnTemperature Then 'Gleiche Tarife
                costList.Items.Add(StringTable.TextTable023(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable382(StringTable.TableVersion))
            Else
                costList.Items.Add(StringTable.TextTable023(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable160(StringTable.TableVersion))
                costList.Items.Add(StringTable.TextTable023(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable161(StringTable.TableVersion))
            End If
        ElseIf FormDataStore.Parameters(0).IsPackageTransfer = True Then 'Warmewasserkosten bei Übergabe der Menge auf Permanentstandlei

            costList.Items.Add(StringTable.TextTable023(StringTable.TableVersion))

        End If

        'Wartungskosten
        If MWP_Anlagen.HeatPumps(e).projektnummer = -1 And MWP_Anlagen.HeatPumps(e).dbkostenwartung = 0 Then 'Wartung einzeln 
            ' Maintenance labels follow the same three single-row cases as the invest labels.
            ' Otherwise one row is added per maintenance detail, in module order 0 through
            ' anzahleinzelmodule.
            costList.Items.Add(StringTable.TextTable052(StringTable.TableVersion) + StringTable2.GetString(643511713) + StringTable.TextTable288(StringTable.TableVersion) + StringTable2.GetString(643498663))
        ElseIf MWP_Anlagen.HeatPumps(e).dbkostenwartung > 0 Then 'Rest ausgeben als Zeilensumme ohne Jahressummen
            'Wartungskosten
            costList.Items.Add(StringTable.TextTable052(StringTable.TableVersion))
        ElseIf FormDataStore.Parameters(0).IsPackageTransfer = True Then 'Übergabe des Rests der Wartungssumme als Einheit
            costList.Items.Add(StringTable.TextTable052(StringTable.TableVersion))

        Else


            'Übergabe der Detailkosten
            For l = 0 To MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                For j = 1 To MWP_Anlagen.HeatPumps(e).einzelmodule(l).anzahlwartung
                    costList.Items.Add(MWP_Anlagen.HeatPumps(e).einzelmodule(l).wartungdetail(j).bezeichnung)
                Next
            Next

        End If

        ' This label gets the sum of three energy flow expense values computed in the year pass.
        costList.Items.Add(StringTable.TextTable183(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable381(StringTable.TableVersion)) '1 statt 2 Eingabekomponenten; Warmwasseraanteil ausgeliedert

        If IsSecondOptionSet = True Then
            ' The interest row exists only while IsSecondOptionSet is true, like the repayment and
            ' remaining-debt rows further down.
            costList.Items.Add(StringTable.TextTable054(StringTable.TableVersion)) 'Zinsen
        End If

        ' The empty label marks a spacer row. The year pass skips it by stepping rowIndex, and the
        ' cleanup loop never removes rows whose label is empty.
        costList.Items.Add(String.Empty) 'Zeile frei
        ' This row receives the heat feed-in revenue in the year pass.
        costList.Items.Add(StringTable.TextTable193(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable345(StringTable.TableVersion))

        ' Only surcharge items whose total Amounts(0) is nonzero get a row. The year pass applies
        ' the same test in the same loop order, so its values stay aligned with these labels.
        For l = e1 To e2
            For j = 1 To CashflowLoader.ScheduleLength
                For m = 1 To MWP_Anlagen.HeatPumps(e).zuschlag(j, l).Count
                    If MWP_Anlagen.HeatPumps(e).zuschlag(j, l).Items(m).Amounts(0) <> 0 Then
                        costList.Items.Add(MWP_Anlagen.HeatPumps(e).zuschlag(j, l).Items(m).Texts(StringTable.TableVersion))

                    End If

                Next m
            Next j
        Next l

        ' The surcharge total row is filled from PreviousPortfolio.kosten in the year pass.
        costList.Items.Add(StringTable.TextTable055(StringTable.TableVersion))
        'Zeile frei ausgeben
        costList.Items.Add(String.Empty)
        ' The result rows are cashflow, cumulative cashflow and internal rate. With
        ' IsSecondOptionSet, two more rows follow that the year pass fills with repayment and
        ' remaining debt.
        costList.Items.Add(StringTable.TextTable057(StringTable.TableVersion) + StringTable2.GetString(643511713) + StringTable.TextTable058(StringTable.TableVersion) + StringTable2.GetString(643498663))
        costList.Items.Add(StringTable.TextTable059(StringTable.TableVersion) + StringTable2.GetString(643511713) + StringTable.TextTable060(StringTable.TableVersion) + StringTable2.GetString(643498663))
        costList.Items.Add(StringTable.TextTable367(StringTable.TableVersion))
        If IsSecondOptionSet = True Then
            costList.Items.Add(StringTable.TextTable061(StringTable.TableVersion)) 'ergebnis
            costList.Items.Add(StringTable.TextTable062(StringTable.TableVersion)) 'IZM
        End If
        Dim yearIndex As Integer
        Dim sumDone As Boolean


        ' One pass runs per year column, plus one more for the totals. When yearIndex reaches
        ' StatusCode + 1 it is reset to 0, so every array is read at index 0 and the values fill
        ' the totals column. sumDone, which starts False, then makes the next pass exit at once
        ' after Next has raised yearIndex to 1. With StatusCode = 3 the passes read indexes 1, 2,
        ' 3 and then 0.
        For yearIndex = 1 To Utilities2.StatusCode + 1
            If sumDone = True Then
                Exit For
            End If
            If yearIndex = Utilities2.StatusCode + 1 Then
                yearIndex = 0
                sumDone = True
            End If

            Dim rowIndex As Integer
            ' rowIndex restarts at 0 on every pass and advances once for each label row added
            ' above, in the same order.
            rowIndex = 0
            ' Any project number other than -1 reads detailed or package invest values, followed
            ' by the storage row. With -1, two rows are filled, each showing a value only in year
            ' 1 and in the totals column.
            Select Case MWP_Anlagen.HeatPumps(e).projektnummer
                Case Is <> -1
                    'Investitionskosten
                    If FormDataStore.Parameters(0).IsPackageTransfer = False Then
                        For j = 0 To MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                            For k = 1 To MWP_Anlagen.HeatPumps(e).einzelmodule(j).anzahlinvest
                                ' A negative detail cost is shown as its absolute value with a
                                ' different format string from non-negative costs. The same sign
                                ' rule is repeated for package invest and for maintenance below.
                                If MWP_Anlagen.HeatPumps(e).einzelmodule(j).investdetail(k).kosten(yearIndex) < 0 Then
                                    costList.Items(rowIndex).SubItems.Add(Format(Math.Abs(MWP_Anlagen.HeatPumps(e).einzelmodule(j).investdetail(k).kosten(yearIndex)), StringTable2.GetString(643507817) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                                Else
                                    costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einzelmodule(j).investdetail(k).kosten(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                                End If
                                rowIndex = rowIndex + 1
                            Next k

                        Next j
                    ElseIf FormDataStore.Parameters(0).IsPackageTransfer = True Then
                        If MWP_Anlagen.HeatPumps(e).kosteninvest(yearIndex) < 0 Then
                            costList.Items(rowIndex).SubItems.Add(Format(Math.Abs(MWP_Anlagen.HeatPumps(e).kosteninvest(yearIndex)), StringTable2.GetString(643507817) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                        Else
                            costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kosteninvest(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                        End If
                        rowIndex = rowIndex + 1
                    End If

                    ' Storage volume appears only in the first year column and in the totals
                    ' column. Every other year gets a zero written with a third format string.
                    If yearIndex = 1 Or yearIndex = 0 Then
                        costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).waermespeicher(0).Volume, StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))

                    Else
                        costList.Items(rowIndex).SubItems.Add(Format(0, StringTable2.GetString(643506724) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                    End If
                    rowIndex = rowIndex + 1
                Case Else
                    If yearIndex = 1 Or yearIndex = 0 Then
                        ' kosteninvest is read at index 0 here, whichever column is being filled,
                        ' so year 1 and the totals column show the same invest amount.
                        costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kosteninvest(0), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                        rowIndex = rowIndex + 1
                        costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).waermespeicher(0).Volume, StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                        rowIndex = rowIndex + 1
                    Else
                        costList.Items(rowIndex).SubItems.Add(Format(0, StringTable2.GetString(643506724) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                        rowIndex = rowIndex + 1
                        costList.Items(rowIndex).SubItems.Add(Format(0, StringTable2.GetString(643506724) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                        rowIndex = rowIndex + 1
                    End If
            End Select

            'Anpassung mit Zurechnungserträgen wenn der Rest der Fremdkosten als Paket erfasst wurde
            If yearIndex = 1 Or yearIndex = 0 Then
                ' Remaining external cost is also placed only in year 1 and the totals column. A
                ' negative amount is written as its absolute value.
                If FormDataStore.Parameters(0).RemainingExternalCost < 0 Then 'Rest ausgeben als Zeilensumme ohne Jahressummen
                    costList.Items(rowIndex).SubItems.Add(Format(Math.Abs(FormDataStore.Parameters(0).RemainingExternalCost), StringTable2.GetString(643507817) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))

                Else
                    costList.Items(rowIndex).SubItems.Add(Format(FormDataStore.Parameters(0).RemainingExternalCost, StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                End If
            Else
                costList.Items(rowIndex).SubItems.Add(Format(0, StringTable2.GetString(643506724) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
            End If

            rowIndex = rowIndex + 1

            'Brennstoffkosten
            If MWP_Anlagen.HeatPumps(e).stromerzeuger_aktiv = True Then
                ' The fuel cost row is written only while stromerzeuger_aktiv is true, as in the
                ' label pass.
                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).stromerzeuger_brennstoffkosten(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                rowIndex = rowIndex + 1
            End If


            'Stromkosten
            'Stromkosten bei regulärem Stromfremdpreis
            If FormDataStore.Parameters(0).IsPackageTransfer = False Then
                ' Base price, demand price, then consumption: one row when flow and return
                ' temperatures are equal, otherwise a high-tariff row and then a low-tariff row,
                ' matching the label order.
                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kostensummestromfremd_grundpreis(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Grundkosten
                rowIndex = rowIndex + 1

                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kostensummestromfremd_leistungspreis(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Leistungskosten
                rowIndex = rowIndex + 1

                'Verbrauchskosten abhängig Hoch- oder Niedertarif
                If FormDataStore.Parameters(0).FlowTemperature = FormDataStore.Parameters(0).ReturnTemperature Then
                    costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kostensummestromfremd_arbeitspreis(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Arbeitskosten
                    rowIndex = rowIndex + 1
                Else
                    costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kostensummestromfremd_hochtarif(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Hochtarif
                    rowIndex = rowIndex + 1
                    costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kostensummestromfremd_niedertarif(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Niedertarif
                    rowIndex = rowIndex + 1
                End If
                'Übernahme der Stromfremdkosten als Monokost
            ElseIf FormDataStore.Parameters(0).IsPackageTransfer = True Then
                ' With package transfer, one row takes kostensummestromfremd at first index 0 for
                ' this year index.
                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kostensummestromfremd(0, yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                rowIndex = rowIndex + 1
            End If

            'Wartungskosten
            'Wartungskosten im Detail erfasst
            If MWP_Anlagen.HeatPumps(e).projektnummer <> -1 Then
                ' Detailed maintenance values run in the same module and detail order as their
                ' labels, with the same handling of negative amounts as the invest details.
                If FormDataStore.Parameters(0).IsPackageTransfer = False Then
                    'Übergabe der Detailkosten
                    For l = 0 To MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                        For j = 1 To MWP_Anlagen.HeatPumps(e).einzelmodule(l).anzahlwartung
                            If MWP_Anlagen.HeatPumps(e).einzelmodule(l).wartungdetail(j).kostenjahr(yearIndex) < 0 Then
                                costList.Items(rowIndex).SubItems.Add(Format(Math.Abs(MWP_Anlagen.HeatPumps(e).einzelmodule(l).wartungdetail(j).kostenjahr(yearIndex)), StringTable2.GetString(643507817) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                            Else
                                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einzelmodule(l).wartungdetail(j).kostenjahr(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                            End If

                            rowIndex = rowIndex + 1
                        Next j
                    Next l

                ElseIf FormDataStore.Parameters(0).IsPackageTransfer = True Then
                    ' Package transfer puts kostensummeinstand into a single row, using the same
                    ' sign handling.
                    If MWP_Anlagen.HeatPumps(e).kostensummeinstand(yearIndex) < 0 Then
                        costList.Items(rowIndex).SubItems.Add(Format(Math.Abs(MWP_Anlagen.HeatPumps(e).kostensummeinstand(yearIndex)), StringTable2.GetString(643507817) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))

                    Else
                        costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kostensummeinstand(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                    End If
                    rowIndex = rowIndex + 1

                End If

            Else
                ' Project number -1 writes kostensummeinstand as it is, in one row.
                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).kostensummeinstand(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                rowIndex = rowIndex + 1
            End If
            ' Adds aufwandkosten at this year index for energy flows 11, 13 and 17 of the current
            ' portfolio.
            costList.Items(rowIndex).SubItems.Add(Format(CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(11).aufwandkosten(yearIndex, 0) + CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(13).aufwandkosten(yearIndex, 0) + CALDEFEN_Anlagen.CurrentPortfolio.EnergyFlows(17).aufwandkosten(yearIndex, 0), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
            rowIndex = rowIndex + 1
            If IsSecondOptionSet = True Then
                ' The borrowing cost fkosten fills the interest row, which exists only with
                ' IsSecondOptionSet.
                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).fkosten(yearIndex), StringTable2.GetString(643507801) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Fremdkredit
                rowIndex = rowIndex + 1
            End If

            ' This extra step skips the spacer row, so the feed-in revenue lands on its own
            ' labelled row.
            rowIndex = rowIndex + 1
            costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).einnahmenwaermeeinspeisung(yearIndex), StringTable2.GetString(643507817) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Erlöse Wärmeeinspeisung

            rowIndex = rowIndex + 1
            For l = e1 To e2
                For j = 1 To CashflowLoader.ScheduleLength
                    For m = 1 To MWP_Anlagen.HeatPumps(e).zuschlag(j, l).Count
                        If MWP_Anlagen.HeatPumps(e).zuschlag(j, l).Items(m).Amounts(0) <> 0 Then
                            ' Positive surcharge amounts use the format string that other rows use
                            ' for absolute negative values. Zero or negative amounts use the one
                            ' used for the zero entries.
                            If MWP_Anlagen.HeatPumps(e).zuschlag(j, l).Items(m).Amounts(yearIndex) > 0 Then
                                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).zuschlag(j, l).Items(m).Amounts(yearIndex), StringTable2.GetString(643507817) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                            Else
                                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).zuschlag(j, l).Items(m).Amounts(yearIndex), StringTable2.GetString(643506724) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                            End If
                            rowIndex = rowIndex + 1
                        End If

                    Next m
                Next j
            Next l

            ' The surcharge total is read from PreviousPortfolio, not from this heat pump.
            ' rowIndex then steps by two to pass the spacer row.
            costList.Items(rowIndex).SubItems.Add(Format(CALDEFEN_Anlagen.PreviousPortfolio.kosten(0, yearIndex, 0), StringTable2.GetString(643507817) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Summe der Zuschläge
            rowIndex = rowIndex + 2
            costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).fcashflow(yearIndex), StringTable2.GetString(643506724) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Cashflow
            rowIndex = rowIndex + 1
            costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).fcashflowkumuliert(yearIndex), StringTable2.GetString(643506724) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Cashflowkumuliert
            rowIndex = rowIndex + 1
            ' Unlike the other cells, the internal rate format has no catalog name appended.
            costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).interner_zinsfuss(yearIndex), StringTable2.GetString(643506936))) 'Interner Zinsfuß
            rowIndex = rowIndex + 1
            If IsSecondOptionSet = True Then
                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).ftilgung(yearIndex), StringTable2.GetString(643506724) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Tilgung
                rowIndex = rowIndex + 1
                ' Remaining debt is read at second index 12 of frestschuld. No rowIndex step
                ' follows because this is the last row of the pass.
                costList.Items(rowIndex).SubItems.Add(Format(MWP_Anlagen.HeatPumps(e).frestschuld(yearIndex, 12), StringTable2.GetString(643506724) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) 'Frestschuld
            End If
        Next yearIndex

        'Anpassung der Spaltenbreite
        For yearIndex = 0 To costList.Columns.Count - 1

            ' Width -2 sizes each column to its header text. Every column except the label column
            ' is right-aligned for numbers.
            costList.Columns(yearIndex).Width = -2
            If yearIndex > 0 Then
                costList.Columns(yearIndex).TextAlign = HorizontalAlignment.Right

            End If
        Next yearIndex

        If costList.Items.Count > 0 Then
            ' Because MultiSelect is off, this selection is replaced by the one made after
            ' cleanup.
            costList.Items(0).Selected = True
        End If

        index = 0
        ' Each labelled row is removed when every value cell equals one of four fixed texts built
        ' from StringTable2 entries and the catalog name. A labelled row with no value cells is
        ' also removed, because keepRow stays False.
        Do While index < costList.Items.Count
            If costList.Items(index).Text <> String.Empty Then

                'Ininitalisierung entfernen
                Dim keepRow As Boolean = False
                For j = 1 To costList.Items(index).SubItems.Count - 1
                    If costList.Items(index).SubItems(j).Text <> StringTable2.GetString(643507402) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name And costList.Items(index).SubItems(j).Text <> StringTable2.GetString(643507785) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name And costList.Items(index).SubItems(j).Text <> StringTable2.GetString(643507779) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name And costList.Items(index).SubItems(j).Text <> StringTable2.GetString(643507765) Then
                        keepRow = True
                        Exit For
                    End If
                Next

                If keepRow = False Then
                    costList.Items(index).Remove()
                    ' Removing a row shifts the next one into this index, so index is stepped back
                    ' to check that row on the next round.
                    index = index - 1
                End If

            End If

            index = index + 1
        Loop

        'Anpassung der Listview Scolllstelle je nach Vorhandensein des Zinssatzes
        Dim offset As Integer = 0 'Offset bezüglich der letzten Nullzeilen
        ' offset counts rows at the end to skip when selecting: 2 for the rows that exist only
        ' with the interest option, plus 1 when the total internal rate is nonzero. With both, the
        ' fourth row from the end is selected.
        If IsSecondOptionSet = True Then
            offset = 2
        End If
        If MWP_Anlagen.HeatPumps(e).interner_zinsfuss(0) <> 0 Then
            offset = offset + 1

        End If

        If costList.Items.Count > 0 Then
            ' At least offset + 1 rows must remain after cleanup; otherwise the computed index is
            ' negative and the indexer throws.
            costList.Items(costList.Items.Count - offset - 1).Selected = True
        End If

        costList = Nothing
    End Sub
End Module
