''' <summary>
''' Keeps a 1-based list of storage units in FormDataStore.Parameters(0).ZoneModels, with
''' StorageStateIndex as the count and slot 0 unused, and moves that list between a list view, an
''' editor dialog and SQLite rows keyed by an id. ShowStorageEditor writes the edited index into
''' Label31, and SaveStorageEditorValues reads it back, so 0 appends a new unit.
''' RecalculateTemperatureProfiles fills the hourly series ResultSeriesA to I. The per-minute buffer
''' updates read thresholds from series E, F and G at the hour index urundex, so the recalculation
''' must run first.
''' </summary>
Module HeatStorageService
    Public StorageUnits() As StorageDialogHelper.StorageRecord
    Public StorageCount As Integer

    ''' <summary>
    ''' Scales value by 1.163 * tb / 1000: it multiplies when abs is False and divides when abs is
    ''' True. For example, tb = 1000 gives a factor of 1.163, so value 10 becomes 11.63 or about
    ''' 8.598. The factor is held as a Single, which drops precision. With tb = 0 and abs True, the
    ''' floating-point division returns Infinity, or NaN for value 0, rather than throwing. The
    ''' result comes back boxed as Object.
    ''' </summary>
    Function ScaleFlowValue(ByVal value As Double, ByVal abs As Boolean, ByVal tb As Double) As Object

        Dim dichte As Single
        dichte = (1.163 * tb * 1 / 1000)
        If abs = False Then
            ScaleFlowValue = value * dichte
        Else
            ScaleFlowValue = value / dichte
        End If
    End Function
    ''' <summary>
    ''' Square root of value/300, times 1302.34, times the Price of the catalog entry at
    ''' CatalogLoader.SelectedIndex. For example, value 1200 gives sqrt(4) = 2, so the result is
    ''' 2604.68 × Price. SelectedIndex must be valid, and CDbl throws if Price cannot be converted.
    ''' </summary>
    Function CalcHeatExchangeFactor(ByVal value As Double) As Double
        CalcHeatExchangeFactor = (value / 300) ^ (1 / 2) * 1302.34 * CDbl(CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price)
    End Function
    ''' <summary>
    ''' Scales value/24 by (tb - 20)/45. For example, value 240 and tb 65 give 10 × 45/45 = 10. tb =
    ''' 20 gives 0, and tb below 20 gives a negative result.
    ''' </summary>
    Function CalcTemperatureFactor(ByVal value As Double, ByVal tb As Double) As Double
        CalcTemperatureFactor = (value / 24) * (tb - 20) / 45
    End Function
    ''' <summary>
    ''' Same scaling as CalcTemperatureFactor without the division by 24, so for equal inputs its
    ''' result is 24 times larger.
    ''' </summary>
    Function CalcLinearTemperatureFactor(ByVal value As Double, ByVal tb As Double) As Double
        CalcLinearTemperatureFactor = value * (tb - 20) / 45
    End Function

    ''' <summary>
    ''' Applies energy to buffer storage level of heat pump vglevel at the given minute. The
    ''' storage's Height serves as the capacity divisor. The temperature is added onto whatever is
    ''' already stored at (level, minute). Surpluses above the three hourly thresholds are
    ''' recomputed for this level, and then the totals are rebuilt in row 0.
    ''' </summary>
    Public Sub UpdateHeatStorageLayers(ByVal energy As Double, ByVal vglevel As Integer, ByVal level As Integer, ByVal minute As Long, ByVal urundex As Integer)

        Dim dichte As Double
        With MWP_Anlagen.HeatPumps(vglevel)
            ' A zero Height would divide by zero, so the slot is reset to 20 with no surplus. The
            ' row-0 totals are left as they were in this case.
            If .waermespeicher(level).Height = 0 Then
                .puffertempverlauf_heiz(level, minute) = 20
                .puffersaldoht(level, minute) = 0
                .puffersaldomt(level, minute) = 0
                .puffersaldont(level, minute) = 0
            Else
                ' For example, Height 1000 gives dichte 1.163, so energy 11.63 raises the
                ' temperature by 10 K and energy -11.63 lowers it by 10 K.
                dichte = 1.163 * .waermespeicher(level).Height / 1000
                .puffertempverlauf_heiz(level, minute) += energy / dichte
                ' The temperature never drops below 20, however much energy is withdrawn.
                .puffertempverlauf_heiz(level, minute) = Math.Max(20, .puffertempverlauf_heiz(level, minute))
                ' Surplus is the excess over the hour's threshold from series E, F or G, converted
                ' back to energy and floored at 0. For example, temperature 60, threshold 40 and
                ' dichte 1.163 give 23.26.
                .puffersaldoht(level, minute) = Math.Max((.puffertempverlauf_heiz(level, minute) - FormDataStore.Parameters(0).ResultSeriesE(urundex)) * dichte, 0)
                .puffersaldomt(level, minute) = Math.Max((.puffertempverlauf_heiz(level, minute) - FormDataStore.Parameters(0).ResultSeriesF(urundex)) * dichte, 0)
                .puffersaldont(level, minute) = Math.Max((.puffertempverlauf_heiz(level, minute) - FormDataStore.Parameters(0).ResultSeriesG(urundex)) * dichte, 0)
                ' Row 0 holds the sum over storages 1 to anzahlwaermespeicher. It is zeroed and
                ' then re-summed, so level must be 1 or more, or its freshly computed values would
                ' be overwritten here.
                .puffersaldoht(0, minute) = 0
                .puffersaldomt(0, minute) = 0
                .puffersaldont(0, minute) = 0
                For i = 1 To .anzahlwaermespeicher
                    .puffersaldoht(0, minute) += .puffersaldoht(i, minute)
                    .puffersaldomt(0, minute) += .puffersaldomt(i, minute)
                    .puffersaldont(0, minute) += .puffersaldont(i, minute)
                Next


            End If
        End With

    End Sub

    ''' <summary>
    ''' Hot-water counterpart of UpdateHeatStorageLayers. The storage's Insulation is the capacity
    ''' divisor, the floor is 10, and the surplus threshold is a fixed 40 instead of an hourly
    ''' series.
    ''' </summary>
    Public Sub UpdateHotWaterStorageLayers(ByVal energy As Double, ByVal vglevel As Integer, ByVal level As Integer, ByVal minute As Long, ByVal urundex As Integer)

        Dim dichte As Double
        With MWP_Anlagen.HeatPumps(vglevel)
            If .waermespeicher(level).Insulation = 0 Then
                .puffertempverlauf_ww(level, minute) = 10
                .puffersaldoww(level, minute) = 0
            Else
                ' For example, Insulation 500 gives dichte 0.5815. A temperature of 50 then yields
                ' a surplus of (50 - 40) × 0.5815 = 5.815.
                dichte = 1.163 * .waermespeicher(level).Insulation / 1000
                .puffertempverlauf_ww(level, minute) += energy / dichte

                .puffertempverlauf_ww(level, minute) = Math.Max(10, .puffertempverlauf_ww(level, minute))
                .puffersaldoww(level, minute) = Math.Max((.puffertempverlauf_ww(level, minute) - 40) * dichte, 0)
                .puffersaldoww(0, minute) = 0
                For i = 1 To .anzahlwaermespeicher
                    .puffersaldoww(0, minute) += .puffersaldoww(i, minute)
                Next
            End If
        End With

    End Sub

    ''' <summary>
    ''' With refreshOnly False, fully rebuilds ListView12: Clear also drops any items, then the
    ''' seven columns are recreated. With refreshOnly True, only the rows are replaced, keeping the
    ''' existing columns. Both paths refill one row per unit from ZoneModels.
    ''' </summary>
    Public Sub RefreshStorageListView(ByVal refreshOnly As Boolean)

        Dim lvi As ListView

        lvi = ApplicationHost.GetForms().Hauptform().ListView12()
        If refreshOnly = False Then
            lvi.Clear()
            lvi.Columns.Clear()
            lvi.AllowColumnReorder = True
            lvi.FullRowSelect = True
            lvi.View = View.Details
            lvi.MultiSelect = False
            lvi.GridLines = True
            lvi.Columns.Add(StringResources.MessageTable030(FormTextLoader.StepCounter))
            lvi.Columns.Add(StringResources.MessageTable031(FormTextLoader.StepCounter))
            lvi.Columns.Add(StringTable.TextTable396(FormTextLoader.StepCounter))
            lvi.Columns.Add(StringTable.TextTable163(FormTextLoader.StepCounter))
            lvi.Columns.Add(StringTable.TextTable417(FormTextLoader.StepCounter))
            lvi.Columns.Add(StringTable.TextTable418(FormTextLoader.StepCounter))
            lvi.Columns.Add(StringTable.TextTable419(FormTextLoader.StepCounter))

            lvi.Columns(0).TextAlign = HorizontalAlignment.Right
            lvi.Columns(1).TextAlign = HorizontalAlignment.Center
            lvi.Columns(2).TextAlign = HorizontalAlignment.Center
            lvi.Columns(3).TextAlign = HorizontalAlignment.Right
            lvi.Columns(4).TextAlign = HorizontalAlignment.Right
            lvi.Columns(5).TextAlign = HorizontalAlignment.Right
            lvi.Columns(6).TextAlign = HorizontalAlignment.Right
        End If

        If refreshOnly = True Then
            lvi.Items.Clear()
        End If

        If FormDataStore.Parameters(0).StorageStateIndex = 0 Then Exit Sub

        For i = 1 To FormDataStore.Parameters(0).StorageStateIndex
            ' The first column shows the 1-based position. The list view itself is 0-based, hence
            ' Items(i - 1) for unit i.
            lvi.Items.Add(i)
            lvi.Items(i - 1).SubItems.Add(FormDataStore.Parameters(0).ZoneModels(i).Name)


            lvi.Items(i - 1).SubItems.Add(FormDataStore.Parameters(0).ZoneModels(i).Location)

            ' The volume is followed by the Name of the currently selected catalog entry as its
            ' unit label.
            lvi.Items(i - 1).SubItems.Add(Format(FormDataStore.Parameters(0).ZoneModels(i).Volume, "###,###,##0") & " " & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name)
            lvi.Items(i - 1).SubItems.Add(Format(FormDataStore.Parameters(0).ZoneModels(i).Diameter, "###,###,##0"))
            lvi.Items(i - 1).SubItems.Add(Format(FormDataStore.Parameters(0).ZoneModels(i).Insulation, "###,###,##0"))
            lvi.Items(i - 1).SubItems.Add(Format(FormDataStore.Parameters(0).ZoneModels(i).HeatLoss, "##0.00"))

        Next
        ' In WinForms a width of -2 auto-sizes a column to its header, so the columns fit once
        ' they are filled.
        lvi.Columns(0).Width = -2
        lvi.Columns(1).Width = -2
        lvi.Columns(2).Width = -2
        lvi.Columns(3).Width = -2
        lvi.Columns(4).Width = -2
        lvi.Columns(5).Width = -2
        lvi.Columns(6).Width = -2
        lvi.Select()
        lvi.Items(0).Selected = True

        lvi = Nothing

    End Sub

    ''' <summary>
    ''' Swaps the unit at index with its neighbour in place: the next one when moveUp is False, the
    ''' previous one when it is True. upward is always True, so the inner test matches exactly the
    ''' moveUp True case. The caller must keep index below StorageStateIndex when moving down and
    ''' above 1 when moving up, since no bounds are checked. The list view is not refreshed here.
    ''' </summary>
    Public Sub SwapStorageUnits(ByVal index As Integer, ByVal moveUp As Boolean)

        Dim upward As Boolean = True
        Dim temp As StorageUnit


        With FormDataStore.Parameters(0)
            If moveUp = False Then
                temp = .ZoneModels(index + 1)
                .ZoneModels(index + 1) = .ZoneModels(index)
                .ZoneModels(index) = temp
            Else
                If moveUp = upward Then

                    temp = .ZoneModels(index - 1)
                    .ZoneModels(index - 1) = .ZoneModels(index)
                    .ZoneModels(index) = temp

                End If
            End If
        End With



    End Sub

    ''' <summary>
    ''' Only Name, Volume, Diameter, Height, Insulation, Material, Connection, HeatLoss, Location
    ''' and Description go to and from the database. RecalculateTemperatureProfiles sets
    ''' HeatingTemperature and WaterTemperature.
    ''' </summary>
    Public Structure StorageUnit
        Dim Name As String
        Dim Volume As Double
        Dim Location As String
        Dim Description As String
        Dim Diameter As Integer
        Dim Height As Integer
        Dim Insulation As Integer
        Dim Material As Integer
        Dim Connection As Integer
        Dim HeatLoss As Double
        Dim IsEnabled As Boolean
        Dim SetpointTemperature As Double
        Dim UpperLimit As Double
        Dim FlowTemperature As Double
        Dim ReturnTemperature As Double
        Dim ReserveCapacity As Double
        ''' <summary>
        ''' Array field: assigning one StorageUnit to another copies the structure but shares this
        ''' array between both copies.
        ''' </summary>
        Dim HourlyTemperatures() As Double
        Dim HeatingTemperature As Double
        Dim WaterTemperature As Double
        Dim IsLumpSum As Boolean
    End Structure

    ''' <summary>
    ''' Replaces every row for id in the storage table with the current list. All rows with that
    ''' Kennzahl are deleted, then one row per unit is inserted, with its 1-based position as the
    ''' second value. Errors are shown in a message box rather than thrown.
    ''' </summary>
    Public Sub SaveStorageUnitsToDb(ByVal id As Integer)

        Dim sqlconnection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        Dim read As SQLite.SQLiteDataReader

        Dim i As Integer

        sqlconnection.ConnectionString = Utilities2.TimeText
        sqlconnection.Open()
        command.Connection = sqlconnection
        Try
            command.CommandText = String.Concat("DELETE FROM ", "][_TABT_WP_ErzeugerverwaltungMWP", " WHERE Kennzahl = ", id, StringTable2.GetString(643501819))
            ' ExecuteReader runs the non-query statement. The reader is closed straight away so
            ' the same connection can take the next command.
            read = command.ExecuteReader
            read.Close()

            command.Connection = sqlconnection
            For i = 1 To FormDataStore.Parameters(0).StorageStateIndex
                With FormDataStore.Parameters(0).ZoneModels(i)
                    ' Numbers are formatted and then have commas replaced by periods, so a culture
                    ' that writes 3,30 still produces 3.30 in the SQL text. Text fields are passed
                    ' through Utilities2.NormalizeText before concatenation.
                    command.CommandText = String.Concat("INSERT INTO ", "][_TABT_WP_ErzeugerverwaltungMWP", " VALUES(", id, ",", i, ",", Utilities2.NormalizeText(.Name), ",", Replace(Format(.Volume, StringTable2.GetString(643536237)), ",", "."), ",", .Diameter, ",", .Height, ",", .Insulation, ",", .Material, ",", .Connection, ",", Replace(Format(.HeatLoss, StringTable2.GetString(643499655)), ",", "."), ",", Utilities2.NormalizeText(.Location), ",", Utilities2.NormalizeText(.Description), ")")
                    read = command.ExecuteReader
                    read.Close()
                End With

            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            sqlconnection.Close()
        End Try

        sqlconnection.Close()




    End Sub

    ''' <summary>
    ''' Loads the units stored under id. First it counts the rows and sizes ZoneModels to indices 0
    ''' through that count. Then it reads the rows in query order into slots 1, 2 and so on, since i
    ''' starts at 0. If id has no rows, the count becomes 0 and only slot 0 remains.
    ''' </summary>
    Public Sub LoadStorageUnitsFromDb(ByVal id As Integer)

        Dim i As Integer

        Dim sqlconnection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        Dim read As SQLite.SQLiteDataReader


        sqlconnection.ConnectionString = Utilities2.TimeText
        sqlconnection.Open()
        command.Connection = sqlconnection
        Try


            command.CommandText = String.Concat("SELECT COUNT(Kennzahl) ", "FROM ", "][_TABT_WP_ErzeugerverwaltungMWP", " WHERE Kennzahl=", id, StringTable2.GetString(643501819))
            read = command.ExecuteReader
            ' COUNT returns a single row, so the count and the ReDim happen once.
            Do While read.Read
                FormDataStore.Parameters(0).StorageStateIndex = read.GetInt32(0)
                ReDim FormDataStore.Parameters(0).ZoneModels(FormDataStore.Parameters(0).StorageStateIndex)
            Loop
            read.Close()

            command.Connection = sqlconnection
            command.CommandText = String.Concat(StringTable2.GetString(643497088), id, StringTable2.GetString(643497946))
            read = command.ExecuteReader

            Do While read.Read
                ' If the second query returns more rows than were counted, the index runs past the
                ' array. The exception is caught below, with StorageStateIndex already set to the
                ' count.
                i += 1
                With FormDataStore.Parameters(0).ZoneModels(i)
                    .Name = read.GetString(0)
                    ' The stored volume is scaled by Utilities2.Balance on load. Column types and
                    ' order must match the row layout: Decimal at 1, Double at 7, strings at 0, 8
                    ' and 9.
                    .Volume = read.GetDecimal(1) * Utilities2.Balance
                    .Diameter = read.GetInt32(2)
                    .Height = read.GetInt32(3)
                    .Insulation = read.GetInt32(4)
                    .Material = read.GetInt32(5)
                    .Connection = read.GetInt32(6)
                    .HeatLoss = read.GetDouble(7)
                    .Location = read.GetString(8)
                    .Description = read.GetString(9)
                End With
            Loop
            read.Close()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            sqlconnection.Close()
        End Try

        sqlconnection.Close()

    End Sub

    ''' <summary>
    ''' Asks for confirmation and returns unchanged on No. Otherwise it shifts every later unit down
    ''' one slot, shrinks the count and array by one, and refreshes only the list rows. For example,
    ''' removing unit 1 of 3 moves units 2 and 3 into slots 1 and 2, leaving indices 0 to 2.
    ''' </summary>
    Public Sub RemoveStorageUnit(ByVal index As Integer)

        If MsgBox(String.Concat(StringTable.TextTable420(FormTextLoader.StepCounter), ChrW(13) + ChrW(10), FormDataStore.Parameters(0).ZoneModels(index).Name, " >>> ", StringResources.MessageTable050(FormTextLoader.StepCounter)), vbYesNo, ApplicationHost.GetForms().Hauptform().Text) = vbNo Then
            Exit Sub
        End If


        For i = index + 1 To FormDataStore.Parameters(0).StorageStateIndex
            FormDataStore.Parameters(0).ZoneModels(i - 1) = FormDataStore.Parameters(0).ZoneModels(i)
        Next
        FormDataStore.Parameters(0).StorageStateIndex -= 1
        ReDim Preserve FormDataStore.Parameters(0).ZoneModels(FormDataStore.Parameters(0).StorageStateIndex)
        RefreshStorageListView(True)
    End Sub

    ''' <summary>
    ''' Fills the modal editor either with defaults (index 0) or with unit index, then shows it.
    ''' ShowDialog returns once the form is hidden, as SaveStorageEditorValues does after saving.
    ''' </summary>
    Public Sub ShowStorageEditor(ByVal index As Integer)

        ' Art: 0= hinzufügen, sonst ändern

        Dim fwa As FWaermespeicher

        fwa = ApplicationHost.GetForms().FWaermespeicher
        ' The index is kept in Label31 so SaveStorageEditorValues knows whether to append or
        ' overwrite.
        fwa.GetLabel31().Text = index

        Select Case index
            Case = 0
                fwa.GetTextBox1().Text = StringTable2.GetString(643609578)
                fwa.GetTextBox2().Text = StringTable2.GetString(643467148)
                fwa.GetTextBox3().Text = StringTable2.GetString(643495103)
                ' The defaults are consistent: diameter 500 minus insulation 160 gives the height
                ' 340, matching UpdateStorageDifference. TextBox12 and TextBox14 are only set for
                ' a new unit.
                fwa.GetTextBox7().Text = Format(1500, "###,###,##0")
                fwa.GetLabel8().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
                fwa.GetTextBox4().Text = Format(500, "###,###,##0")
                fwa.GetTextBox6().Text = Format(160, "###,###,##0")
                fwa.GetTextBox15().Text = Format(340, "###,###,##0")
                fwa.GetTextBox5().Text = Format(3.3, "###,###,##0.00")
                fwa.GetTextBox12().Text = Format(35, "###,###,##0")
                fwa.GetTextBox14().Text = Format(8, "###,###,##0")

            Case Else
                fwa.GetTextBox1().Text = FormDataStore.Parameters(0).ZoneModels(index).Name
                fwa.GetTextBox2().Text = FormDataStore.Parameters(0).ZoneModels(index).Description
                fwa.GetTextBox3().Text = FormDataStore.Parameters(0).ZoneModels(index).Location
                fwa.GetTextBox7().Text = Format(FormDataStore.Parameters(0).ZoneModels(index).Volume, "###,###,##0")
                fwa.GetLabel8().Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
                fwa.GetTextBox4().Text = Format(FormDataStore.Parameters(0).ZoneModels(index).Diameter, "###,###,##0")
                fwa.GetTextBox6().Text = Format(FormDataStore.Parameters(0).ZoneModels(index).Insulation, "###,###,##0")
                fwa.GetTextBox15().Text = Format(FormDataStore.Parameters(0).ZoneModels(index).Height, "###,###,##0")
                fwa.GetTextBox5().Text = Format(FormDataStore.Parameters(0).ZoneModels(index).HeatLoss, "#,##0.00")
        End Select
        fwa.ShowDialog()
        fwa = Nothing


    End Sub

    ''' <summary>
    ''' Copies the editor fields into ZoneModels. A Label31 value of 0 first grows the list by one
    ''' and targets the new last slot. The text-to-number conversions are implicit, so non-numeric
    ''' input throws into the Catch. Fields assigned before the failing one are already written into
    ''' the record.
    ''' </summary>
    Public Sub SaveStorageEditorValues()

        Dim z As Integer
        Dim fwa As FWaermespeicher


        Try
            fwa = ApplicationHost.GetForms().FWaermespeicher

            z = fwa.GetLabel31().Text
            If z = 0 Then
                With FormDataStore.Parameters(0)
                    .StorageStateIndex += 1
                    ReDim Preserve .ZoneModels(.StorageStateIndex)
                    z = .StorageStateIndex
                End With

            End If
            With FormDataStore.Parameters(0).ZoneModels(z)
                .Name = fwa.GetTextBox1().Text
                .Description = fwa.GetTextBox2().Text
                .Location = fwa.GetTextBox3().Text
                .Volume = fwa.GetTextBox7().Text
                .Diameter = fwa.GetTextBox4().Text
                .Insulation = fwa.GetTextBox6().Text
                .Height = fwa.GetTextBox15().Text
                .HeatLoss = fwa.GetTextBox5().Text
            End With

            RefreshStorageListView(True)
            fwa.Hide()
            fwa = Nothing
        Catch
            ' When a new slot was added (z > 0 while Label31 still says 0), the count is stepped
            ' back. ReDim Preserve is not repeated, so the array keeps the extra slot.
            If z > 0 AndAlso Val(fwa.GetLabel31().Text) = 0 Then FormDataStore.Parameters(0).StorageStateIndex -= 1
            MsgBox(StringResources.MessageTable225(FormTextLoader.StepCounter), MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform().Text)


        End Try
    End Sub

    ''' <summary>
    ''' Sets TextBox15 to TextBox4 minus TextBox6 when both are numeric. For example, 500 - 160
    ''' gives 340. A negative difference or non-numeric input blanks the box instead.
    ''' </summary>
    Public Sub UpdateStorageDifference()

        ' Kontrolle Anzahl Wärmespeicher größer oder gleich Puffer

        Dim a As Integer
        Dim b As Integer
        If IsNumeric(ApplicationHost.GetForms().FWaermespeicher.GetTextBox4().Text) And IsNumeric(ApplicationHost.GetForms().FWaermespeicher.GetTextBox6().Text) Then
            a = ApplicationHost.GetForms().FWaermespeicher.GetTextBox4().Text
            b = ApplicationHost.GetForms().FWaermespeicher.GetTextBox6().Text

            If a - b < 0 Then
                ApplicationHost.GetForms().FWaermespeicher.GetTextBox15().Text = ""
            Else
                ApplicationHost.GetForms().FWaermespeicher.GetTextBox15().Text = Format(a - b, "###,###,##0")
            End If
        Else
            ApplicationHost.GetForms().FWaermespeicher.GetTextBox15().Text = ""
        End If

    End Sub

    Public Sub RecalculateTemperatureProfiles()

        ' hier wird eine stündliche Temperaturtabelle erstellt

        Dim taht As Double
        Dim autt As Integer
        Dim nr As Integer

        ' The first temperature level with a positive share wins, checked in the order ht, mt, nt.
        ' If none is positive, taht stays 0.
        If MLastgangimport._loadProfiles(1).heiz_detail_anteil_ht > 0 Then
            taht = MLastgangimport._loadProfiles(1).heiz_detail_ht_temp
        ElseIf MLastgangimport._loadProfiles(1).heiz_detail_anteil_mt > 0 Then
            taht = MLastgangimport._loadProfiles(1).heiz_detail_mt_temp
        ElseIf MLastgangimport._loadProfiles(1).heiz_detail_anteil_nt > 0 Then
            taht = MLastgangimport._loadProfiles(1).heiz_detail_nt_temp
        End If

        For i = 1 To FormDataStore.Parameters(0).StorageStateIndex
            FormDataStore.Parameters(0).ZoneModels(i).HeatingTemperature = taht
            FormDataStore.Parameters(0).ZoneModels(i).WaterTemperature = MLastgangimport._loadProfiles(1).ww_detail_ww_temp
        Next i

        FormDataStore.Parameters(0).ZoneLoad = MLastgangimport._loadProfiles(1).heiz_detail_ht_temp
        FormDataStore.Parameters(0).ZoneLoss = MLastgangimport._loadProfiles(1).heiz_detail_mt_temp
        FormDataStore.Parameters(0).ZoneGain = MLastgangimport._loadProfiles(1).heiz_detail_nt_temp
        FormDataStore.Parameters(0).ZoneDemand = MLastgangimport._loadProfiles(1).ww_detail_ww_temp
        FormDataStore.Parameters(0).ZoneSupply = MLastgangimport._loadProfiles(1).kaelte_detail_kaelte_temp


        ' Verdampfungstempersten bestimmen
        If DemandCalculator.PostalCodeCount = 0 Then DemandCalculator.LoadPostalCodes()
        For i = 1 To DemandCalculator.PostalCodeCount
            ' The first two characters of ResultPath are matched against each PostalPrefix. The
            ' last match wins, and autt stays 0 if nothing matches.
            If DemandCalculator.PostalCodes(i).PostalPrefix = Left(FormDataStore.Parameters(0).ResultPath, 2) Then
                autt = DemandCalculator.PostalCodes(i).RegionCode
            End If
        Next
        nr = 0
        If DemandCalculator.ClimateZoneCount = 0 Then DemandCalculator.LoadClimateZones()
        ' nr is always 0 here, so only Season 0 zones are considered. LoadLoadProfile is called
        ' for every zone that matches, in order.
        For i = 1 To DemandCalculator.ClimateZoneCount
            If DemandCalculator.ClimateZones(i).RegionCodeValue = autt And DemandCalculator.ClimateZones(i).Season = nr Then
                DemandCalculator.LoadLoadProfile(DemandCalculator.ClimateZones(i).LoadProfileId)

            End If
        Next i


        ReDim FormDataStore.Parameters(0).ResultSeriesA(8760)
        For i = 1 To 8760
            FormDataStore.Parameters(0).ResultSeriesA(i) = DemandCalculator.HourlyLoads(i).Load
        Next

        'Heizgrenze
        ReDim FormDataStore.Parameters(0).ResultSeriesB(8760)
        ReDim FormDataStore.Parameters(0).ResultSeriesE(8760)
        For i = 1 To 8760
            ' Linear curve: Load 20 gives 20 and Load -20 gives the zone temperature, which is
            ' also the cap; the result is then floored at 25. For example, ZoneLoad 55 and Load 0
            ' give 20 + 20 × 35/40 = 37.5, and Load 15 gives 24.375, raised to 25. The threshold
            ' series (E here, F and G below) is 80 % of that, but at least 20: 30 for 37.5 and 20
            ' for 25.
            FormDataStore.Parameters(0).ResultSeriesB(i) = Math.Min(FormDataStore.Parameters(0).ZoneLoad, 20 + (20 - DemandCalculator.HourlyLoads(i).Load) * ((FormDataStore.Parameters(0).ZoneLoad - 20) / 40))
            FormDataStore.Parameters(0).ResultSeriesB(i) = Math.Max(FormDataStore.Parameters(0).ResultSeriesB(i), 25)
            FormDataStore.Parameters(0).ResultSeriesE(i) = Math.Max(FormDataStore.Parameters(0).ResultSeriesB(i) * 0.8, 20)
        Next
        ReDim FormDataStore.Parameters(0).ResultSeriesC(8760)
        ReDim FormDataStore.Parameters(0).ResultSeriesF(8760)
        For i = 1 To 8760
            FormDataStore.Parameters(0).ResultSeriesC(i) = Math.Min(FormDataStore.Parameters(0).ZoneLoss, 20 + (20 - DemandCalculator.HourlyLoads(i).Load) * ((FormDataStore.Parameters(0).ZoneLoss - 20) / 40))
            FormDataStore.Parameters(0).ResultSeriesC(i) = Math.Max(FormDataStore.Parameters(0).ResultSeriesC(i), 25)
            FormDataStore.Parameters(0).ResultSeriesF(i) = Math.Max(FormDataStore.Parameters(0).ResultSeriesC(i) * 0.8, 20)
        Next
        ReDim FormDataStore.Parameters(0).ResultSeriesD(8760)
        ReDim FormDataStore.Parameters(0).ResultSeriesG(8760)
        For i = 1 To 8760
            FormDataStore.Parameters(0).ResultSeriesD(i) = Math.Min(FormDataStore.Parameters(0).ZoneGain, 20 + (20 - DemandCalculator.HourlyLoads(i).Load) * ((FormDataStore.Parameters(0).ZoneGain - 20) / 40))
            FormDataStore.Parameters(0).ResultSeriesD(i) = Math.Max(FormDataStore.Parameters(0).ResultSeriesD(i), 25)
            FormDataStore.Parameters(0).ResultSeriesG(i) = Math.Max(FormDataStore.Parameters(0).ResultSeriesD(i) * 0.8, 20)
        Next


        ' Temperatur Kühlung
        ReDim FormDataStore.Parameters(0).ResultSeriesH(8760)
        ReDim FormDataStore.Parameters(0).ResultSeriesI(8760)
        For i = 1 To 8760
            FormDataStore.Parameters(0).ResultSeriesH(i) = Math.Min(FormDataStore.Parameters(0).ZoneSupply, 18 - (35 - DemandCalculator.HourlyLoads(i).Load))
            FormDataStore.Parameters(0).ResultSeriesH(i) = Math.Max(FormDataStore.Parameters(0).ResultSeriesH(i), 7)
            FormDataStore.Parameters(0).ResultSeriesI(i) = Math.Max(FormDataStore.Parameters(0).ResultSeriesH(i) * 1.2, 7)
        Next

    End Sub


End Module
