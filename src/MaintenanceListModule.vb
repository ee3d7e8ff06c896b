' Keeps two in-memory lists of wartunggeneraldetailtyp records for a plant: a plain cost list and
' a list of recurring items with an interval and a downtime. BindCostList and BindHourList hand in
' the ListViews, label, arrays and module count. LoadCostItems and LoadHourItems refill the arrays
' from SQLite. PopulateCostList and PopulateHourList draw them, and the two dialog routines edit
' one entry through a form. SaveDialogInput or SaveCostDialogInput copies the form back and
' redraws, and SaveCostItems and SaveHourItems insert every entry in one transaction. Both arrays
' are 1-based with slot 0 unused, and each count is expected to equal its array's upper bound.
Imports WindowsApplication1.CALDEFEN_Anlagen

Module MaintenanceListModule

    ''' <summary>
    ''' Cost entries, used from index 1 up to CostItemCount. Loading, adding and removing all keep
    ''' the upper bound equal to the count, so SaveCostItems and CalculateListTotal can loop to
    ''' UBound.
    ''' </summary>
    Public CostItems() As wartunggeneraldetailtyp
    ''' <summary>
    ''' The number of used slots in CostItems. It is 0 when a plant has no cost entries; the array
    ''' then still holds the unused slot 0.
    ''' </summary>
    Public CostItemCount As Integer
    ''' <summary>
    ''' Interval-based entries, with the same 1-based layout as CostItems and bounded by
    ''' HourItemCount.
    ''' </summary>
    Public HourItems() As wartunggeneraldetailtyp
    Public HourItemCount As Integer
    ''' <summary>
    ''' The targets that PopulateCostList and PopulateHourList draw into. BindCostList and
    ''' BindHourList must set them before any list is drawn.
    ''' </summary>
    Public CostListView As ListView
    Public HourListView As ListView
    ''' <summary>
    ''' Receives the sum of the active cost entries after each redraw and after each checkbox change
    ''' on the cost list.
    ''' </summary>
    Public TotalLabel As Label
    ''' <summary>
    ''' When above 1, the lists gain a module column and the dialogs show the module picker.
    ''' CalculateListTotal multiplies entries with gueltigmodule 1 by this count.
    ''' </summary>
    Public ModuleCount As Integer 'anzahl eigener gültigmodule
    ''' <summary>
    ''' Set to False while a list is being rebuilt, so that checkbox changes raised by adding items
    ''' are ignored by SetCostItemChecked. The list is set back to True when drawing ends.
    ''' </summary>
    Public ListReady As Boolean 'schutz, falls fehler, fehler verbreitet sich nicht aufgrund dieser variable.
    Public IsBusy As Boolean

    '############Wartung ####################

    'lesen aus db, ergebnis in wertetabellen eintragen
    Public Sub LoadCostItems(ByVal table As String, ByVal plantNumber As Long)
        ' The connection string is read from Utilities2.TimeText; every database routine in this
        ' module uses it.
        Dim connection As New SQLite.SQLiteConnection()
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Dim reader As SQLite.SQLiteDataReader
        Dim index, siteId As Integer
        Try
            connection.Open()
            command.Connection = connection
            ' Reads the header count 'anz' for the plant. If several rows match, the last one
            ' wins. If no row matches, CostItemCount keeps its previous value.
            command.CommandText = "SELECT anz FROM [wartunggeneral_" & table & "] WHERE anl = " & plantNumber
            reader = command.ExecuteReader()
            While reader.Read
                CostItemCount = reader.GetInt32(0)
            End While
            reader.Close()
            ' The array is sized before the zero check, so a count of 0 still leaves one unused
            ' slot 0 for the rest of the code to rely on.
            ReDim CostItems(CostItemCount)
            If CostItemCount = 0 Then
                connection.Close()
                Exit Sub
            End If
            command.Connection = connection
            'standort nicht an dieser stelle abrufen, modulprüfung
            command.CommandText = "SELECT nummer, kpos, bezeichnung, gueltigmodule, aktiviert, standort FROM [wartunggeneraldetail_" & table & "] WHERE anl = " & plantNumber
            ' The detail rows fill slots 1, 2, 3… in the order the reader returns them. The number
            ' of rows is expected not to exceed 'anz', because the array has only that many slots.
            reader = command.ExecuteReader()
            While reader.Read
                index += 1
                ' 'standort' is the catalog entry the cost was stored under. It decides whether
                ' the cost must be rescaled below.
                siteId = reader.GetInt32(5)
                CostItems(index).nummerindb = reader.GetInt32(0)

                'kosten
                ReDim CostItems(index).kosten(0)
                CostItems(index).kosten(0) = reader.GetDouble(1)
                ' A cost stored under another catalog entry is scaled by the ratio of the two
                ' Price values. For example, 100 stored where Price is 2, shown where the selected
                ' Price is 3, becomes 100 × 3 / 2 = 150.
                If Not CatalogLoader.SelectedIndex = siteId Then
                    CostItems(index).kosten(0) *= CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price / CatalogLoader.Entries(siteId).Price
                End If

                'bez
                If reader.IsDBNull(2) Then
                    CostItems(index).bezeichnung = String.Empty
                Else
                    CostItems(index).bezeichnung = reader.GetString(2)
                End If

                'modul
                CostItems(index).gueltigmodule = reader.GetInt32(3)
                'aktiv
                CostItems(index).aktiviert = reader.GetBoolean(4)

            End While
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        ' This runs after both the normal path and the Catch. Closing an already closed connection
        ' has no effect.
        connection.Close()
    End Sub

    'lesen aus db, ergebnis in wertetabellen eintragen
    Public Sub LoadHourItems(ByVal table As String, ByVal plantNumber As Long)
        Dim connection As New SQLite.SQLiteConnection()
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Dim reader As SQLite.SQLiteDataReader
        Dim index, siteId As Integer
        Try
            connection.Open()
            command.Connection = connection
            ' The header count comes from the same 'wartunggeneral_' table as the cost list; only
            ' the detail columns differ.
            command.CommandText = "SELECT anz FROM [wartunggeneral_" & table & "] WHERE anl = " & plantNumber
            reader = command.ExecuteReader()
            While reader.Read
                HourItemCount = reader.GetInt32(0)
            End While
            reader.Close()
            ' As in LoadCostItems, a count of 0 leaves an array with only slot 0.
            If HourItemCount > 0 Then
                ReDim HourItems(HourItemCount)
            Else
                ReDim HourItems(0)
                connection.Close()
                Exit Sub
            End If
            command.Connection = connection
            ' The column order here fixes the reader positions used below, with 'standort' last at
            ' position 9. Adding a column in the middle shifts every GetXxx index after it.
            command.CommandText = "SELECT nummer, stunden, kpos, bezeichnung, art, imvoraus, gueltigmodule, ausfalldauer, aktiviert, standort FROM [wartunggeneraldetail_" & table & "] WHERE anl = " & plantNumber
            reader = command.ExecuteReader()
            While reader.Read
                index += 1
                ' The catalog entry is read first so that the cost can be rescaled exactly as in
                ' LoadCostItems.
                siteId = reader.GetInt32(9)

                HourItems(index).nummerindb = reader.GetInt32(0)

                'stunden
                HourItems(index).stunden = reader.GetInt32(1)

                'kosten
                ReDim HourItems(index).kosten(0)
                ' Same price-ratio scaling as for cost entries. For example, 200 stored under
                ' Price 4 and shown under Price 2 becomes 100.
                HourItems(index).kosten(0) = reader.GetDouble(2)
                If Not CatalogLoader.SelectedIndex = siteId Then
                    HourItems(index).kosten(0) *= CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price / CatalogLoader.Entries(siteId).Price
                End If

                'bez
                If reader.IsDBNull(3) Then
                    HourItems(index).bezeichnung = String.Empty
                Else
                    HourItems(index).bezeichnung = reader.GetString(3)
                End If
                'art
                HourItems(index).Kind = reader.GetInt32(4)
                'imvoraus
                HourItems(index).imvoraus = reader.GetBoolean(5)
                'modul
                HourItems(index).gueltigmodule = reader.GetInt32(6)
                'ausfalldauer
                HourItems(index).ausfalldauer = reader.GetInt32(7)
                'aktiv
                HourItems(index).aktiviert = reader.GetBoolean(8)

            End While
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()
    End Sub


    Public Sub PopulateCostList()
        ' Blocks SetCostItemChecked while the Checked flags are set below.
        ListReady = False
        Dim list As ListView = CostListView
        ' Removing the sorter keeps rows in array order while they are added, so each row's hidden
        ' index matches its slot. The shared PlantAnalysis._sorter is cleared for the same reason.
        list.ListViewItemSorter = Nothing
        PlantAnalysis._sorter = Nothing
        ' Clear drops both items and columns. That is why the columns are rebuilt on every call.
        list.Clear()
        ' With no entries the list stays empty, but the total label below is still written,
        ' showing 0.
        If CostItemCount = 0 Then
        Else
            list.Columns.Clear()
            list.CheckBoxes = True
            list.AllowColumnReorder = True
            list.FullRowSelect = True
            list.View = View.Details
            list.MultiSelect = False
            list.GridLines = True
            list.Columns.Add(StringResources.ColDescription(FormTextLoader.StepCounter))
            list.Columns.Add(StringResources.ColCost(FormTextLoader.StepCounter))
            ' The index column holds the array slot number of each row. It is later set to width
            ' 0, so it stays hidden but can still be read back to find the slot.
            list.Columns.Add(StringResources.ColIndex(FormTextLoader.StepCounter))
            If ModuleCount > 1 Then
                list.Columns.Add(StringResources.ColModule(FormTextLoader.StepCounter))
            End If
            list.BeginUpdate()
            For i As Integer = 1 To CostItemCount
                list.Items.Add(CostItems(i).bezeichnung)
                ' The cost format depends on whether the selected catalog entry IsActive. Either
                ' way, the entry's Name is appended to the format.
                If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                    list.Items(list.Items.Count - 1).SubItems.Add(Format(CostItems(i).kosten(0), getactcurr_noabk & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = True Then
                    list.Items(list.Items.Count - 1).SubItems.Add(Format(CostItems(i).kosten(0), getactcurr_abk & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                End If
                ' Stores the slot number i as the hidden index cell.
                list.Items(list.Items.Count - 1).SubItems.Add(i)
                If ModuleCount > 1 Then
                    ' GetCountCaption turns gueltigmodule into text, matching the order of the
                    ' dialog's module combo.
                    list.Items(list.Items.Count - 1).SubItems.Add(GetCountCaption(CostItems(i).gueltigmodule))
                End If
                list.Items(list.Items.Count - 1).Checked = CostItems(i).aktiviert
                ' A width of −2 sizes a column to fit both its header and its content. The hidden
                ' index column is pinned to 0 on every pass.
                list.Columns(0).Width = -2
                list.Columns(1).Width = -2
                list.Columns(2).Width = 0
                If ModuleCount > 1 Then
                    list.Columns(3).Width = -2
                End If
            Next
            list.Columns(0).TextAlign = HorizontalAlignment.Left
            list.Columns(1).TextAlign = HorizontalAlignment.Right
            list.Columns(2).TextAlign = HorizontalAlignment.Left
            If ModuleCount > 1 Then
                list.Columns(3).TextAlign = HorizontalAlignment.Left
            End If
            list.EndUpdate()
            list = Nothing
        End If
        ' The label always shows the total of the active entries, recomputed from CostItems rather
        ' than from the list rows.
        TotalLabel.Text = StringResources.TotalPrefix(FormTextLoader.StepCounter) & Format(CalculateListTotal(1), getactcurr_abk & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
        ListReady = True
    End Sub

    Public Sub PopulateHourList()
        ' Blocks checkbox writes while rows are rebuilt, as in PopulateCostList.
        ListReady = False
        Dim list As ListView = HourListView
        list.ListViewItemSorter = Nothing
        PlantAnalysis._sorter = Nothing
        list.Clear()
        Dim colIndex As Integer
        ' With no entries the list is left cleared, without columns, and is marked ready at once.
        ' Unlike the cost list, no total label is written here.
        If HourItemCount = 0 Then
            ListReady = True
            Exit Sub
        Else
            list.Columns.Clear()
            list.CheckBoxes = True
            list.AllowColumnReorder = True
            list.FullRowSelect = True
            list.View = View.Details
            list.MultiSelect = False
            list.GridLines = True
            ' There are seven fixed columns at positions 0 to 6: description, interval, downtime,
            ' cost, hidden index, end hours and end value. The optional module column is position
            ' 7.
            list.Columns.Add(StringResources.ColDescription(FormTextLoader.StepCounter))
            list.Columns.Add(StringResources.ColInterval(FormTextLoader.StepCounter))
            list.Columns.Add(StringResources.ColDowntime(FormTextLoader.StepCounter))
            list.Columns.Add(StringResources.ColCost(FormTextLoader.StepCounter))
            list.Columns.Add(StringResources.ColIndex(FormTextLoader.StepCounter))
            list.Columns.Add(StringResources.ColEndHours(FormTextLoader.StepCounter))
            list.Columns.Add(StringResources.ColEndValue(FormTextLoader.StepCounter))
            If ModuleCount > 1 Then
                list.Columns.Add(StringResources.ColModule(FormTextLoader.StepCounter))
            End If
            For i As Integer = 1 To HourItemCount
                list.Items.Add(HourItems(i).bezeichnung)
                ' Kind picks the interval wording: 1 is hours, 2 days, 3 years, 4 draws and 5
                ' cycles. A value of 1 (or 8760 hours for Kind 3) uses the fixed "every …" text;
                ' any other value is formatted with a count. Any Kind outside 1 to 5 adds no
                ' interval cell.
                Select Case HourItems(i).Kind
                    Case 1
                        If HourItems(i).stunden = 1 Then
                            list.Items(list.Items.Count - 1).SubItems.Add(StringResources.IntervalEveryHour(FormTextLoader.StepCounter))
                        Else
                            list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).stunden, StringResources.IntervalFormatPrefix(FormTextLoader.StepCounter) & "; " & StringResources.IntervalHours(FormTextLoader.StepCounter)))
                        End If
                    Case 2
                        If HourItems(i).stunden = 1 Then
                            list.Items(list.Items.Count - 1).SubItems.Add(StringResources.IntervalEveryDay(FormTextLoader.StepCounter))
                        Else
                            list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).stunden, StringResources.IntervalDaysPrefix(FormTextLoader.StepCounter) & "; " & StringResources.IntervalDays(FormTextLoader.StepCounter)))
                        End If
                    Case 3
                        ' Year intervals are stored in hours. For example, 8760 gives the "every
                        ' year" text, and 17520 is shown as 17520 / 8760 = 2 years.
                        If HourItems(i).stunden = 24 * 365 Then
                            list.Items(list.Items.Count - 1).SubItems.Add(StringResources.IntervalEveryYear(FormTextLoader.StepCounter))
                        Else
                            list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).stunden / (24 * 365), StringResources.IntervalFormatPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643490437) & StringResources.IntervalYears(FormTextLoader.StepCounter)))
                        End If
                    Case 4
                        If HourItems(i).stunden = 1 Then
                            list.Items(list.Items.Count - 1).SubItems.Add(StringResources.IntervalEveryDraw(FormTextLoader.StepCounter))
                        Else
                            list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).stunden, StringResources.IntervalFormatPrefix(FormTextLoader.StepCounter) & "; " & StringResources.IntervalDraws(FormTextLoader.StepCounter)))
                        End If
                    Case 5
                        If HourItems(i).stunden = 1 Then
                            list.Items(list.Items.Count - 1).SubItems.Add(StringResources.IntervalEveryCycle(FormTextLoader.StepCounter))
                        Else
                            list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).stunden, StringResources.IntervalFormatPrefix(FormTextLoader.StepCounter) & StringTable2.GetString(643490437) & StringResources.IntervalCycles(FormTextLoader.StepCounter)))
                        End If
                End Select

                ' The downtime cell is filled directly from ausfalldauer, with no unit conversion.
                list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).ausfalldauer, StringTable2.GetString(643491192)))
                ' The same IsActive choice of cost format as in the cost list, with the catalog
                ' entry's Name appended.
                If CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = False Then
                    list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).kosten(0), StringTable2.GetString(643491159) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                ElseIf CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive = True Then
                    list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).kosten(0), StringTable2.GetString(643491176) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name))
                End If
                ' The hidden slot number sits in column 4, which is set to width 0 below.
                list.Items(list.Items.Count - 1).SubItems.Add(i)


                ' The end-hours cell shows the NotSet text unless beendet_bh_aktiv is set.
                Select Case HourItems(i).beendet_bh_aktiv
                    Case False
                        list.Items(list.Items.Count - 1).SubItems.Add(StringResources.NotSet(FormTextLoader.StepCounter))
                    Case True
                        list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).beendet_bh_wert, StringTable2.GetString(643530951)))
                End Select

                ' The end-value cell follows the same rule, driven by beendet_j_aktiv.
                Select Case HourItems(i).beendet_j_aktiv
                    Case False
                        list.Items(list.Items.Count - 1).SubItems.Add(StringResources.NotSet(FormTextLoader.StepCounter))
                    Case True
                        list.Items(list.Items.Count - 1).SubItems.Add(Format(HourItems(i).beendet_j_wert, getnumzahlformat_abk & getactcurr_abk))
                End Select

                If ModuleCount > 1 Then
                    list.Items(list.Items.Count - 1).SubItems.Add(GetCountCaption(HourItems(i).gueltigmodule))
                End If
                ' Setting Checked here fires no array write, because ListReady is still False.
                list.Items(list.Items.Count - 1).Checked = HourItems(i).aktiviert

                list.Columns(0).Width = -2
                list.Columns(1).Width = -2
                list.Columns(2).Width = -2
                list.Columns(3).Width = -2
                list.Columns(4).Width = 0
                list.Columns(5).Width = -2
                list.Columns(6).Width = -2


                ' Works out the position of the optional module column: 6 + 1 = 7 when ModuleCount
                ' > 1.
                colIndex = 6
                If ModuleCount > 1 Then
                    colIndex += 1
                    list.Columns(colIndex).Width = -2
                End If

            Next
            list.Columns(0).TextAlign = HorizontalAlignment.Left
            list.Columns(1).TextAlign = HorizontalAlignment.Right
            list.Columns(2).TextAlign = HorizontalAlignment.Right
            list.Columns(3).TextAlign = HorizontalAlignment.Right
            list.Columns(4).TextAlign = HorizontalAlignment.Right

            list.Columns(5).TextAlign = HorizontalAlignment.Right
            list.Columns(6).TextAlign = HorizontalAlignment.Right
            ' The same column position is recomputed for the alignment pass after the loop.
            colIndex = 6
            If ModuleCount > 1 Then
                colIndex += 1
                list.Columns(colIndex).TextAlign = HorizontalAlignment.Left
            End If
            list = Nothing

            ListReady = True
        End If
    End Sub

    Public Sub ShowMaintenanceDialog(ByVal listKind As Integer, ByVal isNew As Boolean, ByVal index As Integer)
        ' listKind 1 opens the cost dialog. Any other value prepares FWartungGeneralDetail, but
        ' only listKind 2 fills its fields and sets txtMode.
        If listKind = 1 Then
            ShowCostItemDialog(listKind, isNew, index)
        Else
            Dim mode As Integer
            Dim form As FWartungGeneralDetail = ApplicationHost.GetForms().FWartungGeneralDetail
            form.cboKind.Visible = True
            form.cboKind.Items.Clear()
            ' These five entries give combo indices 0 to 4, which map to Kind 1 to 5 through Kind
            ' − 1 here and SelectedIndex + 1 when saving.
            form.cboKind.Items.Add(StringResources.KindCost(FormTextLoader.StepCounter)) 'geldbeibetrag
            form.cboKind.Items.Add(StringResources.KindRuntime(FormTextLoader.StepCounter)) 'geldbei laufzeit
            form.cboKind.Items.Add(StringResources.KindNoRuntime(FormTextLoader.StepCounter)) 'geldohne laufzeit
            form.cboKind.Items.Add(StringResources.KindDynamic(FormTextLoader.StepCounter)) 'dynamische laufzeit
            form.cboKind.Items.Add("unbekannt")
            form.cboKind.SelectedIndex = 0
            form.chkInAdvance.Visible = True
            form.chkInAdvance.Checked = False
            form.txtCostAfter.Visible = True
            form.txtDuration.Visible = True
            form.txtDowntime.Visible = True
            form.lblDowntime.Visible = True
            form.lblCost.Visible = True
            form.lblModule.Visible = True
            form.cboModule.Visible = True
            ' Module combo indices: 0 is general, 1 is each, and 2 to ModuleCount + 1 are single
            ' modules. The index is stored unchanged in gueltigmodule.
            form.cboModule.Items.Clear()
            form.cboModule.Items.Add(StringResources.ModuleGeneral(FormTextLoader.StepCounter))
            form.cboModule.Items.Add(StringResources.ModuleEach(FormTextLoader.StepCounter))
            For i As Integer = 1 To ModuleCount
                form.cboModule.Items.Add(StringResources.ModuleItemPrefix(FormTextLoader.StepCounter) & i)
            Next
            form.cboModule.SelectedIndex = 0
            ' With one module the picker is hidden but stays at index 0, so saving stores
            ' gueltigmodule 0.
            If ModuleCount = 1 Then
                form.lblModule.Visible = False
                form.cboModule.Visible = False
            End If

            mode = listKind

            If mode = 2 Then
                If isNew Then
                    'markieren für neu anlegen
                    form.Text = StringResources.TitleNewMaintenance(FormTextLoader.StepCounter)
                    form.txtDescription.Text = String.Empty
                    form.txtDuration.Text = String.Empty
                    form.txtCost.Text = String.Empty
                    form.lblTimespan.Text = StringResources.LabelTimespan(FormTextLoader.StepCounter) '"Zeitspanne:"
                    ' An index of "0" tells SaveDialogInput to append a new slot instead of
                    ' overwriting one.
                    form.txtIndex.Text = "0"
                    form.txtDowntime.Text = String.Empty
                    form.chkEndHours.Checked = False
                    form.txtEndHours.Text = String.Empty
                    form.chkEndValue.Checked = False
                    form.txtEndValue.Text = String.Empty
                Else
                    form.Text = StringResources.TitleEditMaintenance(FormTextLoader.StepCounter)
                    form.txtDescription.Text = HourItems(index).bezeichnung
                    form.chkInAdvance.Checked = HourItems(index).imvoraus
                    Select Case HourItems(index).Kind
                        Case 3 'laufzeit wird als "a=365 * 24 geloggt!!" umrechnung für anzeige:
                            ' A Kind 3 value is shown in years. For example, stunden 17520 shows
                            ' as 2.
                            form.txtDuration.Text = Format(HourItems(index).stunden / (365 * 24), StringTable2.GetString(643536237))
                        Case Else
                            form.txtDuration.Text = HourItems(index).stunden
                    End Select
                    form.txtDowntime.Text = HourItems(index).ausfalldauer
                    form.txtCost.Text = Format(HourItems(index).kosten(0), StringTable2.GetString(643491117))
                    form.lblTimespan.Text = StringResources.LabelTimespan(FormTextLoader.StepCounter) '"Zeitspanne:"
                    form.txtIndex.Text = index
                    ' Kind must be 1 to 5. A value outside the combo's five entries makes setting
                    ' SelectedIndex throw.
                    form.cboKind.SelectedIndex = HourItems(index).Kind - 1
                    ' With a single module the stored gueltigmodule is not shown, and the combo
                    ' stays at 0.
                    If ModuleCount > 1 Then
                        form.cboModule.SelectedIndex = HourItems(index).gueltigmodule
                    End If

                    form.chkEndHours.Checked = HourItems(index).beendet_bh_aktiv
                    form.txtEndHours.Text = Format(HourItems(index).beendet_bh_wert, StringTable2.GetString(643530951))
                    form.chkEndValue.Checked = HourItems(index).beendet_j_aktiv
                    form.txtEndValue.Text = Format(HourItems(index).beendet_j_wert, getnumzahlformat_abk & getactcurr_abk)

                End If

                ' Each end panel is enabled only when its checkbox is checked, for both new and
                ' edited entries.
                form.pnlEndHours.Enabled = form.chkEndHours.Checked
                form.pnlEndValue.Enabled = form.chkEndValue.Checked

                ' SaveDialogInput reads this "2" back to decide that the hour list is being
                ' edited.
                form.txtMode.Text = "2"
            End If
            form.txtDescription.SelectAll()
            ' The dialog is modal. It stays open after an invalid save and closes when a valid
            ' save hides it.
            form.ShowDialog()
            form = Nothing
        End If

    End Sub

    Public Sub ShowCostItemDialog(ByVal listKind As Integer, ByVal isNew As Boolean, ByVal index As Integer)

        ' This builds the same module picker as the hour dialog, on the FInvestDetail form.
        Dim form As FInvestDetail = ApplicationHost.GetForms().FInvestDetail
        form.lblModule.Visible = True
        form.cboModule.Visible = True
        form.cboModule.Items.Clear()
        form.cboModule.Items.Add(StringResources.ModuleGeneral(FormTextLoader.StepCounter))
        form.cboModule.Items.Add(StringResources.ModuleEach(FormTextLoader.StepCounter))
        For i As Integer = 1 To ModuleCount
            form.cboModule.Items.Add(StringResources.ModuleItemPrefix(FormTextLoader.StepCounter) & i)
        Next
        form.cboModule.SelectedIndex = 0
        If ModuleCount = 1 Then
            form.lblModule.Visible = False
            form.cboModule.Visible = False
        End If
        If isNew Then
            'markieren für neu anlegen
            form.Text = StringResources.TitleNewCost(FormTextLoader.StepCounter)
            form.txtDescription.Text = String.Empty
            form.txtCost.Text = String.Empty
            form.lblTimespan.Text = StringResources.LabelTimespan(FormTextLoader.StepCounter) '"Zeitspanne:"
            ' An index of "0" marks a new cost entry for SaveCostDialogInput.
            form.txtIndex.Text = "0"
        Else
            form.Text = StringResources.TitleEditCost(FormTextLoader.StepCounter)
            form.txtDescription.Text = CostItems(index).bezeichnung
            ' The cost is shown as the raw double, without a format string.
            form.txtCost.Text = CostItems(index).kosten(0)
            form.lblTimespan.Text = StringResources.LabelTimespan(FormTextLoader.StepCounter) '"Zeitspanne:"
            form.txtIndex.Text = index
            If ModuleCount > 1 Then
                form.cboModule.SelectedIndex = CostItems(index).gueltigmodule
            End If
        End If

        ' Sets the mode text on FInvestDetail; SaveCostDialogInput reads it but does not branch on
        ' it.
        form.txtMode.Text = "3"
        form.txtDescription.SelectAll()
        form.ShowDialog()
        form = Nothing
    End Sub

    Public Sub SaveDialogInput()
        ' The mode is read from FWartungGeneralDetail. A value of 1 hands off to
        ' SaveCostDialogInput, and any other value edits the hour list.
        Dim mode = CInt(ApplicationHost.GetForms().FWartungGeneralDetail.txtMode.Text)
        If mode = 1 Then
            SaveCostDialogInput()
        Else
            Dim form As FWartungGeneralDetail = ApplicationHost.GetForms().FWartungGeneralDetail
            mode = CInt(form.txtMode.Text)
            Dim abbruch As Boolean
            Dim index As Integer = CLng(form.txtIndex.Text)
            Dim isNew As Boolean
            ' A new entry grows the array by one slot, points index at that slot, and starts it as
            ' active.
            If index = 0 Then
                'markiert für neu anlegen
                isNew = True
                HourItemCount += 1
                ReDim Preserve HourItems(HourItemCount)
                index = HourItemCount
                HourItems(index).aktiviert = True
            End If

            'übernahme
            HourItems(index).imvoraus = form.chkInAdvance.Checked
            HourItems(index).bezeichnung = form.txtDescription.Text
            HourItems(index).Kind = form.cboKind.SelectedIndex + 1
            HourItems(index).gueltigmodule = form.cboModule.SelectedIndex

            Dim duration As Long
            ' The duration must parse and be above 0. CLng then rounds to the nearest whole
            ' number, ties to even, so 2.5 gives 2 and 0.4 gives 0.
            If form.txtDuration.Visible Then
                If IsNumeric(form.txtDuration.Text) Then
                    If CDbl(form.txtDuration.Text) > 0 Then
                        duration = CLng(CDbl(form.txtDuration.Text))
                    Else
                        abbruch = True
                        MsgBox(StringResources.ErrorDuration(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                    End If
                Else
                    abbruch = True
                    MsgBox(StringResources.ErrorDuration(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                End If
            End If

            ' More than 10% downtime asks for confirmation, except for Kind 3 (combo index 2),
            ' whose duration is in years. For example, duration 100 with downtime 11 gives 110 >
            ' 100, so the question is asked.
            If mode <> 1 Then
                If IsNumeric(form.txtDowntime.Text) Then
                    HourItems(index).ausfalldauer = CInt(form.txtDowntime.Text)
                    If HourItems(index).ausfalldauer * 10 > duration And form.cboKind.SelectedIndex <> 2 Then 'wenn mehr als 10% ausfall und kein neubaumodul -> nachfragen
                        If MsgBox(StringResources.DowntimeQuestion1(FormTextLoader.StepCounter) & vbCrLf & Format(duration, "0") & vbCrLf & StringResources.DowntimeQuestion2(FormTextLoader.StepCounter) & vbCrLf & Format(HourItems(index).ausfalldauer, "0") & vbCrLf & StringResources.DowntimeQuestion3(FormTextLoader.StepCounter), MsgBoxStyle.Question + MsgBoxStyle.YesNo, ApplicationHost.GetForms().Hauptform.Text) = MsgBoxResult.No Then
                            ' Answering No removes the appended slot and returns with the dialog
                            ' still open. For an existing entry, the fields copied above remain.
                            If isNew Then
                                HourItemCount -= 1
                                ReDim Preserve HourItems(HourItemCount)
                            End If
                            Exit Sub
                        End If
                    End If
                Else
                    abbruch = True
                    MsgBox(StringResources.ErrorDowntime(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                End If
            End If
            ' Replaces the kosten array with a single slot that holds the typed cost.
            If IsNumeric(form.txtCost.Text) Then
                ReDim HourItems(index).kosten(0)
                HourItems(index).kosten(0) = CDbl(form.txtCost.Text)
            Else
                abbruch = True
                MsgBox(StringResources.ErrorCost(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            End If

            ' An end value is only parsed when its checkbox is set. Otherwise the old value is
            ' kept, but it is shown as NotSet.
            HourItems(index).beendet_bh_aktiv = form.chkEndHours.Checked
            If HourItems(index).beendet_bh_aktiv Then
                If IsNumeric(form.txtEndHours.Text) Then
                    HourItems(index).beendet_bh_wert = CInt(form.txtEndHours.Text)
                Else
                    abbruch = True
                    MsgBox(StringResources.ErrorEndHours(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                End If
            End If
            HourItems(index).beendet_j_aktiv = form.chkEndValue.Checked
            If HourItems(index).beendet_j_aktiv Then
                If IsNumeric(form.txtEndValue.Text) Then
                    HourItems(index).beendet_j_wert = CDbl(form.txtEndValue.Text)
                Else
                    abbruch = True
                    MsgBox(StringResources.ErrorEndValue(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                End If
            End If
            'laufzeit
            Select Case HourItems(index).Kind
                Case 3 'laufzeit wird als "a=365 * 24 geloggt!!" umrechnung für anzeige:
                    ' Year entries are stored in hours. For example, 2 years gives 2 × 24 × 365 =
                    ' 17520.
                    HourItems(index).stunden = duration * 24 * 365
                Case Else
                    HourItems(index).stunden = duration
            End Select
            If mode <> 1 Then
                ' This catches durations that rounded to 0. For example, 0.4 passes the > 0 test
                ' above but stores 0 hours here.
                If HourItems(index).stunden < 1 Then
                    abbruch = True
                    MsgBox(StringResources.ErrorDuration(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                End If
            End If
            'übernahme
            If abbruch And isNew Then
                HourItemCount -= 1
                ReDim Preserve HourItems(HourItemCount)
            ElseIf Not abbruch Then
                ' Only mode 2 can reach here, because mode 1 was handled at the top, so only the
                ' hour list is redrawn.
                Select Case mode
                    Case 1
                        PopulateCostList()
                    Case 2
                        PopulateHourList()
                End Select

                ' Hiding the form ends the ShowDialog call in ShowMaintenanceDialog.
                form.Hide()
                form = Nothing
            End If
        End If
    End Sub

    Public Sub SaveCostDialogInput()
        Dim form As FInvestDetail = ApplicationHost.GetForms().FInvestDetail
        Dim mode As Integer
        Dim abort As Boolean
        Dim isNew As Boolean
        mode = CInt(form.txtMode.Text)
        'abfrage ob initial AUFNAHME oder AENDERUNG der daten
        Dim index As Integer = CLng(form.txtIndex.Text)
        If index = 0 Then
            isNew = True
            CostItemCount += 1
            ReDim Preserve CostItems(CostItemCount)
            index = CostItemCount
            CostItems(index).aktiviert = True
        End If
        CostItems(index).bezeichnung = form.txtDescription.Text
        CostItems(index).gueltigmodule = form.cboModule.SelectedIndex

        If IsNumeric(form.txtCost.Text) Then
            ReDim CostItems(index).kosten(0)
            CostItems(index).kosten(0) = CDbl(form.txtCost.Text)
        Else
            abort = True
            MsgBox(StringResources.ErrorCost(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
        End If

        'pruefen
        If abort Then
            If isNew Then
                CostItemCount -= 1
                ReDim Preserve CostItems(CostItemCount)
            End If
            Exit Sub
        Else
            ' After a valid save the cost list and its total label are redrawn before the dialog
            ' is hidden.
            PopulateCostList()
            form.Hide()
            form = Nothing
            Exit Sub
        End If
    End Sub

    '#############################
    'uinversell
    Public Sub InsertCostValue(ByVal table As String, ByVal value As Double, ByVal plantNumber As Integer)
        Dim connection As New SQLite.SQLiteConnection()
        Dim command As SQLite.SQLiteCommand
        command = New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Dim reader As SQLite.SQLiteDataReader
        Try
            connection.Open()
            command.Connection = connection
            With command
                ' The statement is assembled from string table pieces. Replace turns a locale
                ' decimal comma in the value into a dot, so 12,5 becomes 12.5 in the SQL text.
                .CommandText = StringTable2.GetString(643491107) & PlantRecordStore.CurrentId & StringTable2.GetString(643497360) & table & StringTable2.GetString(643497360) & Replace(value, ",", ".") & StringTable2.GetString(643497360) & plantNumber & StringTable2.GetString(643497360) & CatalogLoader.SelectedIndex & StringTable2.GetString(643510001)
                reader = .ExecuteReader()
                reader.Close()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        connection.Close()
    End Sub

    Public Sub SaveCostItems(ByVal table As String, ByVal plantNumber As Long, ByVal site As Integer)
        Dim connection As New SQLite.SQLiteConnection()
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Dim transaction As SQLite.SQLiteTransaction
        Dim index As Integer
        Try
            connection.Open()
            command.Connection = connection
            ' All inserts share one transaction, so the rows are committed together. If an
            ' exception stops the loop before Commit, nothing is committed.
            transaction = connection.BeginTransaction
            ' One INSERT text is used for every entry. DBVERSIONSNR is written into the statement,
            ' and all other values are bound as parameters.
            command.CommandText = "INSERT INTO [wartunggeneraldetail_" & table & "](nummer,versionsnr,anl,bezeichnung,kpos,gueltigmodule,aktiviert,standort) VALUES(@nummer," & DBVERSIONSNR & ",@anl,@bezeichnung,@kpos,@gueltigmodule,@aktiviert,@standort)"
            ' The loop runs over slots 1 to UBound, which relies on the array bound matching
            ' CostItemCount.
            For index = 1 To UBound(CostItems)
                ' 'standort' records the catalog entry the cost is expressed in. LoadCostItems
                ' uses it to rescale when a different entry is selected.
                command.Parameters.AddWithValue("@standort", CStr(site))
                command.Parameters.AddWithValue("@anl", CStr(plantNumber))
                command.Parameters.AddWithValue("@bezeichnung", CostItems(index).bezeichnung)
                ' Costs are stored as text with a dot as the decimal separator, whatever the
                ' locale.
                command.Parameters.AddWithValue("@kpos", Replace(CostItems(index).kosten(0), ",", "."))
                command.Parameters.AddWithValue("@gueltigmodule", CStr(CostItems(index).gueltigmodule))
                ' The Boolean is passed through CByte and then CStr, so the column receives a
                ' numeric text.
                command.Parameters.AddWithValue("@aktiviert", CStr(CByte(CostItems(index).aktiviert)))
                command.Parameters.AddWithValue("@nummer", CStr(CatalogLoader.SelectedIndex))
                command.ExecuteNonQuery()
            Next
            transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        connection.Close()
    End Sub

    Public Sub SaveHourItems(ByVal table As String, ByVal plantNumber As Long, ByVal site As Integer)
        Dim connection As New SQLite.SQLiteConnection()
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Dim transaction As SQLite.SQLiteTransaction
        Dim index As Integer
        Try
            connection.Open()
            command.Connection = connection
            ' Same pattern as SaveCostItems, with the interval, downtime and in-advance fields
            ' added to each row.
            transaction = connection.BeginTransaction
            command.CommandText = "INSERT INTO [wartunggeneraldetail_" & table & "](nummer,versionsnr,anl,bezeichnung,kpos,art,stunden,ausfalldauer,imvoraus,gueltigmodule,aktiviert,standort) VALUES(@nummer," & DBVERSIONSNR & ",@anl,@bezeichnung,@kpos,@art,@stunden,@ausfalldauer,@imvoraus,@gueltigmodule,@aktiviert,@standort)"
            For index = 1 To UBound(HourItems)
                command.Parameters.AddWithValue("@standort", CStr(site))
                command.Parameters.AddWithValue("@anl", CStr(plantNumber))
                command.Parameters.AddWithValue("@bezeichnung", HourItems(index).bezeichnung)
                command.Parameters.AddWithValue("@kpos", Replace(HourItems(index).kosten(0), ",", "."))
                command.Parameters.AddWithValue("@art", CStr(HourItems(index).Kind))
                ' stunden is written as stored, so Kind 3 entries go out in hours, not years.
                command.Parameters.AddWithValue("@stunden", CStr(HourItems(index).stunden))
                command.Parameters.AddWithValue("@ausfalldauer", CStr(HourItems(index).ausfalldauer))
                command.Parameters.AddWithValue("@imvoraus", CStr(CByte(HourItems(index).imvoraus)))
                command.Parameters.AddWithValue("@gueltigmodule", CStr(HourItems(index).gueltigmodule))
                command.Parameters.AddWithValue("@aktiviert", CStr(CByte(HourItems(index).aktiviert)))
                command.Parameters.AddWithValue("@nummer", CStr(CatalogLoader.SelectedIndex))
                command.ExecuteNonQuery()
            Next
            transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        connection.Close()
    End Sub

    Public Sub SaveItemRecord(ByVal table As String, ByVal plantNumber As Long, ByVal cost As Double, ByVal kind As Integer, ByVal enabled As Boolean, ByVal value1 As Integer, ByVal value2 As Integer)
        Dim connection As New SQLite.SQLiteConnection()
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Dim reader As SQLite.SQLiteDataReader
        Try
            connection.Open()
            command.Connection = connection
            ' The statement is assembled from string table pieces. The cost has its comma replaced
            ' by a dot, and the flag is written via CByte.
            command.CommandText = StringTable2.GetString(643491445) & PlantRecordStore.CurrentId & StringTable2.GetString(643497360) & table & StringTable2.GetString(643497360) & plantNumber & StringTable2.GetString(643497360) & Replace(cost, ",", ".") & StringTable2.GetString(643497360) & kind & StringTable2.GetString(643497360) & CByte(enabled) & StringTable2.GetString(643497360) & value1 & StringTable2.GetString(643497360) & value2 & StringTable2.GetString(643497360) & CatalogLoader.SelectedIndex & StringTable2.GetString(643510001)

            reader = command.ExecuteReader()
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        connection.Close()
    End Sub

    ''' <summary>
    ''' Removes a slot by shifting every later slot down one place. For example, with count 4,
    ''' removing 2 moves slots 3 and 4 into 2 and 3, then drops slot 4.
    ''' </summary>
    Public Sub RemoveCostItem(ByVal position As Long)
        For index As Long = position To CostItemCount - 1
            ' Each shifted slot is copied through Utilities.DeepClone and cast back to the record
            ' type.
            CostItems(index) = CType(Utilities.DeepClone(CostItems(index + 1)), wartunggeneraldetailtyp)
        Next
        CostItems(CostItemCount) = Nothing
        CostItemCount -= 1
        ' ReDim Preserve allocates a new array. A caller that bound the old array through
        ' BindCostList keeps the old reference.
        ReDim Preserve CostItems(CostItemCount)
        PopulateCostList()
    End Sub

    Public Sub DeleteCostRecord(ByVal position As Long)

        'delete

        Dim connection As New SQLite.SQLiteConnection()
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.TimeText
        Dim reader As SQLite.SQLiteDataReader
        Try
            connection.Open()
            command.Connection = connection
            ' position is concatenated into the table name of the DELETE statement. The in-memory
            ' array is not changed; only the list is redrawn afterwards.
            command.CommandText = "DELETE FROM [wartunggeneraldetail_" & position & StringTable2.GetString(643501819)
            reader = command.ExecuteReader()
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        connection.Close()
        PopulateCostList()
    End Sub

    ''' <summary>
    ''' Same shift-down removal as RemoveCostItem, applied to HourItems and followed by a redraw of
    ''' the hour list.
    ''' </summary>
    Public Sub RemoveHourItem(ByVal position As Long)
        Dim start As Integer = position
        For index As Integer = start To HourItemCount - 1
            HourItems(index) = CType(Utilities.DeepClone(HourItems(index + 1)), wartunggeneraldetailtyp)
        Next
        HourItems(HourItemCount) = Nothing
        HourItemCount -= 1
        ReDim Preserve HourItems(HourItemCount)
        PopulateHourList()
    End Sub

    '#################
    '#################
    '#################

    Public Function GetCountCaption(ByVal moduleIndex As Integer) As String
        Dim caption As String
        Dim value As Integer = moduleIndex
        ' Uses the same numbering as the module combo: 0 is general, 1 is each, and n ≥ 2 is
        ' single module n − 1. For example, 3 gives prefix & "2".
        Select Case value
            Case 0
                caption = StringResources.ModuleGeneral(FormTextLoader.StepCounter)
            Case 1
                caption = StringResources.ModuleEach(FormTextLoader.StepCounter)
            Case Else
                caption = StringResources.ModuleCaptionPrefix(FormTextLoader.StepCounter) & CStr(moduleIndex - 1)
        End Select

        GetCountCaption = caption
    End Function


    '#################

    Public Sub SetCostItemChecked(ByVal listKind As Integer, ByVal isChecked As Boolean, ByVal index As Integer, ByVal lbl As Label)
        ' Writes only when the list is fully drawn, so the checkbox events raised during
        ' PopulateCostList or PopulateHourList change nothing.
        If ListReady = True Then
            Select Case listKind
                Case 1 'wartung
                    CostItems(index).aktiviert = isChecked
                    ' The cost list total is recomputed after every toggle. The hour list has no
                    ' total label here.
                    lbl.Text = StringResources.TotalPrefix(FormTextLoader.StepCounter) & Format(CalculateListTotal(1), getactcurr_abk & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
                Case 2
                    HourItems(index).aktiviert = isChecked
            End Select
        End If
    End Sub

    ''' <summary>
    ''' listKind 1 sums CostItems and 2 sums HourItems. Any other value leaves items as Nothing and
    ''' returns 0.
    ''' </summary>
    Public Function CalculateListTotal(ByVal listKind As Integer) As Double
        Dim total As Double
        Dim items As wartunggeneraldetailtyp() = Nothing
        Dim moduleIndex As Integer
        Dim index As Integer
        Select Case listKind
            Case 1
                items = CostItems
            Case 2
                items = HourItems
        End Select
        If Not IsNothing(items) Then
            ' The loop starts at slot 1, so an array holding only slot 0 gives 0.
            For index = 1 To UBound(items)
                If items(index).aktiviert Then
                    moduleIndex = items(index).gueltigmodule
                    ' An entry valid for each module counts once per module. For example, 100
                    ' general plus 50 for each with ModuleCount 3 gives 100 + 150 = 250.
                    If moduleIndex = 1 Then
                        total += items(index).kosten(0) * ModuleCount
                    Else
                        total += items(index).kosten(0)
                    End If
                End If
            Next
        End If
        CalculateListTotal = total
    End Function

    Public Sub BindCostList(ByVal lvw As ListView, ByVal count As Integer, ByVal items As wartunggeneraldetailtyp(), ByVal lbl As Label, ByVal modules As Integer)
        ' The count and array are taken separately, so the caller must pass a count equal to the
        ' array's upper bound. The array is shared by reference until a ReDim here replaces it.
        CostListView = lvw : TotalLabel = lbl : CostItemCount = count : CostItems = items : ModuleCount = modules
    End Sub

    Public Sub BindHourList(ByVal lvw As ListView, ByVal count As Integer, ByVal items As wartunggeneraldetailtyp(), ByVal modules As Integer)
        ' Sets the hour view, count, array and module count. It does not touch TotalLabel, which
        ' stays as BindCostList set it.
        HourListView = lvw : HourItemCount = count : HourItems = items : ModuleCount = modules
    End Sub

End Module
