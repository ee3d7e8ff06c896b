' Loads a table of price entries from SQLite into the module-level Records array, builds per-year
' price and share schedules, shows the visible entries in the main form's list view, and edits one
' entry through a dialog. LoadRecords drives the load: it reads a count, sizes Records, and fills
' entries 1 to RecordCount. It then calls LoadRecordDetails to overwrite fields from a second
' store keyed by the active run, then ComputeSchedules, then RatioCalculator.ComputeAllRatios.
' Records and RecordCount are shared by every method here. The list view's hidden last column
' carries the Records index, which ShowEditDialog and SaveEditedValues read back from the selected
' row, so PopulateListView must have run and a row must be selected before either is called.
Imports System.Data.SQLite

Module PriceTable

    ''' <summary>
    ''' Slot 0 of Records is allocated by ReDim, but the loaders fill slots 1 to RecordCount.
    ''' RecordCount holds the first column of the last row returned by the count query, or keeps its
    ''' earlier value if that query returns no rows.
    ''' </summary>
    Public Records() As PriceEntry, RecordCount As Integer

    ''' <summary>
    ''' The first query supplies the entry count. The second supplies one row per entry in a fixed
    ''' column order, which the Get calls below depend on. Every Records slot is rebuilt from those
    ''' rows. The follow-up steps run only if both queries succeed.
    ''' </summary>
    Public Sub LoadRecords()
        Dim counter As Integer
        Dim Verb As New SQLiteConnection
        Dim Befehl As New SQLiteCommand
        Verb.ConnectionString = Utilities2.ServerAddress
        Dim Reader As SQLiteDataReader
        Dim X As Integer
        Try
            Verb.Open()

            Befehl.Connection = Verb
            Befehl.CommandText = StringTable2.chy(643484625)
            Reader = Befehl.ExecuteReader
            ' With several rows, each overwrites RecordCount, so only the last row's value is
            ' kept.
            Do While Reader.Read
                RecordCount = Reader.GetInt32(0)
            Loop
            Reader.Close()

            If RecordCount > 0 Then
                ' ReDim without Preserve discards all earlier entries. The upper bound is
                ' RecordCount, so a count of 3 gives slots 0 to 3.
                ReDim Records(RecordCount)
            Else
                ' A count of zero or less shows a message and returns before any entry, detail,
                ' schedule or ratio is touched, so Records keeps its previous contents.
                MsgBox(StringResources.dkf(FormTextLoader.StepCounter), MsgBoxStyle.Exclamation, ApplicationHost.GetForms().Hauptform.Text)
                Verb.Close()
                Exit Sub
            End If

            Befehl.Connection = Verb
            Befehl.CommandText = StringTable2.chy(643484590)
            Reader = Befehl.ExecuteReader
            Do While Reader.Read
                ' counter is raised before use, so the first row lands in Records(1). The second
                ' query must return no more rows than the count, since Records ends at
                ' RecordCount.
                counter += 1
                ' Prices and Shares get one slot here, and ComputeSchedules later grows them with
                ' Preserve. Names gets slots 0 to 5: slot 1 comes from column 1, slots 2 to 4 from
                ' columns 23 to 25, and slot 5 from column 31. Slot 0 is left empty.
                ReDim Records(counter).Prices(0)
                ReDim Records(counter).Shares(0)
                ReDim Records(counter).Names(5)

                Records(counter).Id = Reader.GetInt32(0)
                Records(counter).Names(1) = Reader.GetString(1)
                Records(counter).Code = Reader.GetString(2)
                ' Prices(0), Cost and Surcharge are scaled by the selected catalog entry's Price at
                ' load time. Changing the selection later does not rescale them.
                Records(counter).Prices(0) = Reader.GetDecimal(3) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                Records(counter).Factor = Reader.GetDecimal(4)

                ' Because Records was just rebuilt by ReDim, each Has flag starts False. A NULL
                ' column therefore leaves the flag False and the value at 0.
                If Not Reader.IsDBNull(5) Then
                    Records(counter).HasBaseAmount = True
                    Records(counter).BaseAmount = Reader.GetDecimal(5)
                End If
                ' The spread column is read only when its paired value column is not NULL. The
                ' margin and limit pairs below follow the same rule.
                If Not Reader.IsDBNull(6) Then
                    Records(counter).HasRate = True
                    Records(counter).Rate = Reader.GetDecimal(6)
                    Records(counter).RateSpread = Reader.GetDecimal(7)
                End If
                If Not Reader.IsDBNull(8) Then
                    Records(counter).HasMargin = True
                    Records(counter).Margin = Reader.GetDecimal(8)
                    Records(counter).MarginSpread = Reader.GetDecimal(9)
                End If
                If Not Reader.IsDBNull(10) Then
                    Records(counter).HasLimit = True
                    Records(counter).Limit = Reader.GetDecimal(10)
                    Records(counter).LimitSpread = Reader.GetDecimal(11)
                End If
                Records(counter).Period = Reader.GetInt32(12)
                Records(counter).IsActive = Reader.GetBoolean(13)
                Records(counter).InterestRate = Reader.GetDecimal(14)
                Records(counter).Cost = Reader.GetDecimal(15) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                Records(counter).Density = Reader.GetDecimal(16)
                Records(counter).IsFixed = Reader.GetBoolean(17)
                Records(counter).Minimum = Reader.GetDecimal(18)
                Records(counter).Maximum = Reader.GetDecimal(19)
                Records(counter).Typical = Reader.GetDecimal(20)
                Records(counter).Surcharge = Reader.GetDecimal(21) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                Records(counter).OptionIndex = Reader.GetInt32(22)
                ' X = 2, 3, 4 reads columns 23, 24, 25.
                For X = 2 To 4
                    Records(counter).Names(X) = Reader.GetString(X + 21)
                Next
                Records(counter).Tax = Reader.GetDecimal(26)
                Records(counter).Weight = Reader.GetDecimal(27)
                Records(counter).Scale = Reader.GetDecimal(28)
                Records(counter).IsOptionEditable = Reader.GetBoolean(29)
                Records(counter).Discount = Reader.GetDecimal(30)
                ' PreviousDiscount starts equal to Discount. SaveEditedValues and
                ' LoadRecordDetails change only Discount, so the two differ once either of them
                ' changes it.
                Records(counter).PreviousDiscount = Records(counter).Discount
                Records(counter).Names(5) = Reader.GetString(31)
                Records(counter).IsVisible = Reader.GetBoolean(32)
            Loop
            Reader.Close()
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
            Verb.Close()
            ' As with a zero count, the later steps do not run on records that were not read.
            Exit Sub
        End Try

        Verb.Close()

        ' This order matters. The details overwrite values read above, the schedules need the
        ' final Prices(0), InterestRate and Factor, and the ratios come last.
        LoadRecordDetails()
        ComputeSchedules()
        RatioCalculator.ComputeAllRatios()
    End Sub

    ''' <summary>
    ''' Runs one query per entry against the TimeText store, keyed by the active run id and the
    ''' entry's array position, not its Id. Each returned row overwrites that entry's fields. Open
    ''' is outside the Try, so a failure to open reaches the caller.
    ''' </summary>
    Public Sub LoadRecordDetails()
        Dim index As Integer
        Dim Verb As New SQLiteConnection
        Dim Befehl As New SQLiteCommand
        Dim Reader As SQLiteDataReader
        Verb.ConnectionString = Utilities2.TimeText
        Verb.Open()
        Befehl.Connection = Verb
        For index = 1 To RecordCount
            Try
                Befehl.CommandText = StringTable2.chy(643484282) & FormDataStore.State.ActiveRunId & StringTable2.chy(643509417) & index & StringTable2.chy(643501819)
                Reader = Befehl.ExecuteReader
                ' If no row comes back for an index, that entry keeps its LoadRecords values. If
                ' several rows come back, the last one wins.
                Do While Reader.Read
                    Records(index).Code = Reader.GetString(0)
                    ' This step scales by Utilities2.Balance, not Price.
                    Records(index).Prices(0) = Reader.GetDecimal(1) * Utilities2.Balance
                    Records(index).Factor = Reader.GetDecimal(2)
                    Records(index).BaseAmount = Reader.GetDecimal(3)
                    Records(index).IsActive = Reader.GetBoolean(4)
                    Records(index).InterestRate = Reader.GetDecimal(5)
                    Records(index).Minimum = Reader.GetDecimal(6)
                    Records(index).Maximum = Reader.GetDecimal(7)
                    Records(index).Typical = Reader.GetDecimal(8)
                    ' Cost and Surcharge are also rescaled by Balance here, replacing the
                    ' catalog-price scaling applied in LoadRecords.
                    Records(index).Cost = Reader.GetDecimal(9) * Utilities2.Balance
                    Records(index).Density = Reader.GetDecimal(10)
                    Records(index).Surcharge = Reader.GetDouble(11) * Utilities2.Balance
                    Records(index).Tax = Reader.GetDecimal(12)
                    ' Level and the IsLocked, IsHidden, IsDefault, IsPreferred and IsArchived
                    ' flags are filled only by this method.
                    Records(index).Level = Reader.GetInt32(13)
                    Records(index).IsLocked = Reader.GetBoolean(14)
                    Records(index).IsHidden = Reader.GetBoolean(15)
                    Records(index).IsDefault = Reader.GetBoolean(16)
                    Records(index).IsPreferred = Reader.GetBoolean(17)
                    Records(index).IsArchived = Reader.GetBoolean(18)
                    Records(index).OptionIndex = Reader.GetInt32(19)
                    Records(index).Discount = Reader.GetDecimal(20)
                Loop
                Reader.Close()
            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
                Verb.Close()
                ' The connection is closed, so the later sets are not read.
                Exit For
            End Try
        Next
        Verb.Close()
    End Sub

    ''' <summary>
    ''' With N = Utilities2.StatusCode, each entry gets Prices(1..N) and Shares(1..N). Shares(0)
    ''' becomes the average of the yearly shares, with the first and last years weighted by
    ''' part-year hours. The loop also covers slot 0 of Records.
    ''' </summary>
    Public Sub ComputeSchedules()
        Dim share As Double
        Dim jahr As Integer
        Dim i As Integer

        For i = 0 To UBound(Records)
            ' Preserve keeps Prices(0), the base price, while the arrays grow to 0..N.
            ReDim Preserve Records(i).Prices(Utilities2.StatusCode)
            ReDim Preserve Records(i).Shares(Utilities2.StatusCode)
            Records(i).Shares(0) = 0
            For jahr = 1 To Utilities2.StatusCode
                ' Compounds the base price from the selected year relative to the current clock
                ' year. For example, with Prices(0) = 100, rate 0.02 and SelectedYear equal to the
                ' current year, years 1, 2 and 3 are 100, 102 and 104.04. If SelectedYear is two
                ' years later, year 1 is already 104.04.
                Records(i).Prices(jahr) = Records(i).Prices(0) * (Records(i).InterestRate + 1) ^ (jahr - 1 + FormDataStore.SelectedYear - Year(Now))
                ' Each year's share is its price divided by Factor.
                Records(i).Shares(jahr) = Records(i).Prices(jahr) / Records(i).Factor
                Select Case jahr
                    Case 1
                        ' Case 1 is tested first, so when N = 1 only this first-year weight
                        ' applies. With HourOffset = 4381, the first year weighs (8760 - 4381 + 1)
                        ' / 8760 = 0.5 and the last year weighs 4380 / 8760 = 0.5. The two edge
                        ' weights always sum to 1.
                        share = (8760 - FormDataStore.HourOffset + 1) / 8760
                    Case Utilities2.StatusCode
                        share = (FormDataStore.HourOffset - 1) / 8760
                        ' HourOffset = 1 would give the last year a weight of 0. It is treated as
                        ' a full year instead, so all N years count as 1.
                        If share = 0 Then
                            share = 1
                        End If
                    Case Else
                        share = 1
                End Select
                Records(i).Shares(0) += Records(i).Shares(jahr) * share
            Next
            ' The divisor equals the sum of weights. With HourOffset = 1 the weights are N ones.
            ' Otherwise they are the two edge weights summing to 1 plus N - 2 middle years, giving
            ' N - 1. Either way the result is a weighted mean.
            If FormDataStore.HourOffset = 1 Then
                Records(i).Shares(0) /= Utilities2.StatusCode
            Else
                Records(i).Shares(0) /= (Utilities2.StatusCode - 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the list view from scratch and adds one row per visible entry. The row position
    ''' (count) and the Records index (index) differ whenever an entry is skipped, which is why the
    ''' index goes into the last column.
    ''' </summary>
    Public Sub PopulateListView()
        Dim count As Integer
        Dim index As Integer

        With ApplicationHost.GetForms().Hauptform.ListView1
            .Clear()
            .Columns.Clear()
            .CheckBoxes = False
            .AllowColumnReorder = True
            .FullRowSelect = True
            .View = View.Details
            .MultiSelect = False
            .GridLines = True

            .Columns.Add(StringResources.dkg(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.dkh(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.dki(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.dkj(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.dkk(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.dkl(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.dkm(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.dkq(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.dkr(FormTextLoader.StepCounter))
            .Columns.Add(StringResources.dks(FormTextLoader.StepCounter))
            .Columns.Add(StringTable2.chy(643485148))

            .Columns(0).TextAlign = HorizontalAlignment.Left
            .Columns(1).TextAlign = HorizontalAlignment.Center
            .Columns(2).TextAlign = HorizontalAlignment.Center
            .Columns(3).TextAlign = HorizontalAlignment.Center
            .Columns(4).TextAlign = HorizontalAlignment.Center
            .Columns(5).TextAlign = HorizontalAlignment.Center
            .Columns(6).TextAlign = HorizontalAlignment.Center
            .Columns(7).TextAlign = HorizontalAlignment.Center
            .Columns(8).TextAlign = HorizontalAlignment.Right
            .Columns(9).TextAlign = HorizontalAlignment.Center
            .Columns(10).TextAlign = HorizontalAlignment.Center

            For index = 1 To RecordCount
                If Records(index).IsVisible Then
                    count += 1
                    ' The first column shows Names at position FormTextLoader.StepCounter, the
                    ' same value passed to the StringResources calls for the headers.
                    .Items.Add(Records(index).Names(FormTextLoader.StepCounter))
                    .Items(count - 1).SubItems.Add(Records(index).Code)
                    ' The price format depends on the selected catalog entry's IsActive flag. Both
                    ' branches append that entry's Name.
                    Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                        Case False
                            .Items(count - 1).SubItems.Add(Format(Records(index).Prices(0), StringTable2.chy(643536237)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                        Case True
                            .Items(count - 1).SubItems.Add(Format(Records(index).Prices(0), StringTable2.chy(643499740)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                    End Select
                    .Items(count - 1).SubItems.Add(Format(Records(index).InterestRate, StringTable2.chy(643559826)))
                    ' A zero Minimum, Maximum or Typical is shown as an empty cell rather than a
                    ' formatted zero.
                    If Records(index).Minimum = 0 Then
                        .Items(count - 1).SubItems.Add(String.Empty)
                    Else
                        .Items(count - 1).SubItems.Add(Format(Records(index).Minimum, StringTable2.chy(643530957)))
                    End If
                    If Records(index).Maximum = 0 Then
                        .Items(count - 1).SubItems.Add(String.Empty)
                    Else
                        .Items(count - 1).SubItems.Add(Format(Records(index).Maximum, StringTable2.chy(643530957)))
                    End If
                    If Records(index).Typical = 0 Then
                        .Items(count - 1).SubItems.Add(String.Empty)
                    Else
                        .Items(count - 1).SubItems.Add(Format(Records(index).Typical, StringTable2.chy(643530957)))
                    End If
                    .Items(count - 1).SubItems.Add(Format(Records(index).BaseAmount, StringTable2.chy(643513917)) & StringTable2.chy(643485135))
                    .Items(count - 1).SubItems.Add(Format(Records(index).Factor, StringTable2.chy(643512411)) & StringTable2.chy(643485121))
                    .Items(count - 1).SubItems.Add(Format(Records(index).Tax, StringTable2.chy(643499700)))
                    ' The Records index is stored as text in column 10. Both edit methods parse it
                    ' back with CInt to find the entry behind the selected row.
                    .Items(count - 1).SubItems.Add(CStr(index))
                End If
            Next

            ' A width of -2 sizes a column to fit its header and contents. Columns 4 to 6 and the
            ' index column 10 get width 0, so they hold data but are not seen.
            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(2).Width = -2
            .Columns(3).Width = -2
            .Columns(4).Width = 0
            .Columns(5).Width = 0
            .Columns(6).Width = 0
            .Columns(7).Width = -2
            .Columns(8).Width = -2
            .Columns(9).Width = -2
            .Columns(10).Width = 0

            ' With no visible set the list is empty and no row is selected.
            If .Items.Count > 0 Then .Items(0).Selected = True
        End With
    End Sub

    ''' <summary>
    ''' Fills the modal dialog from the entry behind the selected list row. SelectedItems(0)
    ''' requires a selected row. Values shown as percentages or times 100 here are divided back in
    ''' SaveEditedValues.
    ''' </summary>
    Public Sub ShowEditDialog()
        Dim index As Integer = CInt(ApplicationHost.GetForms().Hauptform.ListView1.SelectedItems(0).SubItems(10).Text)

        With ApplicationHost.GetForms().FPreisBrennstoff
            Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                Case False
                    .TextBox2.Text = Format(Records(index).Prices(0), StringTable2.chy(643536237))
                Case True
                    .TextBox2.Text = Format(Records(index).Prices(0), StringTable2.chy(643499740))
            End Select
            ' InterestRate is shown as a percentage. For example, 0.025 is shown as 2.5, and
            ' SaveEditedValues divides by 100 to restore it.
            .TextBox1.Text = Format(Records(index).InterestRate * 100, StringTable2.chy(643485114))
            .Label3.Text = StringResources.dkp(FormTextLoader.StepCounter) & StringTable2.chy(643529776) & ApplicationHost.GetForms().Hauptform.ListView1.SelectedItems(0).Text & StringTable2.chy(643501707)
            .Label6.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507116) & ApplicationHost.GetForms().Hauptform.ListView1.SelectedItems(0).SubItems(1).Text
            .TextBox3.Text = Format(Records(index).BaseAmount, StringTable2.chy(643485096))
            .Label11.Text = StringTable2.chy(643485087) & Records(index).Code
            .TextBox4.Text = Format(Records(index).Factor, StringTable2.chy(643507242))
            .Label13.Text = StringTable2.chy(643485073) & Records(index).Code
            ' The Factor box is disabled only for entries whose Code equals this one string.
            If Records(index).Code = StringTable2.chy(643531592) Then
                .TextBox4.Enabled = False
            Else
                .TextBox4.Enabled = True
            End If
            .TextBox5.Text = Format(Records(index).Density, StringTable2.chy(643499740))
            Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                Case False
                    .TextBox7.Text = Format(Records(index).Surcharge, StringTable2.chy(643485096))
                    .Label18.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643499755)
                Case True
                    ' When IsActive is set, the surcharge is shown times 100 and divided by 100 again
                    ' on save.
                    .TextBox7.Text = Format(Records(index).Surcharge * 100, StringTable2.chy(643485096))
                    .Label18.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643499755)
            End Select
            .TextBox6.Text = Format(Records(index).Tax, StringTable2.chy(643499700))

            ' Stage 1 shows the option panel. OptionIndex 0 means no choice, and the combo is
            ' cleared and disabled. Otherwise OptionIndex 1 or 2 selects item 0 or 1. Only two
            ' items exist, so OptionIndex must stay within 0 to 2.
            If DatabaseHelper.StageIndex = 1 Then
                .Panel4.Visible = True
                Select Case Records(index).OptionIndex
                    Case 0
                        With .ComboBox11
                            .Items.Clear()
                            .Enabled = False
                        End With
                    Case Else
                        With .ComboBox11
                            .Items.Clear()
                            .Enabled = True
                            .Items.Add(StringTable2.chy(643485066))
                            .Items.Add(StringTable2.chy(643484799))
                            .SelectedIndex = Records(index).OptionIndex - 1
                            If Not Records(index).IsOptionEditable Then
                                .Enabled = False
                            End If
                        End With
                End Select
            Else
                .Panel4.Visible = False
            End If

            ' GroupBox2 is enabled only when the second option is selected in stage 1. Outside
            ' stage 1, ComboBox11 is not reset here.
            If .ComboBox11.SelectedIndex = 1 And DatabaseHelper.StageIndex = 1 Then
                .GroupBox2.Enabled = True
            Else
                .GroupBox2.Enabled = False
            End If

            With .ComboBox1
                .Items.Clear()
                Select Case DatabaseHelper.StageIndex
                    Case 1
                        .Enabled = True
                        .Items.Add(StringTable2.chy(643547201))
                        .Items.Add(StringTable2.chy(643521071))
                        .Items.Add(StringTable2.chy(643518052))
                        .Items.Add(StringTable2.chy(643514440))
                        ' Discount maps 0, 0.2, 0.4 and 1 to items 0 to 3. Any other value leaves
                        ' no item selected, and SaveEditedValues then matches no case and keeps
                        ' the old Discount.
                        Select Case Records(index).Discount
                            Case 0
                                .SelectedIndex = 0
                            Case 0.2
                                .SelectedIndex = 1
                            Case 0.4
                                .SelectedIndex = 2
                            Case 1
                                .SelectedIndex = 3
                        End Select
                    Case Else
                        .Enabled = False
                End Select
            End With

            ' The dialog is modal, so this call returns only after the dialog closes, for example
            ' through SaveEditedValues.
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Writes the dialog's values back into the selected entry, then recomputes ratios and rebuilds
    ''' the list. CDbl parses with the current culture and throws on text that is not a number.
    ''' ComputeSchedules is not rerun, so Prices(1..N) and Shares still reflect the earlier base
    ''' price and rate.
    ''' </summary>
    Public Sub SaveEditedValues()
        Dim index As Integer = CInt(ApplicationHost.GetForms().Hauptform.ListView1.SelectedItems(0).SubItems(10).Text)

        With ApplicationHost.GetForms().FPreisBrennstoff
            Records(index).Prices(0) = CDbl(.TextBox2.Text)
            ' Reverses the percentage display, so 2.5 typed in becomes 0.025.
            Records(index).InterestRate = CDbl(.TextBox1.Text) / 100
            Records(index).BaseAmount = CDbl(.TextBox3.Text)
            Records(index).Factor = CDbl(.TextBox4.Text)
            Records(index).Density = CDbl(.TextBox5.Text)
            Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                Case False
                    Records(index).Surcharge = CDbl(.TextBox7.Text)
                Case True
                    Records(index).Surcharge = CDbl(.TextBox7.Text) / 100
            End Select
            Records(index).Tax = CDbl(.TextBox6.Text)
            If .ComboBox11.Enabled Then
                ' This is the inverse of SelectedIndex = OptionIndex - 1 in ShowEditDialog. When
                ' the combo is disabled, OptionIndex is left unchanged.
                Records(index).OptionIndex = .ComboBox11.SelectedIndex + 1
            End If
            If .ComboBox1.Enabled Then
                ' Items 0 to 3 map back to Discount values 0, 0.2, 0.4 and 1. A SelectedIndex of
                ' -1 matches no case.
                Select Case .ComboBox1.SelectedIndex
                    Case 0
                        Records(index).Discount = 0
                    Case 1
                        Records(index).Discount = 0.2
                    Case 2
                        Records(index).Discount = 0.4
                    Case 3
                        Records(index).Discount = 1
                End Select
            End If
            RatioCalculator.ComputeAllRatios()
            ' The rebuilt list selects its first row, so the edited row is no longer the selected
            ' one.
            PopulateListView()
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Reads a single row by recordId from the ServerAddress store into a local entry and fills the
    ''' dialog from it. Records is not changed and the dialog is not shown. If no row matches or the
    ''' query fails, the fields show the zero values of a fresh entry.
    ''' </summary>
    Public Sub LoadRecordForEdit(recordId As Integer)
        Dim entry As PriceEntry
        ReDim entry.Prices(0)
        Dim Verb As New SQLiteConnection
        Dim Befehl As New SQLiteCommand
        Verb.ConnectionString = Utilities2.ServerAddress
        Dim Reader As SQLiteDataReader
        Try
            Verb.Open()
            Befehl.Connection = Verb
            Befehl.CommandText = StringTable2.chy(643484785) & recordId
            Reader = Befehl.ExecuteReader
            Do While Reader.Read
                entry.BaseAmount = Reader.GetDecimal(0)
                entry.Factor = Reader.GetDecimal(1)
                entry.Density = Reader.GetDecimal(2)
                entry.Surcharge = Reader.GetDecimal(3)
                entry.Tax = Reader.GetDecimal(4)
                entry.OptionIndex = Reader.GetInt32(5)
                entry.Discount = Reader.GetDecimal(6)
                entry.IsOptionEditable = Reader.GetBoolean(7)
                ' The price is scaled by the selected catalog entry's Price, as in LoadRecords, so
                ' the dialog shows it on the same scale as the list.
                entry.Prices(0) = Reader.GetDecimal(8) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                entry.InterestRate = Reader.GetDecimal(9)
            Loop
            Reader.Close()
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
            Verb.Close()
        End Try

        Verb.Close()

        With ApplicationHost.GetForms().FPreisBrennstoff
            Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                Case False
                    .TextBox2.Text = Format(entry.Prices(0), StringTable2.chy(643499764))
                Case True
                    .TextBox2.Text = Format(entry.Prices(0), StringTable2.chy(643499764))
            End Select
            .TextBox1.Text = Format(entry.InterestRate * 100, StringTable2.chy(643484845))
            .TextBox3.Text = Format(entry.BaseAmount, StringTable2.chy(643499764))
            .TextBox4.Text = Format(entry.Factor, StringTable2.chy(643499764))
            .TextBox5.Text = Format(entry.Density, StringTable2.chy(643499764))
            ' The surcharge is multiplied by 100 when IsActive is set, matching ShowEditDialog, so
            ' SaveEditedValues' division by 100 applies to both.
            .TextBox7.Text = Format(If(CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive, entry.Surcharge * 100, entry.Surcharge), StringTable2.chy(643499764))
            .TextBox6.Text = Format(entry.Tax, StringTable2.chy(643499764))

            If DatabaseHelper.StageIndex = 1 Then
                Select Case entry.OptionIndex
                    Case 0
                        With .ComboBox11
                            .Items.Clear()
                            .Enabled = False
                        End With
                    Case Else
                        With .ComboBox11
                            .Items.Clear()
                            ' Enabled follows IsOptionEditable directly. This gives the same
                            ' result as ShowEditDialog's disable step after the items are added.
                            .Enabled = entry.IsOptionEditable
                            .Items.Add(StringTable2.chy(643485066))
                            .Items.Add(StringTable2.chy(643484799))
                            .SelectedIndex = entry.OptionIndex - 1
                        End With
                End Select
                ' No items are added to ComboBox1 here, so setting SelectedIndex needs the combo
                ' to already hold at least four items, such as those added by ShowEditDialog.
                Select Case entry.Discount
                    Case 0
                        .ComboBox1.SelectedIndex = 0
                    Case 0.2
                        .ComboBox1.SelectedIndex = 1
                    Case 0.4
                        .ComboBox1.SelectedIndex = 2
                    Case 1
                        .ComboBox1.SelectedIndex = 3
                End Select
            Else
                ' Outside stage 1, the label and both combos are disabled, and their items and
                ' selections are left as they were.
                .Label17.Enabled = False
                .ComboBox11.Enabled = False
                .ComboBox1.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs one statement against the TimeText store, only when Parameters(0).BoilerCount2 is nonzero. The
    ''' reader is closed at once without reading rows.
    ''' </summary>
    Public Sub DeleteStaleRecords()
        Dim Verb As New SQLiteConnection
        Dim Befehl As New SQLiteCommand
        Verb.ConnectionString = Utilities2.TimeText
        Dim Reader As SQLiteDataReader
        Try
            Verb.Open()
            Select Case FormDataStore.Parameters(0).BoilerCount2
                Case 0
                Case Else
                    Befehl.Connection = Verb
                    ' The statement is keyed by the same ActiveRunId that LoadRecordDetails uses
                    ' to read per-entry rows from this store.
                    Befehl.CommandText = StringTable2.chy(643484835) & FormDataStore.State.ActiveRunId & StringTable2.chy(643485494)
                    Reader = Befehl.ExecuteReader
                    Reader.Close()
            End Select
            Verb.Close()
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
            Verb.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Structure is a value type: copying Records(i) to a local copies the scalar fields, but the
    ''' Names, Prices and Shares arrays remain shared references. In Prices and Shares, index 0
    ''' holds the base price and the weighted average share, and indexes 1 to N hold yearly values.
    ''' </summary>
    Public Structure PriceEntry
        Public Id As Integer
        Public Names() As String
        Public Code As String
        Public Factor As Double
        Public Prices() As Double
        Public Shares() As Double
        Public BaseAmount As Double
        Public HasBaseAmount As Boolean
        Public Reserve As Double
        Public HasRate As Boolean
        Public Rate As Double
        Public RateSpread As Double
        Public HasMargin As Boolean
        Public Margin As Double
        Public MarginSpread As Double
        Public HasLimit As Boolean
        Public Limit As Double
        Public LimitSpread As Double
        Public Period As Long
        Public IsActive As Boolean
        Public Rank As Integer
        Public InterestRate As Double
        Public Cost As Double
        Public Density As Single
        Public IsFixed As Boolean
        Public Minimum As Double
        Public Maximum As Double
        Public Typical As Double
        Public Surcharge As Double
        Public OptionIndex As Integer
        Public Tax As Double
        Public Level As Integer
        Public IsLocked As Boolean
        Public IsHidden As Boolean
        Public IsDefault As Boolean
        Public IsPreferred As Boolean
        Public IsArchived As Boolean
        Public Weight As Single
        Public Scale As Single
        Public IsOptionEditable As Boolean
        Public Discount As Double
        Public PreviousDiscount As Double
        Public IsVisible As Boolean
        Public Description As String
        Public Numerator As Double
        Public Denominator As Double
        Public ConversionDivisor As Double
        Public ShowInConsumption As Boolean
        Public IsChecked As Boolean
    End Structure

End Module
