''' <summary>
''' Keeps the manufacturer array of plant kind 13 and mirrors it in the main form's manufacturer
''' ListView, where a hidden third column carries each row's number back to its array slot.
''' LoadManufacturerList has to run before FillListView, which builds a row for each non-empty
''' entry, installs a fresh sorter and sorts by the first column. The check-all, uncheck-all and 37
''' actions set the boxes, copy them into the array through StoreCheckedItems, then rerun the
''' calculation and refresh the uncalculated column. RecalculateUnitCounts rebuilds the uncalculated
''' counts per part type and per manufacturer, each filtered by the other side's inclusion flag.
''' </summary>
Friend Module ManufacturerList

    ''' <summary>
    ''' Shares one array object with plant kind 13's list, so flags written here show there too;
    ''' slot 0 appears as a fixed first row.
    ''' </summary>
    Public Manufacturers() As CALDEFEN_Hersteller.herstellertyp
    ''' <summary>
    ''' Highest valid index from UBound, not the element count, so loops run up to and including it;
    ''' 6 slots (0 to 5) give 5.
    ''' </summary>
    Public ManufacturerCount As Integer


    ''' <summary>
    ''' Öffnet Herstellerliste
    ''' </summary>
    Public Sub LoadManufacturerList(ByVal welcher As Integer)
        ManufacturerCount = UBound(CALDEFEN_Anlagen.PlantKinds(13).hersteller_liste)
        Manufacturers = CALDEFEN_Anlagen.PlantKinds(13).hersteller_liste
    End Sub

    ''' <summary>
    ''' übernimmt Änderung
    ''' </summary>
    Public Sub CheckAllItems()
        With ApplicationHost.GetForms().Hauptform().ListViewHersteller()
            .Enabled = False
            For i = 0 To .Items.Count - 1
                .Items(i).Checked = True
            Next
            .Enabled = True
            ' The check states reach the array before RunCalculation is called, so it already sees
            ' the new flags.
            StoreCheckedItems()

            PlantAnalysis.RunCalculation(False, True)
            AnlagenView.RefreshUnberechnetColumn()
        End With
    End Sub

    Public Sub UncheckAllItems()
        With ApplicationHost.GetForms().Hauptform().ListViewHersteller()
            .Enabled = False
            For i = 0 To .Items.Count - 1
                .Items(i).Checked = False
            Next
            .Enabled = True
            StoreCheckedItems()

            PlantAnalysis.RunCalculation(False, True)
            AnlagenView.RefreshUnberechnetColumn()
        End With
    End Sub

    Public Sub StoreCheckedItems()
        With ApplicationHost.GetForms().Hauptform().ListViewHersteller()
            For i = 0 To .Items.Count - 1
                ' The third column holds the manufacturer number, which is parsed back to index
                ' the array, so the mapping holds whatever order sorting leaves; non-numeric text
                ' makes CInt throw.
                Manufacturers(CInt(.Items(i).SubItems(2).Text)).beruecksichtigt = .Items(i).Checked
            Next
        End With
    End Sub

    Public Sub CheckItemsWith37()
        With ApplicationHost.GetForms().Hauptform().ListViewHersteller()
            .Enabled = False
            For i = 0 To .Items.Count - 1
                ' Every row is unchecked first, so afterwards only rows whose stored number is 37
                ' stay checked.
                .Items(i).Checked = False
                If CInt(.Items(i).SubItems(2).Text) = 37 Then .Items(i).Checked = True
            Next
            .Enabled = True
            StoreCheckedItems()

            PlantAnalysis.RunCalculation(False, True)
            AnlagenView.RefreshUnberechnetColumn()
        End With
    End Sub

    ''' <summary>
    ''' befüllt den Hersteller ListView
    ''' </summary>
    Public Sub FillListView()
        Dim item As ListViewItem

        With ApplicationHost.GetForms().Hauptform().ListViewHersteller()
            ' Clear removes the columns as well as the items, so Columns.Count is 0 here and the
            ' setup below runs on every fill.
            .Clear()
            If .Columns.Count = 0 Then
                .Columns.Clear()
                .CheckBoxes = True
                .AllowColumnReorder = True
                .FullRowSelect = True
                .View = View.Details
                .MultiSelect = False
                .GridLines = True

                .Columns.Add(StringResources.dsd(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.dse(FormTextLoader.StepCounter))
                .Columns.Add(StringResources.dsf(FormTextLoader.StepCounter))

                .Columns(0).TextAlign = HorizontalAlignment.Left
            End If
            .Enabled = False
            .BeginUpdate()

            ' Slot 0 takes its caption from the string table instead of a name, but its count,
            ' number and flag still come from the array.
            item = .Items.Add(StringTable2.chy(643016894))
            item.SubItems.Add(CStr(Manufacturers(0).unberechnetebhkw))
            item.SubItems.Add(CStr(Manufacturers(0).nummer))
            item.Checked = Manufacturers(0).beruecksichtigt
            item = Nothing

            For i = 1 To ManufacturerCount
                ' Entries flagged leer are skipped, so row positions stop matching array indices;
                ' the number column keeps the link.
                If Manufacturers(i).leer = False Then

                    Dim itemx As ListViewItem

                    itemx = .Items.Add(Manufacturers(i).name)
                    itemx.SubItems.Add(CStr(Manufacturers(i).unberechnetebhkw))
                    itemx.SubItems.Add(CStr(Manufacturers(i).nummer))
                    itemx.Checked = Manufacturers(i).beruecksichtigt
                    itemx = Nothing

                End If
            Next i

            .Enabled = True
            ' Width -2 fits a column to the larger of header and content; width 0 hides the number
            ' column but keeps its text for StoreCheckedItems.
            .Columns(0).Width = -2
            .Columns(1).Width = -2
            .Columns(2).Width = 0
            .Columns(1).TextAlign = HorizontalAlignment.Center
            .Items(0).Selected = True
            .EndUpdate()

            ' A new sorter on each fill drops the previous sort state, and the forced call then
            ' sorts by column 0 ascending.
            CALDEFEN_Hersteller.ManufacturerStore = New ListViewItemSorter

            ApplicationHost.GetForms().Hauptform().ListViewHersteller().ListViewItemSorter = CALDEFEN_Hersteller.ManufacturerStore
            SortListByColumn(0, True)
        End With
    End Sub


    ''' <summary>
    ''' sortiert die Tabelle
    ''' </summary>
    ''' <param name="welcheliste"></param>
    ''' <param name="erzwinge"></param>
    ''' <remarks></remarks>
    Public Sub SortListByColumn(ByVal welcheliste As Integer, ByVal erzwinge As Boolean)

        ' Den Typ der Spalte nachverfolgen
        If welcheliste = CALDEFEN_Hersteller.ManufacturerStore.GetSortColumn() And Not erzwinge Then
            ' die gleich Spalte wird nicht neu sortiert
            If CALDEFEN_Hersteller.ManufacturerStore.GetSortOrder() = SortOrder.Descending Then
                ' Repeating the current column without forcing flips the direction.
                CALDEFEN_Hersteller.ManufacturerStore.SetSortOrder(SortOrder.Ascending)
            Else
                CALDEFEN_Hersteller.ManufacturerStore.SetSortOrder(SortOrder.Descending)
            End If
        Else
            ' eine neue Spalte wird sortiert
            CALDEFEN_Hersteller.ManufacturerStore.SetSortColumn(welcheliste)
            ' A new or forced column starts ascending for columns 0 to 2 and descending for any
            ' other index; clicking column 1 twice gives ascending, then descending.
            Select Case welcheliste
                ' numerisch aufsteigend
                Case 0, 1, 2
                    CALDEFEN_Hersteller.ManufacturerStore.SetSortOrder(SortOrder.Ascending)
                Case Else
                    ' numerisch absteigend
                    CALDEFEN_Hersteller.ManufacturerStore.SetSortOrder(SortOrder.Descending)
            End Select
        End If

        ' die Liste wird sortiert
        ApplicationHost.GetForms().Hauptform().ListViewHersteller().Sort()
    End Sub

    ''' <summary>
    ''' sucht das Element der Tabelle
    ''' </summary>
    ''' <param name="welches"></param>
    ''' <returns>position im Array</returns>
    ''' <remarks></remarks>
    Public Function FindManufacturerIndex(ByVal welches As String) As Integer

        ' Linear search from slot 1 that returns the first entry whose name at StepCounter
        ' matches; slot 0 is never compared, and 0 comes back when nothing matches.
        For i = 1 To ManufacturerCount
            If CStr(Manufacturers(i).name(FormTextLoader.StepCounter)) = welches Then
                Return i
            End If
        Next
        Return 0
    End Function


    ''' <summary>
    ''' Die Herstellerliste muss neu gefüllt werden
    ''' </summary>
    Public Sub RecalculateUnitCounts()

        ' alle Herstellerzähler wieder auf 0 stellen
        For i = 1 To MWP_Anlagen.PartTypeCount
            ' Part types are reset from 1, manufacturers from 0, so the fixed first slot is
            ' cleared too.
            MWP_Anlagen.PartTypes(i).unberechnet = 0
        Next

        For i = 0 To ManufacturerCount
            Manufacturers(i).unberechnetebhkw = 0
        Next

        ' alle unberechneten Module durchgehen, raussuchen verbauter Hersteller und die +1
        For i = 1 To MWP_Anlagen.HeatPumpCount
            ' Only heat pumps not yet calculated count, judged by their first module: a part
            ' type's counter rises only if the module's manufacturer is included, and a
            ' manufacturer's only if the part type is; manufacturer 3 included with type 2
            ' excluded adds 1 to type 2 and nothing to manufacturer 3.
            If MWP_Anlagen.HeatPumps(i).bereitsberechnet = False Then
                If Manufacturers(MWP_Anlagen.HeatPumps(i).einzelmodule(0).hersteller.nummer).beruecksichtigt = True Then
                    MWP_Anlagen.PartTypes(MWP_Anlagen.HeatPumps(i).einzelmodule(0).art).unberechnet += 1
                End If

                ' wenn die Art markiert ist
                If MWP_Anlagen.PartTypes(MWP_Anlagen.HeatPumps(i).einzelmodule(0).art).beruecksichtigt = True Then
                    Manufacturers(MWP_Anlagen.HeatPumps(i).einzelmodule(0).hersteller.nummer).unberechnetebhkw += 1
                End If
            End If
        Next

    End Sub

End Module
