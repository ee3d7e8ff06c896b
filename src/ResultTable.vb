''' <summary>
''' Checks the current inputs and results for plausibility and shows the outcome in the input-check
''' ListView, with a pass or fail mark on each row. BuildResultRows fills the module-level _rows
''' array from several sources: price records, the shared parameters in FormDataStore, imported load
''' profiles and the heat pump at PlantAnalysis.SelectedPlantIndex. It compares each value with a
''' lower and an upper limit and stores both the numbers and their display texts. FillListView draws
''' the stored rows, calling BuildResultRows first if asked, and filters them by the errors-only
''' checkbox and by a summary flag. With rebuild False it shows whatever the last build left, and an
''' empty list if no build has run.
''' </summary>
Module ResultTable

    ''' <summary>
    ''' One check. The numeric Value is tested against LowerLimit and UpperLimit, while the three
    ''' Text fields hold what the list displays; for yes/no or date checks these texts are not
    ''' formatted from the numbers. IsInRange holds the outcome, and Remark is shown only for failed
    ''' rows. IsEnabled decides whether the row appears when FillListView is asked for a summary.
    ''' </summary>
    Private Structure ResultRow
        Public Category As String
        Public Label As String
        Public Detail As String
        Public Value As Double
        Public LowerLimit As Double
        Public UpperLimit As Double
        Public ValueText As String
        Public LowerText As String
        Public UpperText As String
        Public IsInRange As Boolean
        Public Remark As String
        Public IsEnabled As Boolean
    End Structure

    ''' <summary>
    ''' Rows live at indexes 1 to _rowCount, and index 0 is never filled. BuildResultRows allocates
    ''' 1000 slots, then trims the array to the rows it filled.
    ''' </summary>
    Private _rows() As ResultRow
    ''' <summary>
    ''' Number of filled rows. It is set to 1000 during a build and lowered by the final trim, and
    ''' FillListView loops up to this value.
    ''' </summary>
    Private _rowCount As Integer

    ''' <summary>
    ''' Redraws the list from scratch. With rebuild True it recomputes the rows first. With
    ''' summaryOnly True it keeps only rows with IsEnabled set and drops the last four columns. The
    ''' errors-only checkbox limits the list to rows that failed their check.
    ''' </summary>
    Public Sub FillListView(ByVal rebuild As Boolean, ByVal summaryOnly As Boolean)

        ' Read before any rebuild, and applied to every row in the loop below.
        Dim showErrorsOnly As Boolean = ApplicationHost.GetForms().InputCheckForm().ErrorsOnlyCheckBox().Checked

        If rebuild = True Then
            BuildResultRows()
        End If

        Dim resultList As ListView = ApplicationHost.GetForms().InputCheckForm().InputCheckListView()

        ' BeginUpdate, with the matching EndUpdate at the end, keeps the control from repainting
        ' while items and columns are rebuilt.
        resultList.BeginUpdate()

        ' Clearing both items and columns lets the column set switch between the full and the
        ' summary layout on each call.
        resultList.Clear()
        resultList.Columns.Clear()

        resultList.CheckBoxes = False
        resultList.AllowColumnReorder = True
        resultList.FullRowSelect = True
        resultList.View = View.Details
        resultList.MultiSelect = False
        resultList.GridLines = True

        ' Eight headers. In order, they match the cells added to each item: Category, Label,
        ' Detail, ValueText, LowerText, UpperText, the status text and Remark.
        resultList.Columns.Add((StringTable.TextTable291(StringTable.TableVersion)))
        resultList.Columns.Add((StringTable.TextTable014(StringTable.TableVersion)))
        resultList.Columns.Add((StringTable.TextTable292(StringTable.TableVersion)))
        resultList.Columns.Add((StringTable.TextTable293(StringTable.TableVersion)))
        resultList.Columns.Add((StringTable.TextTable294(StringTable.TableVersion)))
        resultList.Columns.Add((StringTable.TextTable295(StringTable.TableVersion)))
        resultList.Columns.Add((StringTable.TextTable296(StringTable.TableVersion)))
        resultList.Columns.Add((StringTable.TextTable036(StringTable.TableVersion)))


        Dim item As ListViewItem
        Dim redSubItem As ListViewItem.ListViewSubItem
        Dim greenSubItem As ListViewItem.ListViewSubItem

        ' A row needs to pass both filters to be shown. Example: with errors-only on and
        ' summaryOnly True, a failed row with IsEnabled False is still hidden, while a passed row
        ' is hidden whatever IsEnabled holds.
        For rowIndex As Integer = 1 To _rowCount
            If showErrorsOnly = False Or _rows(rowIndex).IsInRange = False Then
                If summaryOnly = False Or _rows(rowIndex).IsEnabled = True Then
                    item = resultList.Items.Add(_rows(rowIndex).Category)
                    ' Without this, the item's own style would override the red or green colour
                    ' set on the status cell.
                    item.UseItemStyleForSubItems = False
                    item.SubItems.Add(_rows(rowIndex).Label)
                    item.SubItems.Add(_rows(rowIndex).Detail)
                    item.SubItems.Add(_rows(rowIndex).ValueText)
                    item.SubItems.Add(_rows(rowIndex).LowerText)
                    item.SubItems.Add(_rows(rowIndex).UpperText)
                    ' The status cell goes into column 6. The remark cell is added only for failed
                    ' rows, so a passed row has seven cells and its remark column stays blank even
                    ' when Remark holds text, as it does for the alternate temperature rows.
                    Select Case _rows(rowIndex).IsInRange
                        Case False
                            redSubItem = item.SubItems.Add(StringResources.TextNotOk(FormTextLoader.StepCounter))
                            redSubItem.ForeColor = Color.Red
                            redSubItem = Nothing

                            item.SubItems.Add(_rows(rowIndex).Remark)
                        Case True
                            greenSubItem = item.SubItems.Add(StringResources.TextOk(FormTextLoader.StepCounter))
                            greenSubItem.ForeColor = Color.Green
                            greenSubItem = Nothing
                    End Select
                    item = Nothing
                End If
            End If
        Next

        ' Width -2 lets the ListView size each column automatically using its header, so header
        ' texts of any length fit without fixed pixel widths.
        resultList.Columns(0).Width = -2
        resultList.Columns(1).Width = -2
        resultList.Columns(2).Width = -2
        resultList.Columns(3).Width = -2
        resultList.Columns(4).Width = -2
        resultList.Columns(5).Width = -2
        resultList.Columns(6).Width = -2
        resultList.Columns(7).Width = -2

        ' The category, label and remark columns are left-aligned; the detail, value, limit and
        ' status columns are centred.
        resultList.Columns(0).TextAlign = HorizontalAlignment.Left
        resultList.Columns(1).TextAlign = HorizontalAlignment.Left
        resultList.Columns(2).TextAlign = HorizontalAlignment.Center
        resultList.Columns(3).TextAlign = HorizontalAlignment.Center
        resultList.Columns(4).TextAlign = HorizontalAlignment.Center
        resultList.Columns(5).TextAlign = HorizontalAlignment.Center
        resultList.Columns(6).TextAlign = HorizontalAlignment.Center
        resultList.Columns(7).TextAlign = HorizontalAlignment.Left

        ' Columns are removed from index 7 downward so the lower indexes stay stable; removing 4
        ' first would shift the later columns, and RemoveAt(7) would then be out of range. Only
        ' category, label, detail and value remain, and the extra cells each item holds are simply
        ' not shown.
        If summaryOnly = True Then
            resultList.Columns.RemoveAt(7)
            resultList.Columns.RemoveAt(6)
            resultList.Columns.RemoveAt(5)
            resultList.Columns.RemoveAt(4)
        End If

        resultList.EndUpdate()

        resultList = Nothing

    End Sub

    ''' <summary>
    ''' Recomputes every check row in a fixed order: price-record rows, temperature and share
    ''' inputs, load profiles and corrections, then date, interest and funding inputs, and finally
    ''' the selected heat pump. Each block advances rowIndex and fills one slot through With. Some
    ''' blocks run only when a condition holds, so row positions shift with the inputs and no code
    ''' may refer to a row by a fixed index.
    ''' </summary>
    Public Sub BuildResultRows()

        Dim rowIndex As Integer
        Dim label As String
        Dim earliestDate As DateTime
        Dim latestDate As DateTime
        Dim uncoveredSum As Double
        Dim projectNumber As Integer

        ' Allocating slots 0 to 1000 up front and trimming afterwards avoids counting rows in
        ' advance; more than 1000 filled rows would run past the array. ReDim also resets every
        ' field, so fields a block does not set, such as IsEnabled or Remark, start as False or
        ' Nothing.
        _rowCount = 1000
        ReDim _rows((_rowCount))

        ' One flag per price record. The array is sized by the UBound of Records, so RecordCount
        ' must not exceed that bound.
        Dim usedRecords(UBound(PriceTable.Records)) As Boolean

        ' A record counts as used when it is active in PriceTable and at least one plant in the
        ' current portfolio has the matching input active. The flag is only ever set, never
        ' cleared, so one plant is enough.
        For plantIndex As Integer = 1 To WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen
            For recordIndex As Integer = 1 To PriceTable.RecordCount
                If PriceTable.Records(recordIndex).IsActive = True Then

                    If WindowsApplication1.CALDEFEN_Anlagen.CurrentPortfolio.anlagen(plantIndex).input(recordIndex).aktiv = True Then

                        usedRecords(recordIndex) = True

                    End If
                End If
            Next
        Next

        ' Each used record yields two consecutive rows, a price row and an interest row, in record
        ' order.
        For recordIndex As Integer = 1 To PriceTable.RecordCount
            If usedRecords(recordIndex) = True Then
                rowIndex = rowIndex + 1
                ' Every row up to the load profiles uses TextTable346 as its category.
                With _rows(rowIndex)
                    .Category = StringTable.TextTable346(StringTable.TableVersion)


                    ' Suffix text for the label. For TableVersion 3 it is passed through
                    ' ChangeFirstLetterCase with False before being joined to the record name.
                    label = StringTable.TextTable163(StringTable.TableVersion)


                    Select Case StringTable.TableVersion
                        Case 3
                            label = Utilities2.ChangeFirstLetterCase(StringTable.TextTable163(StringTable.TableVersion), False)
                    End Select

                    .Label = PriceTable.Records(recordIndex).Names(StringTable.TableVersion) & StringTable2.GetString(643529776) & label

                    ' The selected catalog entry decides the scale. When it is inactive, the raw
                    ' price is compared with 0.03 to 0.12 times Scale times the entry Price. When
                    ' it is active, the price and both limits are multiplied by 100, so the
                    ' outcome is the same. Example with Scale 1 and Price 1: a price of 0.08 lies
                    ' in 0.03..0.12, and as 8 it lies in 3..12.
                    Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                        Case False
                            .Value = PriceTable.Records(recordIndex).Prices(0)
                            .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetString(643507116) & PriceTable.Records(recordIndex).Code


                            .LowerLimit = 0.03 * PriceTable.Records(recordIndex).Scale * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                            .UpperLimit = 0.12 * PriceTable.Records(recordIndex).Scale * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price


                        Case True
                            .Value = PriceTable.Records(recordIndex).Prices(0) * 100
                            .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.GetString(643507116) & PriceTable.Records(recordIndex).Code
                            .LowerLimit = 3 * PriceTable.Records(recordIndex).Scale * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                            .UpperLimit = 12 * PriceTable.Records(recordIndex).Scale * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price

                    End Select

                    ' All three texts use the same StringTable2 format here, whereas the limit
                    ' texts of the rows below use a different one from the value text.
                    .ValueText = Format((.Value), StringTable2.GetString(643499764))
                    .LowerText = Format((.LowerLimit), StringTable2.GetString(643499764))
                    .UpperText = Format((.UpperLimit), StringTable2.GetString(643499764))


                    ' Inclusive at both ends, like every numeric check in this method except the
                    ' start date.
                    If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                        .IsInRange = True
                    Else
                        .IsInRange = False
                    End If

                    .IsEnabled = True

                End With

                rowIndex = rowIndex + 1
                With _rows(rowIndex)
                    .Category = StringTable.TextTable346(StringTable.TableVersion)
                    .Label = PriceTable.Records(recordIndex).Names(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable162(StringTable.TableVersion)


                    ' Interest is stored as a fraction and checked in percent. A rate of 0.03
                    ' becomes 3, inside -2..5; a rate of 0.06 becomes 6 and fails.
                    .Value = PriceTable.Records(recordIndex).InterestRate * 100


                    ' Unlike the price row, the detail and the limits here are fixed and do not
                    ' depend on the catalog entry.
                    .Detail = StringTable2.GetString(643549720)
                    .LowerLimit = -2
                    .UpperLimit = 5

                    .ValueText = Format((.Value), StringTable2.GetString(643499764))
                    .LowerText = Format((.LowerLimit), StringTable2.GetString(643515915))
                    .UpperText = Format((.UpperLimit), StringTable2.GetString(643515915))


                    If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                        .IsInRange = True
                    Else
                        .IsInRange = False
                    End If

                    .IsEnabled = True
                End With

            End If
        Next


        ' Flow temperature uses the same catalog switch as the price rows: limits of 0.1..0.35
        ' times Price, or the value and limits times 100 when the entry is active. Example with
        ' Price 1: 0.2 passes, while 0.4 fails, as does 40 against 10..35.
        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable346(StringTable.TableVersion)
            .Label = StringTable.TextTable143(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable160(StringTable.TableVersion)


            Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                Case False
                    .Value = FormDataStore.Parameters(0).FlowTemperature
                    .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
                    .LowerLimit = 0.1 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                    .UpperLimit = 0.35 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                Case True
                    .Value = FormDataStore.Parameters(0).FlowTemperature * 100
                    .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit
                    .LowerLimit = 10 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                    .UpperLimit = 35 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
            End Select
            .ValueText = Format((.Value), StringTable2.GetString(643499764))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643515915))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643515915))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
            End If

            .IsEnabled = True
        End With


        ' Return temperature follows the flow row with limits of 0.08..0.33 times Price, or 8..33
        ' when the entry is active.
        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable346(StringTable.TableVersion)
            .Label = StringTable.TextTable143(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable161(StringTable.TableVersion)


            Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                Case False
                    .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
                    .Value = FormDataStore.Parameters(0).ReturnTemperature
                    .LowerLimit = 0.08 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                    .UpperLimit = 0.33 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price

                Case True
                    .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit
                    .Value = FormDataStore.Parameters(0).ReturnTemperature * 100
                    .LowerLimit = 8 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                    .UpperLimit = 33 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
            End Select


            .ValueText = Format((.Value), StringTable2.GetString(643499764))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643515915))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643515915))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
            End If

            .IsEnabled = True

        End With

        ' Two more temperature rows are added only when alternate temperatures are in use. Both
        ' carry a Remark even when they pass, but FillListView shows it only for failed rows.
        If FormDataStore.Parameters(0).UseAltTemperatures = True Then


            rowIndex = rowIndex + 1
            With _rows(rowIndex)
                .Category = StringTable.TextTable346(StringTable.TableVersion)
                ' The label repeats the flow-temperature label and appends TextTable340, which
                ' keeps the alternate rows apart from the main ones.
                .Label = StringTable.TextTable143(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable160(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable340(StringTable.TableVersion)


                Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                    Case False
                        .Value = FormDataStore.Parameters(0).AltFlowTemperature
                        .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
                        .LowerLimit = 0.1 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                        .UpperLimit = 0.35 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                    Case True
                        .Value = FormDataStore.Parameters(0).AltFlowTemperature * 100
                        .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit
                        .LowerLimit = 10 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                        .UpperLimit = 35 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                End Select
                .ValueText = Format((.Value), StringTable2.GetString(643499764))
                .LowerText = Format((.LowerLimit), StringTable2.GetString(643515915))
                .UpperText = Format((.UpperLimit), StringTable2.GetString(643515915))

                If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                    .IsInRange = True
                Else
                    .IsInRange = False
                End If

                .IsEnabled = True
                .Remark = StringResources.RemarkSecondTariff(FormTextLoader.StepCounter)
            End With


            ' Alternate return temperature, with the same 0.08..0.33 limits, or 8..33 when active,
            ' as the main return row.
            rowIndex = rowIndex + 1
            With _rows(rowIndex)
                .Category = StringTable.TextTable346(StringTable.TableVersion)
                .Label = StringTable.TextTable143(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable161(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable340(StringTable.TableVersion)


                Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                    Case False
                        .Value = FormDataStore.Parameters(0).AltReturnTemperature
                        .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
                        .LowerLimit = 0.08 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                        .UpperLimit = 0.33 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                    Case True
                        .Value = FormDataStore.Parameters(0).AltReturnTemperature * 100
                        .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit
                        .LowerLimit = 8 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                        .UpperLimit = 33 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                End Select
                .ValueText = Format((.Value), StringTable2.GetString(643499764))
                .LowerText = Format((.LowerLimit), StringTable2.GetString(643515915))
                .UpperText = Format((.UpperLimit), StringTable2.GetString(643515915))

                If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                    .IsInRange = True
                Else
                    .IsInRange = False
                End If

                .IsEnabled = True
                .Remark = StringResources.RemarkSecondTariff(FormTextLoader.StepCounter)
            End With

        End If

        ' A fraction checked in percent against -1..5. A share of 0.04 gives 4 and passes; 0.06
        ' gives 6 and fails.
        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable346(StringTable.TableVersion)
            .Label = StringTable.TextTable143(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable162(StringTable.TableVersion)
            .Detail = StringTable2.GetString(643549720)

            .Value = FormDataStore.Parameters(0).DhwShare * 100
            .LowerLimit = -1
            .UpperLimit = 5

            .ValueText = Format((.Value), StringTable2.GetString(643499764))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643515915))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643515915))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
            End If

            .IsEnabled = True
        End With


        ' This row appears only when the first extra value is positive. It passes only while
        ' ExtraEnabled is False: CByte(False) is 0, which lies inside 0..0, while True converts to
        ' a non-zero byte and fails with the supplement remark.
        If FormDataStore.Parameters(0).ExtraValues(0) > 0 Then

            rowIndex = rowIndex + 1
            With _rows(rowIndex)
                .Category = StringTable.TextTable346(StringTable.TableVersion)
                .Label = StringResources.LabelSupplement(StringTable.TableVersion)
                .Detail = String.Empty

                .Value = CByte(FormDataStore.Parameters(0).ExtraEnabled)
                .LowerLimit = 0
                .UpperLimit = 0

                Select Case FormDataStore.Parameters(0).ExtraEnabled
                    Case False
                        .ValueText = StringTable.TextTable308(StringTable.TableVersion)
                    Case True
                        .ValueText = StringTable.TextTable307(StringTable.TableVersion)
                End Select

                ' Both limit texts show the text used for a False value, which is the only state
                ' that passes.
                .LowerText = StringTable.TextTable308(StringTable.TableVersion)
                .UpperText = StringTable.TextTable308(StringTable.TableVersion)

                If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                    .IsInRange = True
                Else
                    .IsInRange = False
                    .Remark = StringResources.RemarkSupplement(StringTable.TableVersion)
                End If
                .IsEnabled = True
            End With

        End If


        ' One row per imported load profile, indexes 1 to _loadIndex; with no profiles, no rows
        ' are added. The value is heizungbedarf plus WaterDemand and must lie in 10000..4000000.
        ' Example: 5000 + 3000 = 8000 fails the lower limit.
        For profileIndex As Integer = 1 To WindowsApplication1.MLastgangimport._loadIndex

            rowIndex = rowIndex + 1
            With _rows(rowIndex)
                ' The load-profile rows start a new category, which the correction, ratio and
                ' override rows share.
                .Category = StringTable.TextTable298(StringTable.TableVersion)
                .Label = StringTable.TextTable299(StringTable.TableVersion) & StringTable2.GetString(643529776) & profileIndex & StringTable2.GetString(643529776) & StringTable.TextTable302(StringTable.TableVersion)
                .Detail = StringTable2.GetString(643531592)
                .Value = WindowsApplication1.MLastgangimport._loadProfiles(profileIndex).heizungbedarf + WindowsApplication1.MLastgangimport._loadProfiles(profileIndex).WaterDemand
                .LowerLimit = 10000
                .UpperLimit = 4000000
                .ValueText = Format((.Value), StringTable2.GetString(643530951))
                .LowerText = Format((.LowerLimit), StringTable2.GetString(643530951))
                .UpperText = Format((.UpperLimit), StringTable2.GetString(643530951))

                If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                    .IsInRange = True
                Else
                    .IsInRange = False
                End If

                .IsEnabled = True

            End With
        Next


        ' Correction values are compared as they are, without percent scaling, against -5..5.
        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable298(StringTable.TableVersion)
            .Label = StringTable.TextTable185(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringResources.TextCorrection(FormTextLoader.StepCounter)
            .Detail = StringTable2.GetString(643549720)

            .Value = FormDataStore.Parameters(0).HeatingCorrection
            .LowerLimit = -5
            .UpperLimit = 5
            .ValueText = Format((.Value), StringTable2.GetString(643499764))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643499764))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643499764))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
            End If

            .IsEnabled = True

        End With

        ' Same check as the previous row, applied to HotWaterCorrection.
        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable298(StringTable.TableVersion)
            .Label = StringTable.TextTable184(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringResources.TextCorrection(FormTextLoader.StepCounter)
            .Detail = StringTable2.GetString(643549720)

            .Value = FormDataStore.Parameters(0).HotWaterCorrection
            .LowerLimit = -5
            .UpperLimit = 5
            .ValueText = Format((.Value), StringTable2.GetString(643499764))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643499764))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643499764))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
            End If

            .IsEnabled = True

        End With

        ' IsEnabled is never set here, so this row appears only in the full list and not in a
        ' summary.
        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable298(StringTable.TableVersion)

            .Label = StringResources.LabelHeatingHotWaterRatio(FormTextLoader.StepCounter)
            .Detail = String.Empty

            ' Math.Max keeps the divisor at 1 or more, so a zero hot-water value cannot cause a
            ' division by zero. Example: 12000 / 1500 = 8 passes 1..20, while 12000 with wertww 0
            ' is divided by 1, gives 12000 and fails.
            .Value = WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertheizungsumme / Math.Max(WindowsApplication1.MWaerme.YearlyNormalizedValues(0, 0).wertww, 1)
            .LowerLimit = 1
            .UpperLimit = 20
            .ValueText = Format((.Value), StringTable2.GetString(643499764))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643499764))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643499764))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False

            End If

        End With

        ' Passes only while the override checkbox on the options form is unchecked. The numbers
        ' are all 0 and the outcome is set directly rather than by a range test. IsEnabled is left
        ' False, so the row shows only in the full list.
        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable298(StringTable.TableVersion)

            .Label = StringResources.LabelManualOverride(FormTextLoader.StepCounter)
            .Detail = String.Empty

            .Value = 0
            .LowerLimit = 0
            .UpperLimit = 0
            .LowerText = StringResources.TextInactive(FormTextLoader.StepCounter)
            .UpperText = StringResources.TextInactive(FormTextLoader.StepCounter)

            Select Case ApplicationHost.GetForms().OptionsForm().OverrideCheckBox().Checked
                Case False
                    .ValueText = StringResources.TextInactive(FormTextLoader.StepCounter)
                    .IsInRange = True

                Case True
                    .ValueText = StringResources.TextActive(FormTextLoader.StepCounter)
                    .IsInRange = False
                    .Remark = StringResources.RemarkManualOverride(FormTextLoader.StepCounter)

            End Select
        End With


        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            ' The start-date, weekday, observation-period, interest and funding rows share this
            ' category.
            .Category = StringTable.TextTable304(StringTable.TableVersion)
            .Label = StringTable.TextTable179(StringTable.TableVersion)
            .Detail = String.Empty

            .Value = 0
            .LowerLimit = 0
            .UpperLimit = 0

            ' The limits move with the clock: the start date must fall strictly after now plus 14
            ' days and strictly before now plus one year. The same input can therefore pass today
            ' and fail later. The limit texts shown are these dates, not the numeric limits of 0.
            earliestDate = DateAdd(DateInterval.Day, 14, Now())
            latestDate = DateAdd(DateInterval.Year, 1, Now())

            .ValueText = Format((FormDataStore.Parameters(0).StartDate), StringTable2.GetString(643485612))
            .LowerText = Format((earliestDate), StringTable2.GetString(643485612))
            .UpperText = Format((latestDate), StringTable2.GetString(643485612))

            If FormDataStore.Parameters(0).StartDate > earliestDate And FormDataStore.Parameters(0).StartDate < latestDate Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkStartDate(FormTextLoader.StepCounter)
            End If

            .IsEnabled = True

        End With


        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable304(StringTable.TableVersion)
            .Label = StringTable.TextTable179(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable305(StringTable.TableVersion)
            .Detail = String.Empty

            ' Weekday with vbMonday numbers Monday as 1 through Sunday as 7, so 1..5 accepts
            ' Monday to Friday, and a Saturday start gives 6 and fails. WeekdayName, given the
            ' same first day, turns the numbers back into day names for the texts. IsEnabled stays
            ' False, so the row appears only in the full list.
            .Value = Weekday(FormDataStore.Parameters(0).StartDate, vbMonday)
            .LowerLimit = 1
            .UpperLimit = 5

            .ValueText = WeekdayName(Weekday(FormDataStore.Parameters(0).StartDate, vbMonday), False, vbMonday)


            .LowerText = WeekdayName(CInt(.LowerLimit), False, vbMonday)
            .UpperText = WeekdayName(CInt(.UpperLimit), False, vbMonday)

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
            End If

        End With

        rowIndex = rowIndex + 1
        With _rows(rowIndex)

            .Category = StringTable.TextTable304(StringTable.TableVersion)
            .Label = StringResources.LabelObservationPeriod(FormTextLoader.StepCounter)
            ' This assignment replaces the label set on the line before, so the label shown comes
            ' from TextTable167.
            .Label = StringTable.TextTable167(StringTable.TableVersion)
            .Detail = StringTable2.GetString(643517657)

            .Value = FormDataStore.Parameters(0).ObservationYears
            ' At least 10 years. The upper limit is also 10, unless the heat pump has
            ' zeitversatz_vorhanden and more than one module; then each module beyond the first
            ' adds one year. Example: 3 modules give 10 + 3 - 1 = 12, so 11 passes and 13 fails.
            .LowerLimit = 10


            ' This and all following plant rows read the single heat pump at
            ' PlantAnalysis.SelectedPlantIndex.
            If WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).zeitversatz_vorhanden = True Then


                If WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).anzahleinzelmodule = 1 Then
                    .UpperLimit = 10
                Else
                    .UpperLimit = 10 + WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).anzahleinzelmodule - 1
                End If
            Else
                .UpperLimit = 10
            End If

            .ValueText = Format((.Value), StringTable2.GetString(643547201))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643547201))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643547201))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkObservationPeriod(FormTextLoader.StepCounter)
            End If

            .IsEnabled = True

        End With


        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable304(StringTable.TableVersion)
            .Label = StringTable.TextTable052(StringTable.TableVersion) & StringTable2.GetString(643529776) & StringTable.TextTable162(StringTable.TableVersion)
            .Detail = StringTable2.GetString(643549720)

            ' InterestFactor is a growth factor. A factor of 1.02 gives (1.02 - 1) * 100 = 2,
            ' inside 0..2.5; 1.03 gives 3 and fails.
            .Value = (FormDataStore.Parameters(0).InterestFactor - 1) * 100
            .LowerLimit = 0
            .UpperLimit = 2.5

            .ValueText = Format((.Value), StringTable2.GetString(643499764))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643499764))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643499764))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False

            End If

            .IsEnabled = True

        End With


        ' Both funding rows exist only when HasFunding is set.
        If FormDataStore.Parameters(0).HasFunding = True Then

            rowIndex = rowIndex + 1
            With _rows(rowIndex)
                .Category = StringTable.TextTable304(StringTable.TableVersion)
                .Label = StringTable.TextTable311(StringTable.TableVersion)
                .Detail = String.Empty

                ' Same pattern as the supplement row: it passes only while FundingApproved is
                ' False.
                .Value = CByte(FormDataStore.Parameters(0).FundingApproved)
                .LowerLimit = 0
                .UpperLimit = 0

                Select Case FormDataStore.Parameters(0).FundingApproved
                    Case False
                        .ValueText = StringTable.TextTable308(StringTable.TableVersion)
                    Case True
                        .ValueText = StringTable.TextTable307(StringTable.TableVersion)
                End Select

                .LowerText = StringTable.TextTable308(StringTable.TableVersion)
                .UpperText = StringTable.TextTable308(StringTable.TableVersion)

                If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                    .IsInRange = True
                Else
                    .IsInRange = False
                    .Remark = StringResources.RemarkFunding(FormTextLoader.StepCounter)
                End If

                .IsEnabled = True

            End With

            rowIndex = rowIndex + 1
            With _rows(rowIndex)
                .Category = StringTable.TextTable304(StringTable.TableVersion)
                ' The label is read live from the option control on the funding form, so it
                ' follows whatever text that control shows.
                .Label = ApplicationHost.GetForms().FundingForm().FundingOption().Text
                .Detail = StringTable2.GetString(643549720)

                ' The rate is checked as a fraction against 0..0.1 but displayed times 100, while
                ' the limit texts format the raw limits. Example: 0.08 shows as 8 and passes,
                ' while 0.12 fails with the funding-rate remark.
                .Value = FormDataStore.Parameters(0).FundingRate
                .LowerLimit = 0
                .UpperLimit = 0.1

                .ValueText = Format((.Value * 100), StringTable2.GetString(643547201))
                .LowerText = Format((.LowerLimit), StringTable2.GetString(643547201))
                .UpperText = Format((.UpperLimit), StringTable2.GetString(643521413))

                If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                    .IsInRange = True
                Else
                    .IsInRange = False
                    .Remark = StringResources.RemarkFundingRate(FormTextLoader.StepCounter)
                End If

                .IsEnabled = True

            End With

        End If

        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            ' The heat-pump rows share this category, down to the uncovered-demand row.
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = StringTable.TextTable312(StringTable.TableVersion)
            .Detail = String.Empty

            ' A project number of -1 counts as none: Value 0 fails the 1..1 check and gets the
            ' project-number remark. Any other number passes.
            projectNumber = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).projektnummer

            If projectNumber <> -1 Then
                .Value = 1
                .ValueText = StringTable.TextTable079(StringTable.TableVersion)
            Else
                .Value = 0
                .ValueText = StringTable.TextTable080(StringTable.TableVersion)
            End If

            .LowerLimit = 1
            .UpperLimit = 1
            .LowerText = StringTable.TextTable079(StringTable.TableVersion)
            .UpperText = StringTable.TextTable079(StringTable.TableVersion)

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkProjectNumber(FormTextLoader.StepCounter)
            End If

            .IsEnabled = True

        End With

        ' The mode passes when fuehrungsart is 1 or 2. Its value text indexes ControlInfos by that
        ' same value, so fuehrungsart must be a valid index there even when the check fails. This
        ' row and the plant rows after it, up to the maintenance cost, leave IsEnabled False and
        ' show only in the full list.
        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = StringResources.LabelControlMode(FormTextLoader.StepCounter)
            .Detail = String.Empty

            .Value = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fuehrungsart
            .LowerLimit = 1
            .UpperLimit = 2

            .ValueText = ControlDefaults.ControlInfos(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).fuehrungsart).Labels(FormTextLoader.StepCounter)
            .LowerText = StringResources.TextControlModeAllowed(FormTextLoader.StepCounter)
            .UpperText = StringResources.TextControlModeAllowed(FormTextLoader.StepCounter)

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkControlMode(FormTextLoader.StepCounter)
            End If

        End With


        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = StringResources.LabelStorageSize(FormTextLoader.StepCounter)
            .Detail = StringTable2.GetString(643563066)

            .Value = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermespeicher(0).Diameter

            .UpperLimit = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).thleistung * 5

            .ValueText = Format((WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermespeicher(0).Volume), StringTable2.GetString(643530951))

            .LowerLimit = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).thleistung

            ' The limit texts are the two thleistung bounds converted by
            ' HeatStorageService.ScaleFlowValue with True and the ReserveCapacity of the storage,
            ' using the same format as the value text.
            .LowerText = Format((HeatStorageService.ScaleFlowValue(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).thleistung, True, WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermespeicher(0).ReserveCapacity)), StringTable2.GetString(643530951))
            .UpperText = Format((HeatStorageService.ScaleFlowValue(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).thleistung * 5, True, WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).waermespeicher(0).ReserveCapacity)), StringTable2.GetString(643530951))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkStorageSize(FormTextLoader.StepCounter)
            End If

        End With

        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = Chr(216) & StringTable2.GetString(643529776) & StringResources.LabelOperatingHours(FormTextLoader.StepCounter)

            .Detail = StringTable2.GetString(643485599)

            ' The average hours of the first module must lie in 1000..8000.
            .Value = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).betriebsstundenschnitt2

            .LowerLimit = 1000
            .UpperLimit = 8000

            .ValueText = Format((.Value), StringTable2.GetString(643530951))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643530951))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643530951))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkOperatingHours(FormTextLoader.StepCounter)
            End If

        End With

        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = Chr(216) & StringTable2.GetString(643529776) & StringResources.LabelSwitchOns(FormTextLoader.StepCounter)
            .Detail = String.Empty

            ' The switch-ons of the first module are spread over ObservationYears. Example: 3000
            ' over 10 years gives 300, inside 0..1095.
            .Value = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).einschaltvorgaenge(0) / FormDataStore.Parameters(0).ObservationYears
            .LowerLimit = 0
            .UpperLimit = 1095
            .ValueText = Format((.Value), StringTable2.GetString(643530951))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643530951))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643530951))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkSwitchOns(FormTextLoader.StepCounter)
            End If

        End With

        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = Chr(216) & StringTable2.GetString(643529776) & StringResources.LabelHeatCoverage(FormTextLoader.StepCounter)
            .Detail = StringTable2.GetString(643549720)

            ' The coverage fraction times 100 is checked against 50..100. A fraction of 0.85 gives
            ' 85 and passes; 0.4 gives 40 and fails.
            .Value = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).deckungsanteilwaerme(0) * 100
            .LowerLimit = 50
            .UpperLimit = 100
            .ValueText = Format((.Value), StringTable2.GetString(643485585))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643485585))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643485585))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkHeatCoverage(FormTextLoader.StepCounter)
            End If

        End With

        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = StringResources.LabelSavings(FormTextLoader.StepCounter)
            .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name

            .Value = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).ersparnis
            ' Savings must reach 5 percent of the first investment cost times the entry Price,
            ' while the upper bound is only a large cap. Example: with kosteninvest(0) at 100000
            ' and Price 1, the lower limit is 5000.
            .LowerLimit = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kosteninvest(0) * 0.05 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
            .UpperLimit = 100000000 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price

            .ValueText = Format((.Value), StringTable2.GetString(643530951))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643530951))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643530951))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkSavings(FormTextLoader.StepCounter)
            End If

        End With

        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = StringResources.LabelInvestment(FormTextLoader.StepCounter)
            .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name

            .Value = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kosteninvest(0)
            ' Investment must lie between half and double the cost that CalculateInvestCost gives
            ' for the thleistung of the first module. Example: an estimate of 40000 allows
            ' 20000..80000.
            .LowerLimit = PlantAnalysis.CalculateInvestCost(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).thleistung) * 0.5
            .UpperLimit = PlantAnalysis.CalculateInvestCost(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).thleistung) * 2

            .ValueText = Format((.Value), StringTable2.GetString(643530951))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643530951))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643530951))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkInvestment(FormTextLoader.StepCounter)
            End If

        End With

        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = StringResources.LabelMaintenanceCost(FormTextLoader.StepCounter)
            .Detail = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetString(643499755)

            ' Total maintenance cost per hour of betriebsstunden2(0), compared with half to double
            ' of CalculateMaintenanceCost for the same thleistung. Example: 6000 / 2000 = 3
            ' against an estimate of 2 gives the range 1..4, so it passes.
            .Value = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).kostensummeinstandgesamt / WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).betriebsstunden2(0)

            .LowerLimit = PlantAnalysis.CalculateMaintenanceCost(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).thleistung) * 0.5
            .UpperLimit = PlantAnalysis.CalculateMaintenanceCost(WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).einzelmodule(0).thleistung) * 2

            .ValueText = Format((.Value), StringTable2.GetString(643488123))
            .LowerText = Format((.LowerLimit), StringTable2.GetString(643488123))
            .UpperText = Format((.UpperLimit), StringTable2.GetString(643488123))

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkMaintenanceCost(FormTextLoader.StepCounter)
            End If

        End With


        rowIndex = rowIndex + 1
        With _rows(rowIndex)
            .Category = StringTable.TextTable008(StringTable.TableVersion)
            .Label = StringTable.TextTable078(StringTable.TableVersion)
            .Detail = String.Empty

            ' Passes only when the uncovered heating and hot-water sums add up to exactly 0. Any
            ' uncovered amount, however small, sets Value to 0 and fails the 1..1 check.
            uncoveredSum = WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).summeheizungungedeckt(0) + WindowsApplication1.MWP_Anlagen.HeatPumps(PlantAnalysis.SelectedPlantIndex).summewwungedeckt(0)

            If uncoveredSum = 0 Then
                .Value = 1
                .ValueText = StringTable.TextTable079(StringTable.TableVersion)
            Else
                .Value = 0
                .ValueText = StringTable.TextTable080(StringTable.TableVersion)
            End If

            .LowerLimit = 1
            .UpperLimit = 1
            .LowerText = StringTable.TextTable079(StringTable.TableVersion)
            .UpperText = StringTable.TextTable079(StringTable.TableVersion)

            If .Value >= .LowerLimit And .Value <= .UpperLimit Then
                .IsInRange = True
            Else
                .IsInRange = False
                .Remark = StringResources.RemarkUncoveredDemand(FormTextLoader.StepCounter)
            End If

            .IsEnabled = True

        End With


        ' Finds the first slot with no label, makes the count the number of slots before it, and
        ' shrinks the array while keeping rows 1.._rowCount. Unset labels are Nothing, which the
        ' VB = operator treats as equal to String.Empty. Every filled row must therefore have a
        ' non-empty Label, or the count stops there and all later rows are cut off. If all 1000
        ' slots are labelled, _rowCount stays 1000.
        For rowIndex = 1 To 1000
            If _rows(rowIndex).Label = String.Empty Then

                _rowCount = rowIndex - 1


                ReDim Preserve _rows(_rowCount)

                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Inclusive bounds test, the same rule the rows apply inline. Example: 5 is within 1..5, while
    ''' 5.01 is not.
    ''' </summary>
    Public Function IsWithinRange(ByVal value As Double, ByVal lower As Double, ByVal upper As Double) As Boolean

        If value >= lower And value <= upper Then
            IsWithinRange = True
        Else
            IsWithinRange = False
        End If

    End Function

End Module
