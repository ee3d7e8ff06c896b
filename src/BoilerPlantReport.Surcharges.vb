' Fills two ListViews on the form returned by PriceCheckForm() from the grid
' HeatPumps(e).zuschlag, which is indexed by position (1 to CashflowLoader.ScheduleLength) and by
' module slot. Both subs choose their module slots the same way and rebuild their list, columns
' included, on every call. FillDetailListView lists the item entries whose first amount is
' nonzero. FillSummaryListView lists enabled, nonzero per-year values, sums the positive and
' negative ones separately, and writes a message built from those sums into
' Preischeck_Hinweis_Abzüge.
Imports WindowsApplication1.MWP_Anlagen

Partial Module BoilerPlantReport

    Public Sub FillDetailListView(ByVal e As Integer)

        ' When zeitversatz_vorhanden is False, only module slot 0 is read. When it is True, slots
        ' 1 through anzahleinzelmodule are read and slot 0 is skipped; for example,
        ' anzahleinzelmodule = 3 reads slots 1, 2 and 3.
        Dim startModule As Integer = 0
        Dim endModule As Integer = 0
        If HeatPumps(e).zeitversatz_vorhanden = False Then
            startModule = 0
            endModule = 0
        ElseIf HeatPumps(e).zeitversatz_vorhanden = True Then
            startModule = 1
            endModule = HeatPumps(e).anzahleinzelmodule
        End If

        Dim lvi_Zuschläge As ListView = ApplicationHost.GetForms().PriceCheckForm().Zusätze
        ' Reset first, so that a second call replaces the previous rows and columns instead of
        ' adding to them.
        lvi_Zuschläge.Clear()
        lvi_Zuschläge.Columns.Clear()
        lvi_Zuschläge.CheckBoxes = False
        lvi_Zuschläge.AllowColumnReorder = True
        lvi_Zuschläge.FullRowSelect = True
        lvi_Zuschläge.View = System.Windows.Forms.View.Details
        lvi_Zuschläge.MultiSelect = False
        lvi_Zuschläge.GridLines = True

        ' Five columns: column 0 holds the position as the item text and is hidden later, and
        ' column 2 holds the right-aligned amount.
        lvi_Zuschläge.Columns.Add(StringTable.TextTable033(StringTable.TableVersion))
        lvi_Zuschläge.Columns.Add(StringTable.TextTable014(StringTable.TableVersion))
        lvi_Zuschläge.Columns.Add(StringTable.TextTable192(StringTable.TableVersion))
        lvi_Zuschläge.Columns.Add(StringTable.TextTable035(StringTable.TableVersion))
        lvi_Zuschläge.Columns.Add(StringTable.TextTable036(StringTable.TableVersion))
        lvi_Zuschläge.Columns(2).TextAlign = HorizontalAlignment.Right
        lvi_Zuschläge.Columns(3).TextAlign = HorizontalAlignment.Right


        Dim rowCount As Integer = 0
        For moduleIndex = startModule To endModule
            For position = 1 To CashflowLoader.ScheduleLength
                ' Entries are read from index 1 up to Count; Items(0) is not read here.
                For entryIndex = 1 To HeatPumps(e).zuschlag(position, moduleIndex).Count
                    ' Only entries with a nonzero Amounts(0) become rows. Because rowCount rises
                    ' once per added item, rowCount - 1 is always the index of the row just added.
                    If HeatPumps(e).zuschlag(position, moduleIndex).Items(entryIndex).Amounts(0) <> 0 Then
                        rowCount += 1
                        lvi_Zuschläge.Items.Add(CStr(position))
                        lvi_Zuschläge.Items(rowCount - 1).SubItems.Add(HeatPumps(e).zuschlag(position, moduleIndex).Items(entryIndex).Texts(StringTable.TableVersion))
                        ' The amount's format string is the GetText result joined with the Name of
                        ' the catalog entry at SelectedIndex.
                        lvi_Zuschläge.Items(rowCount - 1).SubItems.Add(Format(HeatPumps(e).zuschlag(position, moduleIndex).Items(entryIndex).Amounts(0), (StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)))
                        lvi_Zuschläge.Items(rowCount - 1).SubItems.Add(HeatPumps(e).zuschlag(position, moduleIndex).Items(entryIndex).TextsB(StringTable.TableVersion))
                        lvi_Zuschläge.Items(rowCount - 1).SubItems.Add(HeatPumps(e).zuschlag(position, moduleIndex).Items(entryIndex).TextsC(StringTable.TableVersion))

                    End If
                Next
            Next
        Next
        ' Width 0 keeps the position in the item text but hides it; -2 auto-sizes the other
        ' columns to fit header and content.
        lvi_Zuschläge.Columns(0).Width = 0
        lvi_Zuschläge.Columns(1).Width = -2
        lvi_Zuschläge.Columns(2).Width = -2
        lvi_Zuschläge.Columns(3).Width = -2
        lvi_Zuschläge.Columns(4).Width = -2

        ' Items(0) is selected only when it exists; otherwise the list is hidden and the
        ' Zusätze_nicht_vorhanden control is shown instead.
        If lvi_Zuschläge.Items.Count > 0 Then
            lvi_Zuschläge.Items(0).Selected = True
            lvi_Zuschläge.Visible = True
            ApplicationHost.GetForms().PriceCheckForm().Zusätze_nicht_vorhanden.Visible = False
        Else
            lvi_Zuschläge.Visible = False
            ApplicationHost.GetForms().PriceCheckForm().Zusätze_nicht_vorhanden.Visible = True
        End If
        lvi_Zuschläge = Nothing
    End Sub
    Public Sub FillSummaryListView(ByVal e As Integer)

        Dim startModule As Integer = 0
        Dim endModule As Integer = 0
        If HeatPumps(e).zeitversatz_vorhanden = False Then
            startModule = 0
            endModule = 0
        ElseIf HeatPumps(e).zeitversatz_vorhanden = True Then
            startModule = 1
            endModule = HeatPumps(e).anzahleinzelmodule
        End If

        Dim lvi_Abzüge As ListView = ApplicationHost.GetForms().PriceCheckForm().Abzüge
        lvi_Abzüge.Clear()
        lvi_Abzüge.Columns.Clear()
        lvi_Abzüge.CheckBoxes = False
        lvi_Abzüge.AllowColumnReorder = True
        lvi_Abzüge.FullRowSelect = True
        lvi_Abzüge.View = System.Windows.Forms.View.Details
        lvi_Abzüge.MultiSelect = False
        lvi_Abzüge.GridLines = True

        lvi_Abzüge.Columns.Add(StringTable.TextTable033(StringTable.TableVersion))
        lvi_Abzüge.Columns.Add(StringTable.TextTable014(StringTable.TableVersion))
        lvi_Abzüge.Columns.Add(StringTable.TextTable192(StringTable.TableVersion))
        lvi_Abzüge.Columns.Add(StringTable.TextTable037(StringTable.TableVersion))
        lvi_Abzüge.Columns.Add(StringTable.TextTable039(StringTable.TableVersion))
        lvi_Abzüge.Columns(2).TextAlign = HorizontalAlignment.Right
        lvi_Abzüge.Columns(3).TextAlign = HorizontalAlignment.Center

        Dim gesamt_invertering As Double = 0
        Dim gesamt_mpp As Double = 0

        Dim rowCount As Integer = 0
        Dim message As String = String.Empty
        For moduleIndex = startModule To endModule
            For position = 1 To CashflowLoader.ScheduleLength
                ' yearIndex runs from 1 to Utilities2.StatusCode and becomes a year offset in
                ' column 3: with SelectedYear 5 and yearIndex 3, the row shows 7.
                For yearIndex = 1 To Utilities2.StatusCode
                    ' A row needs both an enabled flag and a nonzero value for that year; VB's And
                    ' evaluates both sides.
                    If HeatPumps(e).zuschlag(position, moduleIndex).EnabledFlags(yearIndex) = True And HeatPumps(e).zuschlag(position, moduleIndex).Values(yearIndex) <> 0 Then
                        rowCount += 1
                        lvi_Abzüge.Items.Add(CStr(position))
                        ' Every row of a given position and module uses the text of Items(0),
                        ' whatever the year.
                        lvi_Abzüge.Items(rowCount - 1).SubItems.Add(HeatPumps(e).zuschlag(position, moduleIndex).Items(0).Texts(StringTable.TableVersion))

                        ' Positive values add to gesamt_invertering and negative values to
                        ' gesamt_mpp. Since the amount column shows Math.Abs, the sign survives
                        ' only in which total it feeds.
                        If HeatPumps(e).zuschlag(position, moduleIndex).Values(yearIndex) > 0 Then
                            gesamt_invertering += HeatPumps(e).zuschlag(position, moduleIndex).Values(yearIndex)
                        Else
                            gesamt_mpp += HeatPumps(e).zuschlag(position, moduleIndex).Values(yearIndex)
                        End If
                        lvi_Abzüge.Items(rowCount - 1).SubItems.Add(Format(Math.Abs(HeatPumps(e).zuschlag(position, moduleIndex).Values(yearIndex)), (StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)))
                        lvi_Abzüge.Items(rowCount - 1).SubItems.Add(CStr(FormDataStore.SelectedYear + yearIndex - 1))
                        lvi_Abzüge.Items(rowCount - 1).SubItems.Add(HeatPumps(e).zuschlag(position, moduleIndex).Labels(StringTable.TableVersion, yearIndex))
                    End If
                Next
            Next
        Next

        lvi_Abzüge.Columns(0).Width = 0
        lvi_Abzüge.Columns(1).Width = -2
        lvi_Abzüge.Columns(2).Width = -2
        lvi_Abzüge.Columns(3).Width = -2
        lvi_Abzüge.Columns(4).Width = -2

        ' Either total is nonzero only if at least one row was added, so Items(0) exists here. The
        ' positive-total text forms the start of the message.
        If gesamt_invertering > 0 Then
            lvi_Abzüge.Visible = True
            lvi_Abzüge.Items(0).Selected = True
            message = StringTable.TextTable040(StringTable.TableVersion) & StringTable2.GetText(643529776) & Format(gesamt_invertering, (StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) & StringTable2.GetText(643529776) & StringTable.TextTable041(StringTable.TableVersion)
        End If

        ' The negative-total text is appended after any positive part, and its absolute value is
        ' shown.
        If gesamt_mpp < 0 Then
            lvi_Abzüge.Visible = True
            lvi_Abzüge.Items(0).Selected = True
            message = message & StringTable.TextTable042(StringTable.TableVersion) & StringTable2.GetText(643529776) & Format(Math.Abs(gesamt_mpp), (StringTable2.GetText(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)) & StringTable2.GetText(643532695)
        End If
        ' Each total sums values of one sign, so both are zero exactly when no row was added. In
        ' that case the list is hidden and the message is replaced by TextTable043.
        If gesamt_invertering = 0.0# And gesamt_mpp = 0.0# Then
            lvi_Abzüge.Visible = False
            message = StringTable.TextTable043(StringTable.TableVersion)
        End If

        ' Exactly one of the branches above has set message by this point, so the label is always
        ' overwritten.
        ApplicationHost.GetForms().PriceCheckForm().Preischeck_Hinweis_Abzüge.Text = message
        lvi_Abzüge = Nothing
    End Sub

End Module
