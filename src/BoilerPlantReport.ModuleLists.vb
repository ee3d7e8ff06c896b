' Builds the three ListViews of the details form for one heat pump, chosen by the index e into
' WindowsApplication1.MWP_Anlagen.HeatPumps. PopulateModuleDetailsView first adds all label rows
' for the pump's modules. It then walks those rows with a running index, adding one cell per year
' column and a final total cell. Last, it removes rows without a nonzero total and collapses runs
' of blank rows. FillModuleSummaryView lists each module's name and rating values as label/value
' pairs, and InitializeModuleListView resets the summary list to its two headings. Modules are
' numbered from 1; the year columns read indices 1 to Utilities2.StatusCode of each per-year
' array, and the total column reads index 0.
Partial Friend Module BoilerPlantReport
    ''' <summary>
    ''' e selects the heat pump, whose modules are read as einzelmodule(1) to
    ''' einzelmodule(anzahleinzelmodule). The row-adding part and the cell-filling part below must
    ''' agree exactly on row order, because cells are placed by counting rows, not by looking labels
    ''' up. Adding, removing or reordering a row in one part without the other shifts every later
    ''' value into the wrong row.
    ''' </summary>
    Public Sub PopulateModuleDetailsView(ByVal e As Integer)
        Dim i, j As Integer
        Dim bilanzende, von1bis2, von2bis3 As Integer

        If FormDataStore.Parameters(0).StartDate.Month = 1 And FormDataStore.Parameters(0).StartDate.Day = 1 Then
            bilanzende = Utilities2.StatusCode
        Else
            bilanzende = Utilities2.StatusCode - 1
        End If

        With ApplicationHost.GetForms().DetailsForm.ItemsListView
            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            ' Column layout is the label column, one column per year, then the total column, so
            ' Columns.Count is Utilities2.StatusCode + 2. For example, StatusCode 3 gives 5
            ' columns: label, SelectedYear, SelectedYear + 1, SelectedYear + 2, and total. The
            ' cleanup below relies on this count to recognise rows that received every cell.
            .Columns.Add(StringTable.TextTable014(StringTable.TableVersion))
            For j = 1 To Utilities2.StatusCode
                .Columns.Add(FormDataStore.SelectedYear + j - 1)
            Next

            .Columns.Add(StringTable.TextTable015(StringTable.TableVersion))

            ' Each module contributes a block of six rows: a heading row from TextTable112, three
            ' rows whose labels depend on festemodstufen, and two more. The fill loop writes the
            ' six values betriebsstunden2, bh100, bh100bis75, bh75bis50, bh50bis25 and bh25bis0
            ' into them in that order.
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items.Add(StringTable.TextTable112(StringTable.TableVersion) & StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
                ' Both branches add exactly three rows, so festemodstufen only changes the labels
                ' and the six-row stride per module is kept.
                If WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).festemodstufen = False Then
                    .Items.Add(ColumnLabels.PrimaryLabels(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
                    .Items.Add(ColumnLabels.SecondaryLabels(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
                    .Items.Add(ColumnLabels.TertiaryLabels(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
                Else
                    .Items.Add(ColumnLabels.SeptenaryLabels(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
                    .Items.Add(ColumnLabels.OctonaryLabels(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
                    .Items.Add(ColumnLabels.NonaryLabels(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
                End If

                .Items.Add(ColumnLabels.QuaternaryLabels(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
                .Items.Add(ColumnLabels.QuinaryLabels(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
            Next

            ' Each later group is one blank separator row followed by one row per module. The fill
            ' loops step over each separator by adding one to their row index before the group.
            .Items.Add(String.Empty)
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items.Add(StringTable.TextTable113(StringTable.TableVersion) & StringTable2.GetString(643529776) & i & StringTable2.GetString(643507376))
            Next

            .Items.Add(String.Empty)
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items.Add(StringTable.TextTable114(StringTable.TableVersion) & StringTable2.GetString(643529776) & i)
            Next

            .Items.Add(String.Empty)
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items.Add(StringTable.TextTable115(StringTable.TableVersion) & StringTable2.GetString(643529776) & i & StringTable2.GetString(643507389))
                Next

                .Items.Add(String.Empty)
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items.Add(StringTable.TextTable116(StringTable.TableVersion) & StringTable2.GetString(643529776) & i & StringTable2.GetString(643507389))
                Next

                .Items.Add(String.Empty)
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items.Add(StringTable.TextTable117(StringTable.TableVersion) & StringTable2.GetString(643529776) & i & StringTable2.GetString(643507389))
                Next

                .Items.Add(String.Empty)
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items.Add(StringTable.TextTable118(StringTable.TableVersion) & StringTable2.GetString(643529776) & i & StringTable2.GetString(643507389))
                Next

                .Items.Add(String.Empty)
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items.Add(StringTable.TextTable119(StringTable.TableVersion) & StringTable2.GetString(643529776) & i & StringTable2.GetString(643507389))
                Next

                .Items.Add(String.Empty)

            ' These rows come after the last group that gets cells, so adding them only when
            ' StageIndex is 4 does not shift any filled row. They, like the TextTable118,
            ' TextTable119 and TextTable120 rows, receive no cells.
            If DatabaseHelper.StageIndex = 4 Then
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items.Add(StringTable.TextTable363(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507389))
                Next
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items.Add(StringTable.TextTable364(StringTable.TableVersion) + StringTable2.GetString(643529776) + StringTable.TextTable051(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643507389))
                Next
            End If

            .Items.Add(String.Empty)
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items.Add(StringTable.TextTable120(StringTable.TableVersion) + StringTable2.GetString(643529776) & i & StringTable2.GetString(643508222))
            Next

            ' For each year column j, von1bis2 restarts at 0 and walks the rows in the order they
            ' were added. Worked example with 2 modules: rows 0 to 11 get the six hour values per
            ' module, and row 12 is skipped as blank. Rows 13 and 14 get betriebsstunden, 16 and
            ' 17 einschaltvorgaenge, 19 and 20 stromfremdeinsatz, 22 and 23 waermeerzeugunggesamt,
            ' and 25 and 26 kaelteerzeugung.
            For j = 1 To Utilities2.StatusCode
                von1bis2 = 0
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).betriebsstunden2(j), StringTable2.GetString(643508112)))
                    von1bis2 = von1bis2 + 1
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh100(j), StringTable2.GetString(643508112)))
                    von1bis2 = von1bis2 + 1
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh100bis75(j), StringTable2.GetString(643508112)))
                    von1bis2 = von1bis2 + 1
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh75bis50(j), StringTable2.GetString(643508112)))
                    von1bis2 = von1bis2 + 1
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh50bis25(j), StringTable2.GetString(643508112)))
                    von1bis2 = von1bis2 + 1
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh25bis0(j), StringTable2.GetString(643508112)))
                    von1bis2 = von1bis2 + 1
                Next

                von1bis2 = von1bis2 + 1 '"Betriebsstunden"-Zeile
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).betriebsstunden(j), StringTable2.GetString(643508112)))
                    von1bis2 = von1bis2 + 1
                Next

                von1bis2 = von1bis2 + 1 ' "Einschaltvorgänge"-Zeile
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).einschaltvorgaenge(j), StringTable2.GetString(643508112)))
                    von1bis2 = von1bis2 + 1
                Next

                von1bis2 = von1bis2 + 1
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    ' The energy arrays are two-dimensional; only first index 0 is read, with the
                    ' year in the second index and a different format string from the hour and
                    ' count rows.
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).stromfremdeinsatz(0, j), StringTable2.GetString(643530951)))
                    von1bis2 = von1bis2 + 1
                Next

                von1bis2 = von1bis2 + 1
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).waermeerzeugunggesamt(0, j), StringTable2.GetString(643530951)))
                    von1bis2 = von1bis2 + 1
                Next

                von1bis2 = von1bis2 + 1
                For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                    .Items(von1bis2).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).kaelteerzeugung(0, j), StringTable2.GetString(643530951)))
                    von1bis2 = von1bis2 + 1
                Next

                von1bis2 = von1bis2 + 1
                von1bis2 = von1bis2 + 1
                von1bis2 = von1bis2 + 1
            Next

            ' The total column repeats the same row walk with index 0 of each array. Because it
            ' runs after every year column has been added, each filled row's last cell lands in
            ' column Columns.Count - 1.
            von2bis3 = 0
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).betriebsstunden2(0), StringTable2.GetString(643508112)))
                von2bis3 = von2bis3 + 1
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh100(0), StringTable2.GetString(643508112)))
                von2bis3 = von2bis3 + 1
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh100bis75(0), StringTable2.GetString(643508112)))
                von2bis3 = von2bis3 + 1
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh75bis50(0), StringTable2.GetString(643508112)))
                von2bis3 = von2bis3 + 1
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh50bis25(0), StringTable2.GetString(643508112)))
                von2bis3 = von2bis3 + 1
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).bh25bis0(0), StringTable2.GetString(643508112)))
                von2bis3 = von2bis3 + 1
            Next

            ' Same skip-one-blank-row pattern as in the year loop, so each total lines up with the
            ' year cells of the same row.
            von2bis3 = von2bis3 + 1 '"Betriebsstunden"-Zeile
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).betriebsstunden(0), StringTable2.GetString(643508112)))
                von2bis3 = von2bis3 + 1
            Next

            von2bis3 = von2bis3 + 1 ' "Einschaltvorgänge"-Zeile
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).einschaltvorgaenge(0), StringTable2.GetString(643508112)))
                von2bis3 = von2bis3 + 1
            Next

            von2bis3 = von2bis3 + 1
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).stromfremdeinsatz(0, 0), StringTable2.GetString(643530951)))
                von2bis3 = von2bis3 + 1
            Next

            von2bis3 = von2bis3 + 1
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).waermeerzeugunggesamt(0, 0), StringTable2.GetString(643530951)))
                von2bis3 = von2bis3 + 1
            Next

            von2bis3 = von2bis3 + 1
            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                .Items(von2bis3).SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).kaelteerzeugung(0, 0), StringTable2.GetString(643530951)))
                von2bis3 = von2bis3 + 1
            Next

            von2bis3 = von2bis3 + 1
            von2bis3 = von2bis3 + 1
            von2bis3 = von2bis3 + 1

            ' The first pass removes every labelled row that either lacks a total cell or has a
            ' zero total; blank separator rows are kept here. i only advances when nothing is
            ' removed, because Remove moves the following rows down into position i.
            i = 0
            Do While i < .Items.Count
                ' SubItems counts the label as its first entry, so a row with every year cell and
                ' its total has exactly Columns.Count entries. OrElse keeps the missing last cell
                ' of a shorter row from being read.
                If Not .Items(i).Text = String.Empty Then
                    ' The cell text is converted back with CLng, so the format strings used for
                    ' the totals must produce text that CLng can parse.
                    ' The fill loops give the rows of TextTable118 to TextTable120, TextTable363 and
                    ' TextTable364 no cells; having no total, they are dropped too.
                    If .Items(i).SubItems.Count < .Columns.Count OrElse CLng(.Items(i).SubItems(.Columns.Count - 1).Text) = 0 Then
                        .Items(i).Remove()
                    Else
                        i = i + 1
                    End If
                Else
                    i = i + 1
                End If
            Loop

            ' Leerzeilen löschen
            i = 1
            ' The second pass starts at 1 and removes a blank row when the row above is also
            ' blank, so each run of separators left by removed groups collapses to one. A blank
            ' first or last row is kept. With no modules, every row is blank and the list ends as
            ' a single blank row.
            Do While i < .Items.Count
                If .Items(i).Text = String.Empty Then
                    If .Items(i - 1).Text = String.Empty Then
                        .Items(i).Remove()
                    Else
                        i = i + 1
                    End If
                Else
                    i = i + 1
                End If
            Loop

            ' -2 is the ListView autosize value that fits a column to its heading. The label
            ' column (Case 0) keeps its default alignment, the total column is centred, and the
            ' year columns are right-aligned. Case 0 is tested first, and there are always at
            ' least two columns, so the label column never falls into the last-column case.
            For i = 0 To .Columns.Count - 1
                .Columns(i).Width = -2
                Select Case i
                    Case 0
                    Case .Columns.Count - 1 : .Columns(i).TextAlign = HorizontalAlignment.Center
                    Case Else
                        .Columns(i).TextAlign = HorizontalAlignment.Right
                End Select
            Next

            ' Selects the first remaining row, so the list opens with a highlighted row. The check
            ' avoids indexing an empty list.
            If .Items.Count > 0 Then .Items(0).Selected = True
        End With
    End Sub

    ''' <summary>
    ''' Builds a two-column label/value list: for each module, a caption row with the module's name,
    ''' five value rows and a blank separator, so seven rows per module. With no modules, only the
    ''' headings remain. The caption comes from StringResources.ModuleCaptions indexed by
    ''' FormTextLoader.StepCounter, while the other labels use StringTable.TableVersion.
    ''' </summary>
    Public Sub FillModuleSummaryView(ByVal e As Integer)
        Dim i As Integer
        Dim strSpalte1, strSpalte2 As String
        strSpalte1 = String.Empty
        strSpalte2 = String.Empty

        With ApplicationHost.GetForms().DetailsForm.DetailsListView
            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            .Columns.Add(StringTable.TextTable014(StringTable.TableVersion))
            .Columns.Add(StringTable.TextTable063(StringTable.TableVersion))

            For i = 1 To WindowsApplication1.MWP_Anlagen.HeatPumps(e).anzahleinzelmodule
                Dim myItem As ListViewItem = .Items.Add(StringResources.ModuleCaptions(FormTextLoader.StepCounter) + StringTable2.GetString(643529776) & i)
                myItem.SubItems.Add(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).name)
                ' Setting myItem to Nothing only drops the local reference; the row added to the
                ' list stays in it.
                myItem = Nothing

                myItem = .Items.Add(StringTable.TextTable066(StringTable.TableVersion))
                ' Power and ratio values use two different format strings, and the ratio format is
                ' reused for modulierbarbis below.
                myItem.SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).coleistung, StringTable2.GetString(643488106)))
                myItem = Nothing
                myItem = .Items.Add(StringTable.TextTable067(StringTable.TableVersion))
                myItem.SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).eer, StringTable2.GetString(643506936)))
                myItem = Nothing

                myItem = .Items.Add(StringTable.TextTable068(StringTable.TableVersion))
                myItem.SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).thleistung, StringTable2.GetString(643488106)))
                myItem = Nothing
                myItem = .Items.Add(StringTable.TextTable069(StringTable.TableVersion))
                myItem.SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).cop, StringTable2.GetString(643506936)))
                myItem = Nothing

                myItem = .Items.Add(StringTable.TextTable070(StringTable.TableVersion))
                myItem.SubItems.Add(Format(WindowsApplication1.MWP_Anlagen.HeatPumps(e).einzelmodule(i).modulierbarbis, StringTable2.GetString(643506936)))
                myItem = Nothing

                .Items.Add(String.Empty)
            Next

            .Columns(0).Width = -2
            .Columns(1).Width = -2
            ' Labels are right-aligned against the centred values in the second column.
            .Columns(0).TextAlign = HorizontalAlignment.Right
            .Columns(1).TextAlign = HorizontalAlignment.Center
            If .Items.Count > 0 Then .Items(0).Selected = True
        End With
    End Sub

    ''' <summary>
    ''' Resets SummaryListView to an empty list with the same settings, two headings, widths and
    ''' alignment that FillModuleSummaryView gives DetailsListView.
    ''' </summary>
    Public Sub InitializeModuleListView(ByVal e As Integer)
        With ApplicationHost.GetForms().DetailsForm.SummaryListView
            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            .Columns.Add(StringTable.TextTable014(StringTable.TableVersion))
            .Columns.Add(StringTable.TextTable063(StringTable.TableVersion))
            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(0).TextAlign = HorizontalAlignment.Right
            .Columns(1).TextAlign = HorizontalAlignment.Center
            If .Items.Count > 0 Then .Items(0).Selected = True
        End With
    End Sub

End Module
