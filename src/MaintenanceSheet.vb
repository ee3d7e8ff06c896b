Imports System.Data.SQLite

Module MaintenanceSheet
#Region "Kopieren"
    ''' <summary>
    ''' Keys taken from the text of the selected rows of the main detail list. The array is 1-based
    ''' with slot 0 unused. FillDetailsView fills it, SwapRows reorders it, and RecalculateAndStore
    ''' reads each part's data by these keys in this order.
    ''' </summary>
    Dim kopie_str_laengen() As Long
    ''' <summary>
    ''' Record-store indexes taken from the same selected rows (sub item 21), paired with
    ''' kopie_str_laengen position by position. FillDetailsView uses them to look up
    ''' PlantRecordStore.Records, so both arrays must always be swapped together.
    ''' </summary>
    Dim kopie_str_id() As Long
    ''' <summary>
    ''' Entries shown by FillSummaryView. LoadSummaries fills them, leaving slot 0 unused and
    ''' putting data in 1 to UBound.
    ''' </summary>
    Dim anf_fkts() As PlantAnalysis.ModuleOperation

    ''' <summary>
    ''' Builds a 1-based array from the selected rows' first-column text, converted with CLng. The
    ''' array grows by one slot per row, so three selected rows give UBound 3 with slot 0 left at 0.
    ''' With nothing selected it is a single zero slot, which makes every caller's 1-to-UBound loop
    ''' run zero times. Text that isn't numeric makes CLng throw.
    ''' </summary>
    Function ReadSelectedKeys(ByVal fkt_lv As ListView) As Long()
        Dim ts As Long = 0
        Dim FktS(0) As Long
        Dim z0 As Integer = 0
        For i = z0 To fkt_lv.SelectedItems.Count - 1
            ts = ts + 1
            ReDim Preserve FktS(ts)
            FktS(ts) = CLng(fkt_lv.SelectedItems(i).Text)
        Next
        ReadSelectedKeys = FktS
    End Function
    ''' <summary>
    ''' Same layout as ReadSelectedKeys but reads sub item 21 of each row. Both functions walk
    ''' SelectedItems in the same order, so position i of both results describes the same row.
    ''' </summary>
    Function ReadSelectedIndexes(ByVal fkt_lv As ListView) As Long()
        Dim ts As Long = 0
        Dim FktS(0) As Long
        Dim z0 As Integer = 0
        For i = z0 To fkt_lv.SelectedItems.Count - 1
            ts = ts + 1
            ReDim Preserve FktS(ts)
            ' A row with fewer than 22 sub items makes this indexer throw.
            FktS(ts) = CLng(fkt_lv.SelectedItems(i).SubItems(21).Text)
        Next
        ReadSelectedIndexes = FktS
    End Function
    ''' <summary>
    ''' Fills the prioritisation dialog's list with the parts to be combined. With aktion False it
    ''' first captures the current selection into the module arrays, validates it and finally shows
    ''' the dialog modally. With aktion True it only redraws from the arrays as they stand, for
    ''' example after SwapRows changed their order.
    ''' </summary>
    Sub FillDetailsView(ByVal aktion As Boolean)
        Dim ursprung_typ As Integer
        If aktion = False Then
            kopie_str_laengen = ReadSelectedKeys(ApplicationHost.GetForms().Hauptform.DetailListView())
            kopie_str_id = ReadSelectedIndexes(ApplicationHost.GetForms().Hauptform.DetailListView())
            Dim s As Integer = 1
            ' All selected records must share the first record's TypeIndex. On the first mismatch
            ' a message is shown and nothing is drawn, although the module arrays have already
            ' been overwritten by then.
            For i = s To UBound(kopie_str_id)
                If i = 1 Then
                    ursprung_typ = PlantRecordStore.Records(kopie_str_id(i)).TypeIndex
                Else
                    If PlantRecordStore.Records(kopie_str_id(i)).TypeIndex <> ursprung_typ Then
                        MsgBox(StringResources.MsgTypeMismatch(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                        Exit Sub
                    End If
                End If
            Next
            ' Records with RevisionLevel above 1 are refused. RecalculateAndStore writes
            ' RevisionLevel as the part count, so this keeps combinations of two or more parts
            ' from being combined again.
            For i = s To UBound(kopie_str_id)
                If PlantRecordStore.Records(kopie_str_id(i)).RevisionLevel > 1 Then
                    MsgBox(StringResources.MsgAlreadyCombined(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                    Exit Sub
                End If
            Next
        End If

        Dim lv As ListView = ApplicationHost.GetForms().FGesamtanlagePrio.ListView1
        ' ListView.Clear removes columns as well as items, so the column setup below runs on every
        ' call.
        lv.Clear()
        If lv.Columns.Count = 0 Then
            lv.Columns.Clear()
            lv.CheckBoxes = False
            lv.AllowColumnReorder = True
            lv.FullRowSelect = True
            lv.View = View.Details
            lv.MultiSelect = False
            lv.GridLines = True
            lv.Columns.Add(StringResources.HeaderKey(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderName(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderType(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderFirstMeasure(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderSecondMeasure(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderFirstPercent(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderSecondPercent(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderRatio(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderDescription(FormTextLoader.StepCounter))
            ' The tenth column carries the key from kopie_str_laengen and is hidden further down
            ' by giving it width 0.
            lv.Columns.Add(StringTable2.GetText(643492308))
        End If
        lv.BeginUpdate()

        ' Rows are added in the order of the module arrays, so row n of the list is position n in
        ' kopie_str_id. A reorder done by SwapRows shows up after a redraw.
        For i = 1 To UBound(kopie_str_id)
            lv.Items.Add(PlantRecordStore.Records(kopie_str_id(i)).EntryId)
            lv.Items(lv.Items.Count - 1).SubItems.Add(PlantRecordStore.Records(kopie_str_id(i)).Name)
            ' The type column text comes from the PriceTable entry at the record's TypeIndex.
            lv.Items(lv.Items.Count - 1).SubItems.Add(PriceTable.Records(PlantRecordStore.Records(kopie_str_id(i)).TypeIndex).Names(StringTable.TableVersion))
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(PlantRecordStore.Records(kopie_str_id(i)).FirstMeasure, StringTable2.GetText(643488106)))
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(PlantRecordStore.Records(kopie_str_id(i)).SecondMeasure, StringTable2.GetText(643488106)))
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(PlantRecordStore.Records(kopie_str_id(i)).FirstPercent, StringTable2.GetText(643492303)))
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(PlantRecordStore.Records(kopie_str_id(i)).SecondPercent, StringTable2.GetText(643492303)))
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(PlantRecordStore.Records(kopie_str_id(i)).SharePercent, StringTable2.GetText(643492303)))
            lv.Items(lv.Items.Count - 1).SubItems.Add(PlantRecordStore.Records(kopie_str_id(i)).Description)
            lv.Items(lv.Items.Count - 1).SubItems.Add(kopie_str_laengen(i))
        Next
        lv.EndUpdate()
        ' A width of -2 tells WinForms to size the column to fit its header.
        lv.Columns(0).Width = -2
        lv.Columns(1).Width = -2
        lv.Columns(2).Width = -2
        lv.Columns(3).Width = -2
        lv.Columns(4).Width = -2
        lv.Columns(5).Width = -2
        lv.Columns(6).Width = -2
        lv.Columns(7).Width = -2
        lv.Columns(8).Width = -2
        ' Zero width hides the key column while its text stays in each item.
        lv.Columns(9).Width = 0
        lv.Columns(0).TextAlign = HorizontalAlignment.Center
        lv.Columns(1).TextAlign = HorizontalAlignment.Left
        lv.Columns(2).TextAlign = HorizontalAlignment.Center
        lv.Columns(3).TextAlign = HorizontalAlignment.Right
        lv.Columns(4).TextAlign = HorizontalAlignment.Right
        lv.Columns(5).TextAlign = HorizontalAlignment.Center
        lv.Columns(6).TextAlign = HorizontalAlignment.Center
        lv.Columns(7).TextAlign = HorizontalAlignment.Center
        lv.Columns(8).TextAlign = HorizontalAlignment.Center


        ' Focus moves to the list and the first row is selected, so the dialog opens with a
        ' current row.
        lv.Select()
        If lv.Items.Count > 0 Then
            lv.Items(0).Selected = True
        End If
        lv = Nothing
        If aktion = False Then
            ' Only the validated first call opens the dialog; redraws with aktion True only
            ' repaint the list.
            ApplicationHost.GetForms().FGesamtanlagePrio.ShowDialog()
        End If


    End Sub
    ''' <summary>
    ''' Swaps the entry at array position zeile with a neighbour in both module arrays, keeping key
    ''' and index paired. aktion False swaps with zeile + 1 and aktion True with zeile - 1. With
    ''' keys 0,10,20,30 and zeile 2, aktion False gives 0,10,30,20. zeile must keep the neighbour
    ''' within 1 to UBound, since slot 0 holds no selected row and UBound + 1 does not exist.
    ''' </summary>
    Sub SwapRows(ByVal zeile As Integer, ByVal aktion As Boolean)
        Dim nach_oben As Boolean = True
        If aktion = False Then
            Dim temp As Long = kopie_str_laengen(zeile + 1)
            kopie_str_laengen(zeile + 1) = kopie_str_laengen(zeile)
            kopie_str_laengen(zeile) = temp
            temp = kopie_str_id(zeile + 1)
            kopie_str_id(zeile + 1) = kopie_str_id(zeile)
            kopie_str_id(zeile) = temp
        ElseIf aktion = nach_oben Then
            Dim temp As Long = kopie_str_laengen(zeile - 1)
            kopie_str_laengen(zeile - 1) = kopie_str_laengen(zeile)
            kopie_str_laengen(zeile) = temp
            temp = kopie_str_id(zeile - 1)
            kopie_str_id(zeile - 1) = kopie_str_id(zeile)
            kopie_str_id(zeile) = temp
        End If
    End Sub
    ''' <summary>
    ''' Combines the parts captured by FillDetailsView into one new record. It re-reads each part
    ''' and its three item lists from SQLite and builds the combined values. It then inserts the
    ''' combined row, followed by one row per part and per used item under the new id, and finally
    ''' reloads the main list. Nothing is written until all reads succeed. nach_Anlagen controls the
    ''' per-part offsets; umfangreiche_uebertragung is only stored as a flag.
    ''' </summary>
    Sub RecalculateAndStore(ByVal nach_Anlagen As Boolean, ByVal umfangreiche_uebertragung As Boolean)
        Dim bonus_b, bonus_a As Long
        Dim gesamt As PlantRecordStore.FacilityRecord
        Dim summe_k, summe_t As Double
        Dim str_jjj As Long
        Dim unterschiedlich As Boolean
        Dim btrb As Boolean
        Dim gebuehr_2013, zuschuss_2013, gebuehr_2015, zuschuss_2015 As Object
        Dim kon As New SQLiteConnection
        Dim com As New SQLiteCommand
        ' Every query block opens and closes this one connection around its own work.
        kon.ConnectionString = Utilities2.TimeText
        ' Number of parts. At least one is needed, since newstr(1) is read unconditionally further
        ' down.
        Dim anz_z As Integer = UBound(kopie_str_laengen)
        Dim newstr(anz_z) As PlantRecordStore.FacilityRecord
        Dim geaendert As Boolean
        Dim min_wert As Double
        Dim str_leistung(anz_z) As Long
        btrb = True
        geaendert = False
        ' Items are indexed as (part, kind 1 to 3, slot). The slot is the last dimension because
        ' ReDim Preserve may only resize the last one. It grows to the largest item count seen
        ' over all parts and kinds, and unused slots keep Kind 0.
        Dim anl(anz_z, 3, 0) As WindowsApplication1.CALDEFEN_Anlagen.wartunggeneraldetailtyp


        ' Parts are read in the current order of kopie_str_laengen. That order, set in the dialog,
        ' decides each part's stored position and which part supplies the description and remarks.
        For iniobjektnr = 1 To anz_z
            Try
                kon.Open()
                com.Connection = kon
                com.CommandText = StringTable2.GetText(643492281) & kopie_str_laengen(iniobjektnr)
                Dim stminireader = com.ExecuteReader
                While stminireader.Read
                    'LESEN
                    With newstr(iniobjektnr)
                        .EntryId = stminireader.GetInt32(0)
                        .Name = stminireader.GetString(1)
                        .TypeIndex = stminireader.GetInt32(2)
                        .GroupId = stminireader.GetInt32(3)

                        ' Stored percents are divided by 100 into fractions here; the combined
                        ' insert multiplies them back.
                        .FirstMeasure = Convert.ToSingle(stminireader.GetDecimal(4))
                        .SecondMeasure = Convert.ToSingle(stminireader.GetDecimal(5))
                        .FirstPercent = Convert.ToSingle(stminireader.GetDecimal(6) / 100)
                        .SecondPercent = Convert.ToSingle(stminireader.GetDecimal(7) / 100)

                        .SharePercent = Convert.ToSingle(stminireader.GetDecimal(14))
                        .Description = stminireader.GetString(15)
                        .RemarkOne = stminireader.GetString(18)
                        .RemarkTwo = stminireader.GetString(19)
                        .RemarkThree = stminireader.GetString(20)
                        .RemarkFour = stminireader.GetString(21)
                        .RemarkFive = stminireader.GetString(22)
                        ' btrb starts True and any part with column 28 false clears it, so it ends
                        ' True only when every part has that flag. geaendert is set when any part
                        ' has column 30 set, and that part's FlagOne is marked.
                        If stminireader.GetBoolean(28) = False Then
                            btrb = False
                        End If
                        If stminireader.GetBoolean(30) = True Then
                            geaendert = True
                            .FlagOne = True
                        End If
                        .FlagThree = stminireader.GetBoolean(43)
                    End With
                End While
                stminireader.Close()
                kon.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                kon.Close()
                Exit Sub
            End Try
            Dim iniobj_art As Integer = 0
            Try
                kon.Open()
                com.Connection = kon
                com.CommandText = StringTable2.GetText(643492243) & kopie_str_laengen(iniobjektnr)
                Dim stminireader = com.ExecuteReader
                While stminireader.Read
                    iniobj_art = iniobj_art + 1
                    ' The shared slot dimension only grows. A part with fewer items than an
                    ' earlier one leaves the higher slots at their default Kind 0.
                    If iniobj_art > UBound(anl, 3) Then
                        ReDim Preserve anl(anz_z, 3, iniobj_art)
                    End If
                    With anl(iniobjektnr, 1, iniobj_art)
                        ReDim .kosten(1)
                        .kosten(0) = stminireader.GetDouble(0)
                        .bezeichnung = stminireader.GetString(1)
                        .gueltigmodule = stminireader.GetInt32(2)
                        .aktiviert = stminireader.GetBoolean(3)
                        ' Kind is fixed to 1 for this list, which lets the write loop tell filled
                        ' slots from empty ones.
                        .Kind = 1
                    End With
                End While
                stminireader.Close()
                kon.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                kon.Close()
                Exit Sub
            End Try
            iniobj_art = 0
            Try
                kon.Open()
                com.Connection = kon
                com.CommandText = StringTable2.GetText(643491897) & kopie_str_laengen(iniobjektnr)
                Dim stminireader = com.ExecuteReader
                While stminireader.Read
                    iniobj_art = iniobj_art + 1
                    If iniobj_art > UBound(anl, 3) Then
                        ReDim Preserve anl(anz_z, 3, iniobj_art)
                    End If
                    With anl(iniobjektnr, 2, iniobj_art)
                        ReDim .kosten(0)
                        .stunden = stminireader.GetInt32(0)
                        .kosten(0) = stminireader.GetDouble(1)
                        .bezeichnung = stminireader.GetString(2)
                        .imvoraus = stminireader.GetBoolean(3)
                        ' Kind for these lists comes from the database. A stored Kind of 0 or less
                        ' makes the write loop skip the item.
                        .Kind = stminireader.GetInt32(4)
                        .ausfalldauer = stminireader.GetInt32(5)
                        .gueltigmodule = stminireader.GetInt32(6)
                        .aktiviert = stminireader.GetBoolean(7)
                    End With
                End While
                stminireader.Close()
                kon.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                kon.Close()
                Exit Sub
            End Try
            iniobj_art = 0
            Try
                kon.Open()
                com.Connection = kon
                com.CommandText = StringTable2.GetText(643492032) & kopie_str_laengen(iniobjektnr)
                Dim stminireader = com.ExecuteReader
                While stminireader.Read
                    iniobj_art = iniobj_art + 1
                    If iniobj_art > UBound(anl, 3) Then
                        ReDim Preserve anl(anz_z, 3, iniobj_art)
                    End If
                    With anl(iniobjektnr, 3, iniobj_art)
                        ReDim .kosten(0)
                        .stunden = stminireader.GetInt32(0)
                        .kosten(0) = stminireader.GetDouble(1)
                        .bezeichnung = stminireader.GetString(2)
                        .imvoraus = stminireader.GetBoolean(3)
                        .Kind = stminireader.GetInt32(4)
                        .ausfalldauer = stminireader.GetInt32(5)
                        .gueltigmodule = stminireader.GetInt32(6)
                        .aktiviert = stminireader.GetBoolean(7)
                    End With
                End While
                stminireader.Close()
                kon.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                kon.Close()
                Exit Sub
            End Try
        Next 'OBJEKTNR

        ' The start value lies far above the products compared below, so the first part sets the
        ' minimum.
        min_wert = 999999999.0
        gesamt.Name = String.Empty
        ' Type and description come from the first part, and the loop compares every part against
        ' them.
        gesamt.TypeIndex = newstr(1).TypeIndex
        gesamt.Description = newstr(1).Description
        ' Joins the part names with a separator after all but the last. It also sums both measures
        ' and collects the inputs measure / percent for the weighted percents below.
        For iniobjektnr = 1 To anz_z
            With newstr(iniobjektnr)
                If iniobjektnr = anz_z Then
                    gesamt.Name = gesamt.Name & .Name
                Else
                    gesamt.Name = gesamt.Name & .Name & StringTable2.GetText(643498895)
                End If
                ' The type is checked again on freshly read data; a mismatch aborts before any
                ' write.
                If .TypeIndex <> gesamt.TypeIndex Then
                    MsgBox(StringResources.MsgCombineTypeMismatch(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
                    Exit Sub
                End If
                If .Description <> gesamt.Description Then
                    unterschiedlich = True
                End If
                gesamt.FirstMeasure = gesamt.FirstMeasure + .FirstMeasure
                gesamt.SecondMeasure = gesamt.SecondMeasure + .SecondMeasure
                If .FirstPercent > 0 Then
                    ' Parts with a percent of 0 add to the measure sum but not to the input sum.
                    summe_k += .FirstMeasure / .FirstPercent
                End If
                If .SecondPercent > 0 Then
                    summe_t += .SecondMeasure / .SecondPercent
                End If
                gesamt.CategoryCode = FormDataStore.State.CategoryCode
                min_wert = Math.Min(min_wert, .SecondMeasure * .SharePercent)
            End With
        Next
        ' The combined percent is total measure over total input. Example: measures 10 and 20 with
        ' percents 0.5 and 0.4 give inputs 20 and 50, so 30 / 70 ≈ 0.4286. With no positive
        ' percent the result is 0.
        If summe_k > 0 Then
            gesamt.FirstPercent = CSng(gesamt.FirstMeasure / summe_k)
        Else
            gesamt.FirstPercent = 0
        End If
        If summe_t > 0 Then
            gesamt.SecondPercent = CSng(gesamt.SecondMeasure / summe_t)
        Else
            gesamt.SecondPercent = 0
        End If
        ' Share is the smallest per-part SecondMeasure × SharePercent over the total
        ' SecondMeasure. Example: 40 × 0.5 = 20 and 60 × 0.4 = 24 give 20 / 100 = 0.2. A total of
        ' 0 yields NaN here rather than raising.
        gesamt.SharePercent = CSng(min_wert / gesamt.SecondMeasure)
        ' GroupId is 37 either way. Differing descriptions are replaced by the name of
        ' ManufacturerList entry 37 and the remarks are cleared; otherwise the first part's
        ' description and remarks are kept.
        If unterschiedlich Then
            gesamt.GroupId = 37
            gesamt.Description = CStr(ManufacturerList.Manufacturers(37).name(FormTextLoader.StepCounter))
            gesamt.RemarkOne = String.Empty
            gesamt.RemarkTwo = String.Empty
            gesamt.RemarkThree = String.Empty
            gesamt.RemarkFour = String.Empty
            gesamt.RemarkFive = String.Empty
        Else
            gesamt.GroupId = 37
            gesamt.Description = newstr(1).Description
            gesamt.RemarkOne = newstr(1).RemarkOne
            gesamt.RemarkTwo = newstr(1).RemarkTwo
            gesamt.RemarkThree = newstr(1).RemarkThree
            gesamt.RemarkFour = newstr(1).RemarkFour
            gesamt.RemarkFive = newstr(1).RemarkFive
        End If
        ' RevisionLevel stores the part count, which is later checked by FillDetailsView.
        gesamt.RevisionLevel = anz_z
        gebuehr_2013 = DetailsModule.CalculateFee(gesamt.FirstMeasure, 2013)
        zuschuss_2013 = DetailsModule.CalculateGrant(gesamt.SecondMeasure, 2013, gesamt.FirstMeasure)
        gebuehr_2015 = DetailsModule.CalculateFee(gesamt.FirstMeasure, 2015)
        zuschuss_2015 = DetailsModule.CalculateGrant(gesamt.SecondMeasure, 2015, gesamt.FirstMeasure)
        ' bonus_a is a quarter of the 2015 fee, given only when every part had the column 28 flag;
        ' otherwise it stays 0.
        If btrb Then
            bonus_a = CLng(gebuehr_2015 * 0.25)
        End If
        ' bonus_b is 60% of the 2015 fee when the combined FirstPercent exceeds the band's
        ' threshold: 0.31 up to 4, 0.33 up to 10, 0.35 up to 20, and none above 20. Example:
        ' FirstMeasure 8 with FirstPercent 0.34 falls in the 10 band and qualifies.
        Select Case gesamt.FirstMeasure
            Case Is <= 4
                If gesamt.FirstPercent > 0.31 Then
                    bonus_b = CLng(gebuehr_2015 * 0.6)
                End If
            Case Is <= 10
                If gesamt.FirstPercent > 0.33 Then
                    bonus_b = CLng(gebuehr_2015 * 0.6)
                End If
            Case Is <= 20
                If gesamt.FirstPercent > 0.35 Then
                    bonus_b = CLng(gebuehr_2015 * 0.6)
                End If
        End Select
        ' With nach_Anlagen each part gets an offset of 8760 times its zero-based position (0,
        ' 8760, 17520, ...); otherwise all offsets stay 0.
        If nach_Anlagen Then
            For iniobjektnr = 1 To anz_z
                str_leistung(iniobjektnr) = 8760 * (iniobjektnr - 1)
            Next
        End If

        ' Inserts the combined row as one concatenated statement. Numbers are turned into text and
        ' passed through the same StringTable2 Replace pair before being spliced in, and both
        ' percents go back to the ×100 scale.
        Try
            kon.Open()
            com.Connection = kon
            ' Names, descriptions and remarks go into single-quoted SQL literals, so their quotes are doubled.
            com.CommandText = StringTable2.GetText(643492683) & Replace(gesamt.Name, "'", "''") & StringTable2.GetText(643497360) &
                gesamt.TypeIndex & StringTable2.GetText(643497360) &
                Replace(gesamt.FirstMeasure, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                Replace(gesamt.SecondMeasure, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                Replace(gesamt.FirstPercent * 100, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                Replace(gesamt.SecondPercent * 100, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                0 & StringTable2.GetText(643497360) &
                Replace(0, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                0 & StringTable2.GetText(643497360) &
                Replace(0, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                0 & StringTable2.GetText(643497360) &
                gesamt.CategoryCode & StringTable2.GetText(643497360) &
                Replace(gesamt.SharePercent, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                Replace(gesamt.Description, "'", "''") & StringTable2.GetText(643497360) &
                CStr(gebuehr_2013) & StringTable2.GetText(643497360) &
                CStr(zuschuss_2013) & StringTable2.GetText(643497360) &
                Replace(gesamt.RemarkOne, "'", "''") & StringTable2.GetText(643497360) &
                Replace(gesamt.RemarkTwo, "'", "''") & StringTable2.GetText(643497360) &
                Replace(gesamt.RemarkThree, "'", "''") & StringTable2.GetText(643497360) &
                Replace(gesamt.RemarkFour, "'", "''") & StringTable2.GetText(643497360) &
                Replace(gesamt.RemarkFive, "'", "''") & StringTable2.GetText(643497360) &
                gesamt.GroupId & StringTable2.GetText(643497360) &
                CStr(gebuehr_2015) & StringTable2.GetText(643497360) &
                CStr(zuschuss_2015) & StringTable2.GetText(643497360) &
                bonus_a & StringTable2.GetText(643497360) &
                bonus_b & StringTable2.GetText(643497360) &
                CByte(btrb) & StringTable2.GetText(643497360) &
                gesamt.RevisionLevel & StringTable2.GetText(643497360) &
                CByte(geaendert) & StringTable2.GetText(643497360) &
                CByte(umfangreiche_uebertragung) & StringTable2.GetText(643510001)
            ' The insert's reader is only executed and closed; nothing is read from it.
            Dim gsmini = com.ExecuteReader : gsmini.Close()
            'find letzte id
            com.CommandText = StringTable2.GetText(643497354)
            Dim gobjektminireader = com.ExecuteReader
            ' Keeps the value of the last row returned, which becomes the new record's id for
            ' every part and item row below.
            While gobjektminireader.Read
                str_jjj = gobjektminireader.GetInt32(0)
            End While
            gobjektminireader.Close()
            kon.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            kon.Close()
            Exit Sub
        End Try

        ' All part and item rows are written over one open connection.
        Try
            kon.Open() : com.Connection = kon
            For iniobjektnr = 1 To anz_z
                With newstr(iniobjektnr)
                    ' Part rows carry the new id, their position, and the percents as the
                    ' fractions read, without the ×100 applied to the combined row.
                    com.CommandText = StringTable2.GetText(643492561) & str_jjj & StringTable2.GetText(643497360) &
                        iniobjektnr & StringTable2.GetText(643497360) &
                        Replace(.FirstMeasure, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                        Replace(.SecondMeasure, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                        Replace(.FirstPercent, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                        Replace(.SecondPercent, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                        0 & StringTable2.GetText(643497360) &
                        Replace(.SharePercent, StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                        Replace(.Name, "'", "''") & StringTable2.GetText(643497360) &
                        CByte(.FlagOne) & StringTable2.GetText(643497360) &
                        str_leistung(iniobjektnr) & StringTable2.GetText(643493286)
                    Dim stkmini = com.ExecuteReader : stkmini.Close()
                    ' Anlagen
                    For i = 1 To UBound(anl, 3)
                        If anl(iniobjektnr, 1, i).Kind > 0 Then
                            ' Items are stored with the part's position plus one.
                            com.CommandText = StringTable2.GetText(643493274) & str_jjj & StringTable2.GetText(643497360) &
                                Replace(anl(iniobjektnr, 1, i).kosten(0), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                                Replace(anl(iniobjektnr, 1, i).bezeichnung, "'", "''") & StringTable2.GetText(643497360) &
                                (iniobjektnr + 1) & StringTable2.GetText(643497360) &
                                CByte(anl(iniobjektnr, 1, i).aktiviert) & StringTable2.GetText(643510001)
                            Dim anlminireader = com.ExecuteReader : anlminireader.Close()
                        End If
                        If anl(iniobjektnr, 2, i).Kind > 0 Then
                            com.CommandText = StringTable2.GetText(643492924) & str_jjj & StringTable2.GetText(643497360) &
                                anl(iniobjektnr, 2, i).stunden & StringTable2.GetText(643497360) &
                                Replace(anl(iniobjektnr, 2, i).kosten(0), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                                Replace(anl(iniobjektnr, 2, i).bezeichnung, "'", "''") & StringTable2.GetText(643497360) &
                                CByte(anl(iniobjektnr, 2, i).imvoraus) & StringTable2.GetText(643497360) &
                                anl(iniobjektnr, 2, i).Kind & StringTable2.GetText(643497360) &
                                anl(iniobjektnr, 2, i).ausfalldauer & StringTable2.GetText(643497360) &
                                (iniobjektnr + 1) & StringTable2.GetText(643497360) &
                                CByte(anl(iniobjektnr, 2, i).aktiviert) & StringTable2.GetText(643510001)
                            Dim anlminireader = com.ExecuteReader : anlminireader.Close()
                        End If
                        If anl(iniobjektnr, 3, i).Kind > 0 Then
                            com.CommandText = StringTable2.GetText(643493059) & str_jjj & StringTable2.GetText(643497360) &
                                anl(iniobjektnr, 3, i).stunden & StringTable2.GetText(643497360) &
                                Replace(anl(iniobjektnr, 3, i).kosten(0), StringTable2.GetText(643498903), StringTable2.GetText(643532695)) & StringTable2.GetText(643497360) &
                                Replace(anl(iniobjektnr, 3, i).bezeichnung, "'", "''") & StringTable2.GetText(643497360) &
                                CByte(anl(iniobjektnr, 3, i).imvoraus) & StringTable2.GetText(643497360) &
                                anl(iniobjektnr, 3, i).Kind & StringTable2.GetText(643497360) &
                                anl(iniobjektnr, 3, i).ausfalldauer & StringTable2.GetText(643497360) &
                                (iniobjektnr + 1) & StringTable2.GetText(643497360) &
                                CByte(anl(iniobjektnr, 3, i).aktiviert) & StringTable2.GetText(643510001)
                            Dim anlminireader = com.ExecuteReader : anlminireader.Close()
                        End If
                    Next

                End With
            Next
            kon.Close()
        Catch ex As Exception
            ' Unlike the read blocks, a failure here does not leave. The combined row already
            ' exists, and the reload and success message below still run.
            MessageBox.Show(ex.Message)
            kon.Close()
        End Try


        ' Assigning the same SelectedIndex raises no change event, so when index 1 is already
        ' selected the entries are reloaded and the list refreshed directly.
        If ApplicationHost.GetForms().Hauptform.EntryComboBox().SelectedIndex = 1 Then
            PlantRecordStore.LoadEntries(1)
            PlantRecordStore.RefreshListView()
        Else
            ApplicationHost.GetForms().Hauptform.EntryComboBox().SelectedIndex = 1
        End If
        ' The success message names the combined record by its joined part names.
        MsgBox(StringResources.MsgCombinedPrefix(FormTextLoader.StepCounter) & StringTable2.GetText(643501428) & gesamt.Name & StringTable2.GetText(643501423) & StringResources.MsgCombinedSuffix(FormTextLoader.StepCounter), MsgBoxStyle.Information, ApplicationHost.GetForms().Hauptform.Text)

    End Sub


    ''' <summary>
    ''' Asks for confirmation with the names of the selected records, then deletes each one by key
    ''' through PlantRecordStore.DeleteEntry. Names come from the indexes and deletion uses the
    ''' keys, both read from the same rows. With an empty selection the dialog lists no names and
    ''' the deletion loop does nothing.
    ''' </summary>
    Sub ConfirmAndProcessSelected()
        Dim kopie_ziel_fkts As String = String.Empty
        Dim ursprung_fkt_id_neu() As Long = ReadSelectedKeys(ApplicationHost.GetForms().Hauptform.DetailListView())
        Dim ziel_fkt_id_neu() As Long = ReadSelectedIndexes(ApplicationHost.GetForms().Hauptform.DetailListView())

        For i = 1 To UBound(ziel_fkt_id_neu)
            kopie_ziel_fkts = kopie_ziel_fkts & StringTable2.GetText(643553676) & PlantRecordStore.Records(ziel_fkt_id_neu(i)).Name
        Next
        ' Any answer other than Yes leaves without deleting.
        If MsgBox(StringResources.MsgConfirmDelete(FormTextLoader.StepCounter) & kopie_ziel_fkts, MsgBoxStyle.YesNo, ApplicationHost.GetForms().Hauptform.Text) = MsgBoxResult.Yes Then
        Else : Exit Sub
        End If
        For i = 1 To UBound(ursprung_fkt_id_neu)
            PlantRecordStore.DeleteEntry(ursprung_fkt_id_neu(i), False)
        Next
        MsgBox(StringResources.MsgDeleted(FormTextLoader.StepCounter), MsgBoxStyle.Information, ApplicationHost.GetForms().Hauptform.Text)
    End Sub

#End Region

#Region "anzeige"

    ''' <summary>
    ''' Reloads anf_fkts through LoadSummaries and shows one list row per entry. The number column
    ''' shows the 1-based position, not a database id, and only element 0 of LoadA and LoadB is
    ''' displayed.
    ''' </summary>
    Sub FillSummaryView()
        '1.daten holen
        LoadSummaries()
        Dim lv As ListView = ApplicationHost.GetForms().FMeineBHKWDetails.ListView1
        lv.Clear()
        If lv.Columns.Count = 0 Then
            lv.Columns.Clear()
            lv.CheckBoxes = False
            lv.AllowColumnReorder = True
            lv.FullRowSelect = True
            lv.View = View.Details
            lv.MultiSelect = False
            lv.GridLines = True
            lv.Columns.Add(StringResources.HeaderNumber(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderName(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderFirstMeasure(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderSecondMeasure(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderFirstPercent(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderSecondPercent(FormTextLoader.StepCounter))
            lv.Columns.Add(StringResources.HeaderRatio(FormTextLoader.StepCounter))
        End If
        lv.BeginUpdate()
        For i = 1 To UBound(anf_fkts)
            lv.Items.Add(i)
            lv.Items(lv.Items.Count - 1).SubItems.Add(anf_fkts(i).Label)
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(anf_fkts(i).LoadA(0), StringTable2.GetText(643488106)))
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(anf_fkts(i).LoadB(0), StringTable2.GetText(643488106)))
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(anf_fkts(i).EnergyA, StringTable2.GetText(643492303)))
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(anf_fkts(i).EnergyB, StringTable2.GetText(643492303)))
            lv.Items(lv.Items.Count - 1).SubItems.Add(Format(anf_fkts(i).ValueF, StringTable2.GetText(643492303)))
        Next
        lv.EndUpdate()
        lv.Columns(0).Width = -2
        lv.Columns(1).Width = -2
        lv.Columns(2).Width = -2
        lv.Columns(3).Width = -2
        lv.Columns(4).Width = -2
        lv.Columns(5).Width = -2
        lv.Columns(6).Width = -2
        lv.Columns(0).TextAlign = HorizontalAlignment.Left
        lv.Columns(1).TextAlign = HorizontalAlignment.Left
        lv.Columns(2).TextAlign = HorizontalAlignment.Right
        lv.Columns(3).TextAlign = HorizontalAlignment.Right
        lv.Columns(4).TextAlign = HorizontalAlignment.Right
        lv.Columns(5).TextAlign = HorizontalAlignment.Right
        lv.Columns(6).TextAlign = HorizontalAlignment.Left

        lv.Select()
        If lv.Items.Count > 0 Then
            lv.Items(0).Selected = True
        End If
        lv = Nothing
    End Sub

    ''' <summary>
    ''' The first query returns a count that sizes anf_fkts. With a positive count, the second query
    ''' fills slots 1 onward in row order. Otherwise one entry is built from the selected record, so
    ''' the view still shows that record. The module checkbox ends checked when any row has CountC
    ''' above 0, and the module button is enabled only when stored rows were read.
    ''' </summary>
    Sub LoadSummaries()
        Dim z As Integer
        Dim kon As New SQLiteConnection
        Dim com As New SQLiteCommand
        ApplicationHost.GetForms().FMeineBHKWDetails.chk_module.Checked = False
        kon.ConnectionString = Utilities2.TimeText
        Try
            kon.Open()
            com.Connection = kon
            com.CommandText = StringTable2.GetText(643493702) & PlantRecordStore.CurrentId
            Dim ucminireader = com.ExecuteReader
            While ucminireader.Read
                ' Each returned row resizes the array, so the last row's count wins; slot 0 is
                ' left unused.
                ReDim anf_fkts(ucminireader.GetInt32(0))
            End While
            ucminireader.Close()
            ' A count of 0 gives UBound 0 and takes the fallback branch.
            If UBound(anf_fkts) > 0 Then
                com.Connection = kon
                com.CommandText = StringTable2.GetText(643493645) & PlantRecordStore.CurrentId & StringTable2.GetText(643493469)
                ucminireader = com.ExecuteReader
                While ucminireader.Read
                    z = z + 1
                    With anf_fkts(z)
                        ReDim .LoadA(0)
                        ReDim .LoadB(0)
                        .LoadA(0) = ucminireader.GetDouble(0)
                        .LoadB(0) = ucminireader.GetDouble(1)
                        .EnergyA = ucminireader.GetDouble(2)
                        .EnergyB = ucminireader.GetDouble(3)
                        .ValueF = ucminireader.GetDouble(4)
                        .Label = ucminireader.GetString(5)
                        .FlagA = ucminireader.GetBoolean(6)
                        .CountC = ucminireader.GetInt32(7)
                        If .CountC > 0 Then
                            ApplicationHost.GetForms().FMeineBHKWDetails.chk_module.Checked = True
                        End If
                        ApplicationHost.GetForms().FMeineBHKWDetails.btn_module.Enabled = True

                    End With

                End While
                ucminireader.Close()
            Else
                ' The fallback entry mirrors the selected record's measures, percents, share, name
                ' and FlagOne.
                ReDim anf_fkts(1)
                With anf_fkts(1)
                    ReDim .LoadA(0)
                    ReDim .LoadB(0)
                    .LoadA(0) = PlantRecordStore.Records(PlantRecordStore.SelectedIndex).FirstMeasure
                    .LoadB(0) = PlantRecordStore.Records(PlantRecordStore.SelectedIndex).SecondMeasure
                    .EnergyA = PlantRecordStore.Records(PlantRecordStore.SelectedIndex).FirstPercent
                    .EnergyB = PlantRecordStore.Records(PlantRecordStore.SelectedIndex).SecondPercent
                    .ValueF = PlantRecordStore.Records(PlantRecordStore.SelectedIndex).SharePercent
                    .Label = PlantRecordStore.Records(PlantRecordStore.SelectedIndex).Name
                    .FlagA = PlantRecordStore.Records(PlantRecordStore.SelectedIndex).FlagOne
                    ApplicationHost.GetForms().FMeineBHKWDetails.chk_module.Checked = False
                    ApplicationHost.GetForms().FMeineBHKWDetails.btn_module.Enabled = False
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message) : kon.Close()
        End Try
        kon.Close()
    End Sub

#End Region

End Module
