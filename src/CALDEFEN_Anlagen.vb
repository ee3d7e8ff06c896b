''' <summary>
''' Holds the catalogue of plant kinds and the current plant set as module-level state, and moves
''' them between the SQLite database, the main window's grid and the hour-by-year calculation
''' arrays. LoadPlantData reads the kinds, then LoadPlantFlows records which price-table records
''' each kind consumes and produces. SavePlantData and LoadPortfolio write and rebuild the plants of
''' one household, and hand group-specific detail to the CALDEFEN_Kessel, CALDEFEN_Referenz_Kaelte
''' and CALDEFEN_Fernwaermeanbindung modules. ApplyPortfolioAction drives a calculation cycle: it
''' snapshots CurrentPortfolio into SavedPortfolio, filters plants by inbetriebnahme_art and sizes
''' the hourly arrays, and afterwards trims them and restores the snapshot. Loops over kinds and
''' plants start at 1 and leave slot 0 aside.
''' </summary>
Module CALDEFEN_Anlagen
    ''' <summary>
    ''' Row count of anlagenartliste. PlantKinds is sized to it, and every loop over kinds in this
    ''' module runs from 1 to this bound.
    ''' </summary>
    Public PlantCount As Integer   'Anzahl Anlagenarten
    ''' <summary>
    ''' Kind catalogue filled by LoadPlantData and LoadPlantFlows. A plant's atyp is an index into
    ''' it, for example when RefreshPlantGrid looks up a kind label.
    ''' </summary>
    Public PlantKinds() As anlagenartentyp
    ''' <summary>
    ''' One plant kind as read from the database. bezeichnung holds five labels in slots 1..5, and
    ''' displays pick the slot given by FormTextLoader.StepCounter.
    ''' </summary>
    <Serializable()> Public Structure anlagenartentyp
        Dim bezeichnung() As String
        Dim vierertyp As Integer
        Dim gruppe As Integer
        Dim anzahlinput_et As Integer
        Dim anzahloutput_et As Integer
        ''' <summary>
        ''' Indexed by price-table record, 0..PriceTable.RecordCount. An entry is True where
        ''' LoadPlantFlows found an input row for that record; output_et works the same way for
        ''' outputs.
        ''' </summary>
        Dim input_et() As Boolean
        Dim output_et() As Boolean
        ''' <summary>
        ''' Label slots 1..5, each built by joining the names of all flagged records with " und ",
        ''' one string per label slot.
        ''' </summary>
        Dim inputs_str() As String
        Dim outputs_str() As String
        Dim hersteller_liste() As CALDEFEN_Hersteller.herstellertyp
        Dim anzahlhersteller As Integer
        Dim hersteller_tabelle() As String
    End Structure
    Public KindCount As Integer 'Anzahl Anlagenarten
    Public Portfolios() As gesamtanlagentyp
    Public CurrentPortfolio As gesamtanlagentyp
    Public PreviousPortfolio As gesamtanlagentyp
    Public SavedPortfolio As gesamtanlagentyp
    Public AlternativePortfolio As gesamtanlagentyp
    Public PortfolioHistory() As gesamtanlagentyp
    ''' <summary>
    ''' A whole plant set. anlagen is indexed 1..anzahlanlagen. input and output record, per price
    ''' record, whether any plant uses it. EnergyFlows and kosten hold the portfolio-level hourly
    ''' arrays that AllocateCostArrays sizes.
    ''' </summary>
    <Serializable()> Public Structure gesamtanlagentyp
        Dim anzahlanlagen As Integer
        Dim anlagen() As anlagentyp
        Dim berechnung_abgeschlossen As Boolean
        ''' <summary>
        ''' Sized (cost category 0..CostCategoryCount, year column 0..StatusCode, hour 0..8760) by
        ''' AllocateCostArrays.
        ''' </summary>
        Dim kosten(,,) As Single
        Dim input() As inputtyp
        Dim output() As outputtyp
        Dim EnergyFlows() As ettyp
    End Structure


    ''' <summary>
    ''' One plant. atyp indexes PlantKinds. gruppe selects which basis* record carries the details:
    ''' 1 basiskessel, 2 basisreferenzkaelte, 3 basisfernwaermeanbindung, as SavePlantData writes
    ''' them. inbetriebnahme_art decides how ComputeOperatingHours fills aktiv.
    ''' </summary>
    <Serializable()> Public Structure anlagentyp
        Dim basiskessel As CALDEFEN_Kessel.kesseltyp
        Dim basisreferenzkaelte As CALDEFEN_Referenz_Kaelte.referenzkaeltetyp
        Dim basisfernwaermeanbindung As CALDEFEN_Fernwaermeanbindung.fernwaermeanbindungtyp
        Dim basiswpeu As CALDEFEN_Waermepumpe.wpeutyp
        Dim atyp As Integer 'Welche Art Anlage
        Dim gruppe As Integer
        Dim vierertyp As Integer
        Dim name As String
        Dim herstellername As String
        ''' <summary>
        ''' Holds a value from 1 to 5. RefreshPlantGrid shows these as Initial, a date, Nachrüstung,
        ''' Außerbetriebnahme, or a planned or completed Außerbetriebnahme with its date. Values 2
        ''' and 5 also read inbetriebnahme_datum.
        ''' </summary>
        Dim inbetriebnahme_art As Integer
        Dim inbetriebnahme_datum As Date
        ''' <summary>
        ''' Indexed (hour 1..8760, year column 1..StatusCode). This order is the reverse of the
        ''' EnergyFlows arrays, which put hours last.
        ''' </summary>
        Dim aktiv(,) As Boolean
        Dim anzahlinput As Integer   'Aus den Inputarten gezählt
        Dim anzahloutput As Integer  'Aus den Outputarten gezählt
        ''' <summary>
        ''' Indexed by price-table record. BuildPlantFlows and AllocateCostArrays read .aktiv for
        ''' every record 1..PriceTable.RecordCount, so input and output must reach that bound.
        ''' </summary>
        Dim input() As inputtyp
        Dim output() As outputtyp
        Dim inputs_str() As String  'Namen der Inputs
        Dim outputs_str() As String    'Namen der Outputs
        Dim input_wert_str As String
        Dim output_wert_str As String
        ''' <summary>
        ''' Stored in anlagenliste next to the plant's position and restored from there by
        ''' LoadPortfolio.
        ''' </summary>
        Dim ist_child_von As Integer
        Dim ist_parent_von As Integer
        Dim anzahlinvest As Integer
        Dim anzahlwartung As Integer
        Dim anzahlgeneral As Integer
        Dim investdetail() As wartunggeneraldetailtyp
        Dim wartungdetail() As wartunggeneraldetailtyp
        Dim generaldetail() As wartunggeneraldetailtyp
        Dim aktiviert As Boolean
        Dim teilbetrieb(,) As Single
        Dim reststunde(,) As Single
        Dim EnergyFlows() As ettyp
        ''' <summary>
        ''' Sized (category 0..CostCategoryCount, year column, hour 0..8760) by AllocateCostArrays.
        ''' </summary>
        Dim kosten(,,) As Double
        Dim itempmin, itempmax, atempmin, atempmax As Double
        Dim leistungzuranzeige As String
    End Structure


    ''' <summary>
    ''' Hourly series for one price record. Every array is indexed (year column 0..StatusCode, hour
    ''' 0..8760). Hours come last so that TrimEnergyArrays can shrink them with ReDim Preserve,
    ''' which may resize only the last dimension. Arrays for records that are not in use stay
    ''' Nothing.
    ''' </summary>
    <Serializable()> Public Structure ettyp
        Dim erzeugung(,) As Single
        Dim verbrauch(,) As Single
        Dim aufwandkosten(,) As Single
        ''' <summary>
        ''' Allocated only on the portfolio, and only for records that some plant outputs.
        ''' </summary>
        Dim restbedarfe(,) As Single
    End Structure

    <Serializable()> Public Structure inputtyp
        Dim aktiv As Boolean
        Dim brennstoff As Integer
        Dim bezeichnung() As String
        Dim leistung As Double
        Dim unabhaengigvonleistung As Boolean
    End Structure

    <Serializable()> Public Structure outputtyp
        Dim aktiv As Boolean
        Dim brennstoff As Integer
        Dim bezeichnung() As String
        Dim leistung As Double
        Dim unabhaengigvonleistung As Boolean
    End Structure


    ''' <summary>
    ''' Upper bound of the first kosten dimension. ReDim therefore creates five categories, 0 to 4.
    ''' </summary>
    Public CostCategoryCount As Integer = 4

    <Serializable()> Public Structure wartunggeneraldetailtyp
        Dim nummerindb As Long
        Dim stunden As Long
        Dim kosten() As Double
        Dim bezeichnung As String
        Dim kostenjahr() As Double
        Dim Kind As Integer
        Dim imvoraus As Boolean
        Dim gueltigmodule As Integer
        Dim ausfalldauer As Integer
        Dim aktiviert As Boolean
        Dim beendet_bh_aktiv As Boolean
        Dim beendet_bh_wert As Integer
        Dim beendet_j_aktiv As Boolean
        Dim beendet_j_wert As Double
        Dim beendet_j_wert_std As Long
        Dim gruppe As Integer
    End Structure


    <Serializable()> Public Structure zuschlagstaffeltyp
        Dim bezeichnung() As String
        Dim summe() As Double
        Dim grundlage() As String
        Dim bedingung() As String
        Dim anteilgesamtbetrag As Double
    End Structure


    Public Structure CalculationResult
        Dim IsComplete As Boolean
        Dim Flags() As Boolean
        Dim Texts(,) As String
        Dim Amounts() As Double
        Dim ItemCount As Integer
        Dim CostItems() As PlantAnalysis.CostItem
        Dim FirstSeries() As Double
        Dim SecondSeries() As Double
        Dim ThirdSeries() As Double
        Dim Total As Double
    End Structure

    ''' <summary>
    ''' Reads the kind catalogue and fills the main window's kind list, then loads each kind's
    ''' energy records and the manufacturer tables. Those two follow-up calls still run after a
    ''' caught database error. They do not run when the table is empty, because that path returns
    ''' early.
    ''' </summary>
    Public Sub LoadPlantData()
        Dim kindIndex As Integer
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        connection.ConnectionString = Utilities2.ServerAddress
        Dim reader As SQLite.SQLiteDataReader
        Try
            connection.Open()
            command.Connection = connection


            ' The count sizes PlantKinds before the rows are read. The query returns a single row,
            ' so the loop stores that one value.
            command.CommandText = "SELECT count(*) FROM anlagenartliste;"
            reader = command.ExecuteReader()
            Do While reader.Read
                PlantCount = reader.GetInt32(0)
            Loop
            reader.Close()
            If PlantCount > 0 Then
                ' Creates elements 0..PlantCount. Slot 0 stays empty because kindIndex is raised
                ' before each row is stored.
                ReDim PlantKinds(PlantCount)
            Else
                ' With no kinds the routine returns here, so LoadPlantFlows and
                ' LoadManufacturerTables are not called.
                connection.Close()
                Exit Sub
            End If

            command.Connection = connection

            ' Ordering by position fixes which row becomes kind 1, 2 and so on. These are the
            ' numbers plants store as atyp and that LoadPlantFlows reads from column 1 of
            ' anlageneinundoutputliste.
            command.CommandText = "SELECT * FROM anlagenartliste ORDER BY position;"
            reader = command.ExecuteReader()
            Do While reader.Read
                kindIndex = kindIndex + 1
                With PlantKinds(kindIndex)
                    ' Six elements so that labels can be addressed 1..5. Columns 1 to 4 fill slots
                    ' 1 to 4, and column 7 fills slot 5; columns 5 and 6 are the two integer
                    ' fields.
                    ReDim .bezeichnung(5)
                    For i = 1 To 4
                        .bezeichnung(i) = reader.GetString(i)
                    Next
                    .vierertyp = reader.GetInt32(5)
                    .gruppe = reader.GetInt32(6)
                    .bezeichnung(5) = reader.GetString(7)
                End With
            Loop
            reader.Close()
            ' The main window lists the kinds beside the plant list for its new-plant button.
            With ApplicationHost.GetForms().Hauptform.PlantKindComboBox
                .Items.Clear()
                For k = 1 To PlantCount
                    ' Kinds are added in index order from 1, so combo entry k - 1 corresponds to
                    ' kind k.
                    .Items.Add(PlantKinds(k).bezeichnung(FormTextLoader.StepCounter))
                Next
            End With


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try

        connection.Close()
        ' Runs only after PlantKinds is sized and filled, because LoadPlantFlows writes into those
        ' elements.
        LoadPlantFlows()
        CALDEFEN_Hersteller.LoadManufacturerTables()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Flags, for each kind, the price-table records it consumes and produces, and builds joined
    ''' labels from their names. PriceTable must be loaded first: its RecordCount sizes the flag
    ''' arrays and its Names supply the labels.
    ''' </summary>
    Public Sub LoadPlantFlows()
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand

        Dim i As Integer = 1
        Dim reader As SQLite.SQLiteDataReader
        Dim j As Integer
        For i = 1 To PlantCount
            ' Flags are indexed by record number 0..RecordCount, so column 3 of every flow row
            ' must lie in that range.
            ReDim PlantKinds(i).input_et(PriceTable.RecordCount)
            ReDim PlantKinds(i).output_et(PriceTable.RecordCount)
            ' Slots 1..5 receive the labels, matching Names(1..5) of the price records.
            ReDim PlantKinds(i).inputs_str(5)
            ReDim PlantKinds(i).outputs_str(5)

        Next

        connection.ConnectionString = Utilities2.ServerAddress

        Try
            connection.Open()
            command.Connection = connection

            ' Sorted by kind and then by position, so the joined labels list a kind's records in
            ' position order.
            command.CommandText = "SELECT * FROM anlageneinundoutputliste ORDER BY anlagenart, position;"
            reader = command.ExecuteReader()
            Do While reader.Read
                i = i + 1
                ' Column 1 is the kind index into PlantKinds, column 2 is the direction (1 input,
                ' 2 output; other values are ignored), and column 3 is the price-table record.
                With PlantKinds(reader.GetInt32(1))
                    Select Case reader.GetInt32(2)
                        Case 1
                            .anzahlinput_et = .anzahlinput_et + 1
                            .input_et(reader.GetInt32(3)) = True
                            ' The first input replaces the label and later inputs are appended.
                            ' Example: inputs on record 3 and then record 5 give, for each slot j,
                            ' the record-3 name, then " und ", then the record-5 name.
                            If .anzahlinput_et = 1 Then
                                For j = 1 To 5
                                    .inputs_str(j) = PriceTable.Records(reader.GetInt32(3)).Names(j)
                                Next j
                            Else
                                For j = 1 To 5
                                    .inputs_str(j) = .inputs_str(j) & " und " & PriceTable.Records(reader.GetInt32(3)).Names(j)
                                Next j
                            End If
                        Case 2
                            .anzahloutput_et = .anzahloutput_et + 1
                            .output_et(reader.GetInt32(3)) = True
                            ' Outputs follow the same pattern as inputs: the first one replaces
                            ' the label and later ones are appended.
                            If .anzahloutput_et = 1 Then
                                For j = 1 To 5
                                    .outputs_str(j) = PriceTable.Records(reader.GetInt32(3)).Names(j)
                                Next j
                            Else
                                For j = 1 To 5
                                    .outputs_str(j) = .outputs_str(j) & " und " & PriceTable.Records(reader.GetInt32(3)).Names(j)
                                Next j
                            End If
                    End Select


                End With
            Loop
            reader.Close()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try

        connection.Close()
        Exit Sub


    End Sub

    ''' <summary>
    ''' Runs one step of the calculation cycle chosen by action; values other than 1, 2 and 3 do
    ''' nothing. Action 2 prepares CurrentPortfolio for a run, action 3 undoes that preparation
    ''' after the run, and action 1 puts the saved set back and discards both snapshots.
    ''' </summary>
    Public Sub ApplyPortfolioAction(action As Integer)
        If action = 1 Then
            CurrentPortfolio = ClonePortfolio(SavedPortfolio)
            SavedPortfolio = New gesamtanlagentyp
            PreviousPortfolio = New gesamtanlagentyp
        End If
        If action = 2 Then
            ' Group rules run before the snapshot, so any plants they add are part of what action
            ' 3 restores.
            ApplyGroupRules()

            ' The snapshot must come before AllocateActivityMatrices, which removes plants with
            ' inbetriebnahme_art 1 or 2 from CurrentPortfolio. SavedPortfolio therefore keeps the
            ' full list.
            SavedPortfolio = ClonePortfolio(CurrentPortfolio)
            ' The order matters. Plants are filtered and given activity matrices first, then
            ' AllocateCostArrays sizes arrays for the remaining plants, and only then does the
            ' hourly allocation run.
            AllocateActivityMatrices()
            AllocateCostArrays()
            PlantEnergyAllocator.AllocateHourlyEnergy(0, 0, 0)
            PreviousPortfolio = New gesamtanlagentyp

        End If
        If action = 3 Then
            ' Shrinks the hourly series before the clone, so PreviousPortfolio keeps the run's
            ' plant list with the shortened arrays.
            TrimEnergyArrays()
            PreviousPortfolio = ClonePortfolio(CurrentPortfolio)
            CurrentPortfolio = ClonePortfolio(SavedPortfolio)
            ' Rebuilds aktiv for the restored full list. Plants with inbetriebnahme_art 4 are
            ' dropped from CurrentPortfolio in the process.
            ComputeOperatingHours()

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds dataGridView3 with one row per plant in CurrentPortfolio. Column 0 shows the
    ''' 1-based plant index, which RemovePlant, DuplicatePlant and RecalculatePlant take.
    ''' </summary>
    Public Sub RefreshPlantGrid()
        ApplicationHost.GetForms().Hauptform.dataGridView3.Rows.Clear()
        Dim i As Integer = 1
        Dim row As DataGridViewRow
        With CurrentPortfolio
            For i = 1 To .anzahlanlagen

                With .anlagen(i)
                    row = New DataGridViewRow()
                    row.CreateCells(ApplicationHost.GetForms().Hauptform.dataGridView3)
                    row.Cells(0).Value = i
                    row.Cells(1).Value = .aktiviert
                    row.Cells(2).Value = .name
                    ' The kind label and the two flow labels use the slot given by
                    ' FormTextLoader.StepCounter, so that value must lie in 1..5.
                    row.Cells(3).Value = PlantKinds(.atyp).bezeichnung(FormTextLoader.StepCounter)
                    row.Cells(4).Value = .inputs_str(FormTextLoader.StepCounter)
                    row.Cells(5).Value = .outputs_str(FormTextLoader.StepCounter)
                    ' Maps inbetriebnahme_art to display text. Any value outside 1..5 leaves
                    ' column 6 empty.
                    Select Case .inbetriebnahme_art
                        Case 1
                            row.Cells(6).Value = "Initial"
                        Case 2
                            row.Cells(6).Value = Format(.inbetriebnahme_datum.Date, "dd.MM.yyyy")
                        Case 3
                            row.Cells(6).Value = "Nachrüstung"
                        Case 4
                            row.Cells(6).Value = "Außerbetriebnahme"
                        Case 5
                            ' Only art 5 compares with the current date. A date after now reads as
                            ' Geplante; today or earlier reads as Erfolgte.
                            If .inbetriebnahme_datum.Date > Date.Now Then
                                row.Cells(6).Value = "Geplante " & Format(.inbetriebnahme_datum.Date, "dd.MM.yyyy") & " Außerbetriebnahme"
                            Else
                                row.Cells(6).Value = "Erfolgte " & Format(.inbetriebnahme_datum.Date, "dd.MM.yyyy") & " Außerbetriebnahme"
                            End If
                    End Select
                    row.Cells(7).Value = .leistungzuranzeige
                    ApplicationHost.GetForms().Hauptform.dataGridView3.Rows.Add(row)
                    ' Runs after each added row, so the column widths fit every row shown so far.
                    ApplicationHost.GetForms().Hauptform.dataGridView3.AutoResizeColumns()
                End With

            Next
        End With
    End Sub

    ''' <summary>
    ''' Builds one plant's joined input and output labels from its active records, in record order.
    ''' It uses the same first-replace, then-append pattern as LoadPlantFlows. Each Select keys on
    ''' the running anzahlinput or anzahloutput count, which carries over whatever value it held
    ''' when the call began.
    ''' </summary>
    Public Sub BuildPlantFlows(plantIndex As Integer)

        With CurrentPortfolio.anlagen(plantIndex)

            ' Recreating the label array discards text from an earlier build. Only slots 1..5 are
            ' written.
            ReDim .inputs_str(5)

            ' .input must have elements up to PriceTable.RecordCount, and the same holds for
            ' .output below.
            For i = 1 To PriceTable.RecordCount
                If .input(i).aktiv Then
                    .anzahlinput = .anzahlinput + 1
                    Select Case .anzahlinput
                        Case 1
                            For j = 1 To 5
                                .inputs_str(j) = PriceTable.Records(i).Names(j)
                            Next j
                        Case Else
                            For j = 1 To 5
                                .inputs_str(j) = .inputs_str(j) & " und " & PriceTable.Records(i).Names(j)
                            Next j
                    End Select
                End If
            Next

            ReDim .outputs_str(5)
            For i = 1 To PriceTable.RecordCount
                If .output(i).aktiv Then
                    .anzahloutput = .anzahloutput + 1
                    Select Case .anzahloutput
                        Case 1
                            For j = 1 To 5
                                .outputs_str(j) = PriceTable.Records(i).Names(j)
                            Next j
                        Case Else
                            For j = 1 To 5
                                .outputs_str(j) = .outputs_str(j) & " und " & PriceTable.Records(i).Names(j)
                            Next j
                    End Select
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Fills each plant's aktiv matrix for the actual plant set. Plants with inbetriebnahme_art 4
    ''' are removed first. Each remaining plant then gets a baseline pattern per year column, which
    ''' arts 2 and 5 further restrict by their date.
    ''' </summary>
    Public Sub ComputeOperatingHours()
90:
        ' RemovePlant shifts later plants down and lowers anzahlanlagen, but a For loop fixes its
        ' end bound on entry. After each removal the scan therefore restarts at label 90, until no
        ' art-4 plant is left.
        For i = 1 To CurrentPortfolio.anzahlanlagen
            Select Case CurrentPortfolio.anlagen(i).inbetriebnahme_art
                Case 4
                    RemovePlant(i, False)
                    GoTo 90
            End Select
        Next

        For i = 1 To CurrentPortfolio.anzahlanlagen
            With CurrentPortfolio.anlagen(i)
                ' Starts from an all-False matrix. Plants whose art matches none of the cases
                ' below keep it unchanged.
                ReDim .aktiv(8760, Utilities2.StatusCode)
                Select Case .inbetriebnahme_art
                    Case 1, 3
                        ' Baseline pattern: column 1 is on from HourOffset onward, the last column
                        ' is on before HourOffset (or for all hours when HourOffset is 1), and the
                        ' columns in between are on all year. Example with HourOffset 100 and
                        ' StatusCode 3: column 1 covers hours 100..8760, column 2 all hours,
                        ' column 3 hours 1..99. With StatusCode 1, the Case 1 branch matches
                        ' first, so only the first rule applies. Hour 0 is never set.
                        For k = 1 To Utilities2.StatusCode
                            Select Case k
                                Case 1
                                    For j = 1 To 8760
                                        If j >= FormDataStore.HourOffset Then
                                            .aktiv(j, k) = True
                                        End If
                                    Next
                                Case Utilities2.StatusCode
                                    For j = 1 To 8760
                                        If j < FormDataStore.HourOffset Or FormDataStore.HourOffset = 1 Then
                                            .aktiv(j, k) = True
                                        End If
                                    Next
                                Case Else
                                    For j = 1 To 8760
                                        .aktiv(j, k) = True
                                    Next
                            End Select
                        Next
                    Case 2
                        For k = 1 To Utilities2.StatusCode
                            Select Case k
                                Case 1
                                    For j = 1 To 8760
                                        If j >= FormDataStore.HourOffset Then
                                            .aktiv(j, k) = True
                                        End If
                                    Next
                                Case Utilities2.StatusCode
                                    For j = 1 To 8760
                                        If j < FormDataStore.HourOffset Or FormDataStore.HourOffset = 1 Then
                                            .aktiv(j, k) = True
                                        End If
                                    Next
                                Case Else
                                    For j = 1 To 8760
                                        .aktiv(j, k) = True
                                    Next
                            End Select
                        Next
                        For k = 1 To Utilities2.StatusCode
                            ' Column k stands for year SelectedYear + k - 1. Every column before
                            ' the commissioning year is switched off entirely.
                            If k + FormDataStore.SelectedYear - 1 < Year(.inbetriebnahme_datum) Then
                                For j = 1 To 8760
                                    .aktiv(j, k) = False
                                Next
                            End If
                            ' In the commissioning year, hours below GetMonthEndHour(month - 1) +
                            ' day * 24 are switched off. Hours ascend, so the first hour at or
                            ' past that threshold ends the loop. Example: a date on the 10th adds
                            ' 240 to the value returned for the preceding month number.
                            If k + FormDataStore.SelectedYear - 1 = Year(.inbetriebnahme_datum) Then
                                For j = 1 To 8760
                                    If j < Utilities2.GetMonthEndHour(Month(.inbetriebnahme_datum) - 1) + .inbetriebnahme_datum.Day * 24 Then
                                        .aktiv(j, k) = False
                                    Else
                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                    Case 5
                        For k = 1 To Utilities2.StatusCode
                            Select Case k
                                Case 1
                                    For j = 1 To 8760
                                        If j >= FormDataStore.HourOffset Then
                                            .aktiv(j, k) = True
                                        End If
                                    Next
                                Case Utilities2.StatusCode
                                    For j = 1 To 8760
                                        If j < FormDataStore.HourOffset Or FormDataStore.HourOffset = 1 Then
                                            .aktiv(j, k) = True
                                        End If
                                    Next
                                Case Else
                                    For j = 1 To 8760
                                        .aktiv(j, k) = True
                                    Next
                            End Select
                        Next
                        For k = 1 To Utilities2.StatusCode
                            ' Mirrors art 2 in the other direction: columns after the
                            ' decommissioning year are switched off completely.
                            If k + FormDataStore.SelectedYear - 1 > Year(.inbetriebnahme_datum) Then
                                For j = 1 To 8760
                                    .aktiv(j, k) = False
                                Next
                            End If
                            If k + FormDataStore.SelectedYear - 1 = Year(.inbetriebnahme_datum) Then
                                ' In the decommissioning year, hours at or past the threshold are
                                ' switched off. Hours descend, so the first hour below it ends the
                                ' loop, and the hours before it keep their baseline.
                                For j = 8760 To 1 Step -1
                                    If j >= Utilities2.GetMonthEndHour(Month(.inbetriebnahme_datum) - 1) + .inbetriebnahme_datum.Day * 24 Then
                                        .aktiv(j, k) = False
                                    Else
                                        Exit For
                                    End If
                                Next

                            End If
                        Next
                End Select
            End With
        Next


    End Sub

    ''' <summary>
    ''' Prepares the plant set for a calculation run. Plants with inbetriebnahme_art 1 or 2 are
    ''' removed, and the rest receive the same baseline aktiv pattern as in ComputeOperatingHours.
    ''' No date restriction is applied here.
    ''' </summary>
    Public Sub AllocateActivityMatrices()
100:
        ' Uses the same restart-after-removal scan as ComputeOperatingHours, here with label 100,
        ' because the For bound does not follow the shrinking count.
        For i = 1 To CurrentPortfolio.anzahlanlagen
            With CurrentPortfolio.anlagen(i)
                Select Case .inbetriebnahme_art
                    Case 1, 2
                        RemovePlant(i, False)
                        GoTo 100
                    Case Else
                End Select
            End With
        Next

        For i = 1 To CurrentPortfolio.anzahlanlagen
            With CurrentPortfolio.anlagen(i)
                ' Allocated for each remaining plant. An art outside 3, 4 and 5 would leave the
                ' matrix all False.
                ReDim .aktiv(8760, Utilities2.StatusCode)
                Select Case .inbetriebnahme_art
                    Case 1, 2
                    Case 3, 4, 5
                        For k = 1 To Utilities2.StatusCode
                            Select Case k
                                Case 1
                                    For j = 1 To 8760
                                        If j >= FormDataStore.HourOffset Then
                                            .aktiv(j, k) = True
                                        End If
                                    Next
                                Case Utilities2.StatusCode
                                    For j = 1 To 8760
                                        If j < FormDataStore.HourOffset Or FormDataStore.HourOffset = 1 Then
                                            .aktiv(j, k) = True
                                        End If
                                    Next
                                Case Else
                                    For j = 1 To 8760
                                        .aktiv(j, k) = True
                                    Next
                            End Select
                        Next

                End Select
            End With
        Next


    End Sub
    ''' <summary>
    ''' Gives each plant and the portfolio the hourly arrays that a run writes into. For each plant
    ''' it first calls the group's module with the plant index, then sizes the teilbetrieb and
    ''' reststunde matrices, the energy flows for slot 0 and for each record in use, and the costs.
    ''' The portfolio input and output flags are the OR over all plants, and they decide which
    ''' portfolio flow arrays exist.
    ''' </summary>
    Public Sub AllocateCostArrays()
        Dim i As Integer

        For i = 1 To CurrentPortfolio.anzahlanlagen
            With CurrentPortfolio.anlagen(i)
                ' Groups other than 1, 2 and 3 get no group call but still receive all the arrays
                ' below.
                Select Case .gruppe
                    Case 1
                        CALDEFEN_Kessel.ComputeBoilerEfficiency(i)
                    Case 2
                        CALDEFEN_Referenz_Kaelte.LoadRefrigerationFromPlant(i)
                    Case 3
                        CALDEFEN_Fernwaermeanbindung.LoadConnection(i)
                End Select
                ' These two use (hour, year column) order, like aktiv. EnergyFlows and kosten put
                ' hours last.
                ReDim .teilbetrieb(8760, Utilities2.StatusCode)
                ReDim .reststunde(8760, Utilities2.StatusCode)
                ' Slot 0 always gets all three series. Record slots get consumption only for
                ' inputs, and production plus aufwandkosten only for outputs; all other slots stay
                ' Nothing.
                ReDim .EnergyFlows(PriceTable.RecordCount)
                ReDim .EnergyFlows(0).verbrauch(Utilities2.StatusCode, 8760)
                ReDim .EnergyFlows(0).erzeugung(Utilities2.StatusCode, 8760)
                ReDim .EnergyFlows(0).aufwandkosten(Utilities2.StatusCode, 8760)
                For j = 1 To PriceTable.RecordCount
                    If .input(j).aktiv Then
                        ReDim .EnergyFlows(j).verbrauch(Utilities2.StatusCode, 8760)
                    End If
                    If .output(j).aktiv Then
                        ReDim .EnergyFlows(j).erzeugung(Utilities2.StatusCode, 8760)
                        ReDim .EnergyFlows(j).aufwandkosten(Utilities2.StatusCode, 8760)
                    End If
                Next
                ReDim .kosten(CostCategoryCount, Utilities2.StatusCode, 8760)
            End With

        Next

        ReDim CurrentPortfolio.EnergyFlows(PriceTable.RecordCount)
        ReDim CurrentPortfolio.EnergyFlows(0).verbrauch(Utilities2.StatusCode, 8760)
        ReDim CurrentPortfolio.EnergyFlows(0).erzeugung(Utilities2.StatusCode, 8760)
        ReDim CurrentPortfolio.EnergyFlows(0).aufwandkosten(Utilities2.StatusCode, 8760)

        ReDim CurrentPortfolio.input(PriceTable.RecordCount)
        ReDim CurrentPortfolio.output(PriceTable.RecordCount)

        ' A record counts as a portfolio input when any plant has it active. Exit For stops at the
        ' first such plant, because one match is enough.
        For i = 1 To PriceTable.RecordCount
            For j = 1 To CurrentPortfolio.anzahlanlagen
                With CurrentPortfolio.anlagen(j)
                    If .input(i).aktiv Then
                        CurrentPortfolio.input(i).aktiv = True
                        Exit For
                    End If
                End With
            Next
        Next

        For i = 1 To PriceTable.RecordCount
            For j = 1 To CurrentPortfolio.anzahlanlagen
                With CurrentPortfolio.anlagen(j)
                    If .output(i).aktiv Then
                        CurrentPortfolio.output(i).aktiv = True
                        Exit For
                    End If
                End With
            Next
        Next

        For i = 1 To PriceTable.RecordCount
            If CurrentPortfolio.input(i).aktiv Then
                ReDim CurrentPortfolio.EnergyFlows(i).verbrauch(Utilities2.StatusCode, 8760)
            End If

            If CurrentPortfolio.output(i).aktiv Then
                ReDim CurrentPortfolio.EnergyFlows(i).erzeugung(Utilities2.StatusCode, 8760)
                ReDim CurrentPortfolio.EnergyFlows(i).aufwandkosten(Utilities2.StatusCode, 8760)
                ' Only the portfolio gets restbedarfe, never single plants, and only for output
                ' records.
                ReDim CurrentPortfolio.EnergyFlows(i).restbedarfe(Utilities2.StatusCode, 8760)
            End If
        Next
        ReDim CurrentPortfolio.kosten(CostCategoryCount, Utilities2.StatusCode, 8760)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Deletes plant plantIndex by moving each later plant down one position as a deep copy,
    ''' clearing the last slot and shrinking the array. Example with four plants and plantIndex 2:
    ''' plant 3 moves to 2, plant 4 moves to 3, slot 4 is cleared, and the array is cut to bounds
    ''' 0..3. Removing the last plant skips the loop. Callers that loop by index must restart,
    ''' because later indices shift.
    ''' </summary>
    Public Sub RemovePlant(plantIndex As Integer, refreshGrid As Boolean)
        For i = plantIndex To CurrentPortfolio.anzahlanlagen - 1
            ' A plain structure assignment would copy only array references. DeepClone keeps the
            ' moved plant from sharing arrays with the slot it came from.
            CurrentPortfolio.anlagen(i) = CType(Utilities.DeepClone(CurrentPortfolio.anlagen(i + 1)), anlagentyp)
        Next
        CurrentPortfolio.anlagen(CurrentPortfolio.anzahlanlagen) = New anlagentyp
        CurrentPortfolio.anzahlanlagen = CurrentPortfolio.anzahlanlagen - 1
        ' ReDim Preserve keeps elements 0..anzahlanlagen, so slot 0 survives the shrink.
        ReDim Preserve CurrentPortfolio.anlagen(CurrentPortfolio.anzahlanlagen)
        If refreshGrid Then
            RefreshPlantGrid()
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Appends a deep copy of plant plantIndex as the new last plant. A plain assignment would
    ''' share the plant's arrays, so editing the copy's arrays would also change the original.
    ''' </summary>
    Public Sub DuplicatePlant(plantIndex As Integer)
        CurrentPortfolio.anzahlanlagen = CurrentPortfolio.anzahlanlagen + 1
        ReDim Preserve CurrentPortfolio.anlagen(CurrentPortfolio.anzahlanlagen)
        CurrentPortfolio.anlagen(CurrentPortfolio.anzahlanlagen) = CType(Utilities.DeepClone(CurrentPortfolio.anlagen(plantIndex)), anlagentyp)

        RefreshPlantGrid()

    End Sub

    ''' <summary>
    ''' Opens the form for the plant's group, passing that plant's atyp and index. Groups other than
    ''' 1, 2 and 3 open nothing.
    ''' </summary>
    Public Sub RecalculatePlant(plantIndex As Integer)
        With CurrentPortfolio.anlagen(plantIndex)
            Select Case .gruppe
                Case 1 'Kessel
                    CALDEFEN_Kessel.ShowBoilerForm(False, True, .atyp, plantIndex, False)

                Case 2 'Kälte
                    CALDEFEN_Referenz_Kaelte.ShowRefrigerationForm(False, True, .atyp, plantIndex)
                Case 3 'Fernwärmeanbindung
                    CALDEFEN_Fernwaermeanbindung.ShowConnectionForm(False, True, .atyp, plantIndex)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Replaces the stored plant set of household householdNumber. All of the household's rows in
    ''' anlagenliste and in the three detail tables are deleted. Then one anlagenliste row and one
    ''' detail row are inserted per plant, numbered by the plant's 1-based position, and
    ''' LoadPortfolio reads them back by that number. Each statement is built by concatenating SQL
    ''' literals.
    ''' </summary>
    Public Sub SavePlantData(householdNumber As Integer)
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        Dim i As Integer
        connection.ConnectionString = Utilities2.TimeText
        connection.Open()
        command.Connection = connection
        Dim reader As SQLite.SQLiteDataReader
        Try


            ' All four deletes run before any insert, so plants removed since the last save leave
            ' no rows behind.
            command.CommandText = "DELETE FROM anlagenliste WHERE haushaltnummer = " & householdNumber & StatementEnd
            reader = command.ExecuteReader
            reader.Close()

            command.CommandText = "DELETE FROM kessel WHERE haushaltnummer = " & householdNumber & StatementEnd
            reader = command.ExecuteReader
            reader.Close()

            command.CommandText = "DELETE FROM referenzkaelte WHERE haushaltnummer = " & householdNumber & StatementEnd
            reader = command.ExecuteReader
            reader.Close()
            command.CommandText = "DELETE FROM fernwaermeanbindung WHERE haushaltnummer = " & householdNumber & StatementEnd
            reader = command.ExecuteReader
            reader.Close()

            For i = 1 To CurrentPortfolio.anzahlanlagen
                With CurrentPortfolio.anlagen(i)
                    command.Connection = connection
                    ' The INSERT names no columns, so the value order must match the table's
                    ' column order. LoadPortfolio reads columns 1 to 6 by position.
                    command.CommandText = "INSERT INTO anlagenliste VALUES(" & householdNumber & ValueSeparator & i & ValueSeparator & .atyp & ValueSeparator & .gruppe & ValueSeparator & .vierertyp & ValueSeparator & .ist_child_von & ValueSeparator & CByte(.aktiviert) & ")"
                    reader = command.ExecuteReader
                    reader.Close()
                    Select Case .gruppe
                        Case 1 'Kessel
                            With .basiskessel
                                ' Each decimal is formatted with two places and any comma is
                                ' turned into a dot, so the SQL literal is the same whatever the
                                ' culture's decimal separator. Example: 12.5 formats as "12,50"
                                ' under a comma culture and is written as 12.50. Values are
                                ' rounded to two places on save, and dates are written as
                                ' yyyy-MM-dd.
                                command.CommandText = "INSERT INTO kessel VALUES(" & householdNumber & ValueSeparator & i & ValueSeparator & .inbetriebnahme_art & ValueSeparator & Format(.inbetriebnahme_datum, "yyyy-MM-dd") & ValueSeparator & Utilities2.NormalizeText(.bezeichnung) & ValueSeparator & Replace(Format(.leistung, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.EfficiencyHi, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.anschaffungskosten, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.einmalfoerderung, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.wartungkostenjahr, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.regelbarbisauf, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.leistungsaufnahmestromstandby, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.leistungsaufnahmestrombetrieb, "#0.00"), ",", ".") & ValueSeparator & CByte(.warmwasserbereitungintegriert) & ValueSeparator & Replace(Format(.warmwasser_leistung, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.warmwasser_nutzungsgradhi, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.warmwasser_speicherkapazitaet, "#0.00"), ",", ".") & ValueSeparator & .brennstoff & ")"
                            End With
                        Case 2 'Kälte
                            With .basisreferenzkaelte
                                ' Only slot 0 of grundpreis_jaehrlich and arbeitspreis is stored.
                                ' LoadPortfolio rebuilds both arrays with that single slot.
                                command.CommandText = "INSERT INTO referenzkaelte VALUES(" & householdNumber & ValueSeparator & i & ValueSeparator & .inbetriebnahme_art & ValueSeparator & Format(.inbetriebnahme_datum, "yyyy-MM-dd") & ValueSeparator & Utilities2.NormalizeText(.bezeichnung) & ValueSeparator & Replace(Format(.anschaffungskosten, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.grundpreis_jaehrlich(0), "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.arbeitspreis(0), "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.steigerungsrate, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.co2prokwherzeugung, "#0.00"), ",", ".") & ")"
                            End With
                        Case 3 'Fernwärmeanbindung
                            With .basisfernwaermeanbindung
                                command.CommandText = "INSERT INTO fernwaermeanbindung VALUES(" & householdNumber & ValueSeparator & i & ValueSeparator & .inbetriebnahme_art & ValueSeparator & Format(.inbetriebnahme_datum, "yyyy-MM-dd") & ValueSeparator & Utilities2.NormalizeText(.bezeichnung) & ValueSeparator & Replace(Format(.anschaffungskosten, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.grundpreis_jaehrlich(0), "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.arbeitspreis(0), "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.steigerungsrate, "#0.00"), ",", ".") & ValueSeparator & Replace(Format(.co2prokwherzeugung, "#0.00"), ",", ".") & ValueSeparator & CByte(.warmwasserbereitungintegriert) & ")"
                            End With
                    End Select
                    reader = command.ExecuteReader
                    reader.Close()

                End With

            Next


        Catch ex As Exception
            ' On any failure, the state is marked invalid and the display is updated before both
            ' messages are shown.
            FormDataStore.State.IsValid = False
            FormValidation.ApplyDisplayState(False)
            ProjectLoader.Release()
            MsgBox("Fehler", MsgBoxStyle.Critical, ApplicationHost.GetForms().Hauptform.Text)
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try

        connection.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds CurrentPortfolio for FormDataStore.State.ActiveRunId from the tables
    ''' SavePlantData writes. Detail rows are matched by anlagenummer = i, so plants must have been
    ''' saved with indices 1..anzahlanlagen.
    ''' </summary>
    Public Sub LoadPortfolio()
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        Dim i As Integer
        Dim j As Integer
        connection.ConnectionString = Utilities2.TimeText
        connection.Open()
        command.Connection = connection
        ' Reset before reading, so the plants held before this call are not kept even if the read
        ' fails.
        CurrentPortfolio = New gesamtanlagentyp
        Dim reader As SQLite.SQLiteDataReader
        Try
            ' The count sizes anlagen. Stored plant numbers must lie in 1..count for the placement
            ' below to work.
            command.CommandText = "Select count(*) FROM anlagenliste WHERE haushaltnummer = " & FormDataStore.State.ActiveRunId & StatementEnd
            reader = command.ExecuteReader()
            Do While reader.Read
                CurrentPortfolio.anzahlanlagen = reader.GetInt32(0)
            Loop
            reader.Close()

            ReDim CurrentPortfolio.anlagen(CurrentPortfolio.anzahlanlagen)

            command.CommandText = "Select * FROM anlagenliste WHERE haushaltnummer = " & FormDataStore.State.ActiveRunId & StatementEnd
            reader = command.ExecuteReader()
            Do While reader.Read
                ' Each row is placed by its stored plant number rather than by read order, so the
                ' query needs no ORDER BY.
                j = reader.GetInt32(1)
                CurrentPortfolio.anlagen(j).atyp = reader.GetInt32(2)
                CurrentPortfolio.anlagen(j).gruppe = reader.GetInt32(3)
                CurrentPortfolio.anlagen(j).vierertyp = reader.GetInt32(4)
                CurrentPortfolio.anlagen(j).ist_child_von = reader.GetInt32(5)
                CurrentPortfolio.anlagen(j).aktiviert = reader.GetBoolean(6)
            Loop
            reader.Close()


            For i = 1 To CurrentPortfolio.anzahlanlagen
                ' Each group's detail row is read into that module's shared Current record, which
                ' is then handed with index i to the module's routine for plant i.
                Select Case CurrentPortfolio.anlagen(i).gruppe
                    Case 1 'Kessel
                        command.CommandText = "SELECT inbetriebnahme_art, inbetriebnahme_datum, bezeichnung, leistung, nutzungsgradhi, anschaffungskosten, einmalfoerderung, wartungkostenjahr, regelbarbisauf, leistungsaufnahmestromstandby, leistungsaufnahmestrombetrieb, warmwasserbereitungintegriert, warmwasser_leistung, warmwasser_nutzungsgradhi, warmwasser_speicherkapazitaet, brennstoff FROM kessel WHERE haushaltnummer = " & FormDataStore.State.ActiveRunId & " AND anlagenummer = " & i & StatementEnd
                        reader = command.ExecuteReader()
                        Do While reader.Read
                            CALDEFEN_Kessel.CurrentBoiler = New CALDEFEN_Kessel.kesseltyp
                            CALDEFEN_Kessel.CurrentBoiler.inbetriebnahme_art = reader.GetInt32(0)
                            CALDEFEN_Kessel.CurrentBoiler.inbetriebnahme_datum = reader.GetDateTime(1)
                            CALDEFEN_Kessel.CurrentBoiler.bezeichnung = reader.GetString(2)
                            ' Decimal columns are read with GetDecimal and converted to Double.
                            CALDEFEN_Kessel.CurrentBoiler.leistung = Convert.ToDouble(reader.GetDecimal(3))
                            CALDEFEN_Kessel.CurrentBoiler.EfficiencyHi = Convert.ToDouble(reader.GetDecimal(4))
                            CALDEFEN_Kessel.CurrentBoiler.anschaffungskosten = Convert.ToDouble(reader.GetDecimal(5))
                            CALDEFEN_Kessel.CurrentBoiler.einmalfoerderung = Convert.ToDouble(reader.GetDecimal(6))
                            CALDEFEN_Kessel.CurrentBoiler.wartungkostenjahr = Convert.ToDouble(reader.GetDecimal(7))
                            CALDEFEN_Kessel.CurrentBoiler.regelbarbisauf = Convert.ToDouble(reader.GetDecimal(8))
                            CALDEFEN_Kessel.CurrentBoiler.leistungsaufnahmestromstandby = Convert.ToDouble(reader.GetDecimal(9))
                            CALDEFEN_Kessel.CurrentBoiler.leistungsaufnahmestrombetrieb = Convert.ToDouble(reader.GetDecimal(10))
                            CALDEFEN_Kessel.CurrentBoiler.warmwasserbereitungintegriert = reader.GetBoolean(11)
                            CALDEFEN_Kessel.CurrentBoiler.warmwasser_leistung = Convert.ToDouble(reader.GetDecimal(12))
                            CALDEFEN_Kessel.CurrentBoiler.warmwasser_nutzungsgradhi = Convert.ToDouble(reader.GetDecimal(13))
                            CALDEFEN_Kessel.CurrentBoiler.warmwasser_speicherkapazitaet = Convert.ToDouble(reader.GetDecimal(14))
                            CALDEFEN_Kessel.CurrentBoiler.brennstoff = reader.GetInt32(15)
                        Loop
                        reader.Close()
                        CALDEFEN_Kessel.SaveBoilerToPlant(i, False)

                    Case 2 'Kälte
                        command.CommandText = "SELECT inbetriebnahme_art, inbetriebnahme_datum, bezeichnung, anschaffungskosten, grundpreis_jaehrlich, arbeitspreis, steigerungsrate, co2prokwherzeugung FROM referenzkaelte WHERE haushaltnummer = " & FormDataStore.State.ActiveRunId & " AND anlagenummer = " & i & StatementEnd
                        reader = command.ExecuteReader()
                        Do While reader.Read
                            CALDEFEN_Referenz_Kaelte.CurrentRefrigeration = New CALDEFEN_Referenz_Kaelte.referenzkaeltetyp
                            CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.inbetriebnahme_art = reader.GetInt32(0)
                            CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.inbetriebnahme_datum = reader.GetDateTime(1)
                            CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.bezeichnung = reader.GetString(2)
                            CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.anschaffungskosten = Convert.ToDouble(reader.GetDecimal(3))
                            ' Sized to the single slot 0, which is the only slot SavePlantData
                            ' writes.
                            ReDim CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.grundpreis_jaehrlich(0)
                            CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.grundpreis_jaehrlich(0) = Convert.ToDouble(reader.GetDecimal(4))
                            ReDim CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.arbeitspreis(0)
                            CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.arbeitspreis(0) = Convert.ToDouble(reader.GetDecimal(5))
                            CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.steigerungsrate = Convert.ToDouble(reader.GetDecimal(6))
                            CALDEFEN_Referenz_Kaelte.CurrentRefrigeration.co2prokwherzeugung = Convert.ToDouble(reader.GetDecimal(7))
                        Loop
                        reader.Close()
                        CALDEFEN_Referenz_Kaelte.SaveRefrigerationToPlant(i, False)

                    Case 3 'Fernwärmeanbindung
                        command.CommandText = "SELECT inbetriebnahme_art, inbetriebnahme_datum, bezeichnung, anschaffungskosten, grundpreis_jaehrlich, arbeitspreis, steigerungsrate, co2prokwherzeugung, warmwasserbereitungintegriert FROM fernwaermeanbindung WHERE haushaltnummer = " & FormDataStore.State.ActiveRunId & " AND anlagenummer = " & i & StatementEnd
                        reader = command.ExecuteReader()
                        Do While reader.Read
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection = New CALDEFEN_Fernwaermeanbindung.fernwaermeanbindungtyp
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection.inbetriebnahme_art = reader.GetInt32(0)
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection.inbetriebnahme_datum = reader.GetDateTime(1)
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection.bezeichnung = reader.GetString(2)
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection.anschaffungskosten = Convert.ToDouble(reader.GetDecimal(3))
                            ReDim CALDEFEN_Fernwaermeanbindung.CurrentConnection.grundpreis_jaehrlich(0)
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection.grundpreis_jaehrlich(0) = Convert.ToDouble(reader.GetDecimal(4))
                            ReDim CALDEFEN_Fernwaermeanbindung.CurrentConnection.arbeitspreis(0)
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection.arbeitspreis(0) = Convert.ToDouble(reader.GetDecimal(5))
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection.steigerungsrate = Convert.ToDouble(reader.GetDecimal(6))
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection.co2prokwherzeugung = Convert.ToDouble(reader.GetDecimal(7))
                            ' Read as a decimal and converted to Boolean, so any non-zero value
                            ' gives True.
                            CALDEFEN_Fernwaermeanbindung.CurrentConnection.warmwasserbereitungintegriert = Convert.ToBoolean(reader.GetDecimal(8))
                        Loop
                        reader.Close()
                        CALDEFEN_Fernwaermeanbindung.AddConnection(i, False)
                End Select
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        ' Runs even after a caught error, so the grid shows whatever had been loaded by then.
        RefreshPlantGrid()

        connection.Close()
    End Sub

    ''' <summary>
    ''' Drops the hour dimension once a run is done. Each energy series keeps its year rows but only
    ''' hour 0, which ReDim Preserve allows because hours are the last dimension. teilbetrieb,
    ''' reststunde and aktiv are replaced with 1x1 arrays and lose their contents. kosten arrays are
    ''' left as they are.
    ''' </summary>
    Public Sub TrimEnergyArrays()
        Dim i As Integer
        For i = 1 To PriceTable.RecordCount
            ' On the portfolio, only the consumption series of input records are trimmed here.
            With CurrentPortfolio.input(i)
                If .aktiv Then
                    ReDim Preserve CurrentPortfolio.EnergyFlows(i).verbrauch(Utilities2.StatusCode, 0)
                End If
            End With
        Next
        For i = 1 To CurrentPortfolio.anzahlanlagen
            With CurrentPortfolio.anlagen(i)
                ReDim .teilbetrieb(0, 0)
                ReDim .reststunde(0, 0)
                ReDim .aktiv(0, 0)
                For j = 1 To PriceTable.RecordCount
                    ' Per plant, the production series of outputs and the consumption series of
                    ' inputs are trimmed. aufwandkosten keep all their hours.
                    If .output(j).aktiv Then
                        ReDim Preserve .EnergyFlows(j).erzeugung(Utilities2.StatusCode, 0)
                    End If
                    If .input(j).aktiv Then
                        ReDim Preserve .EnergyFlows(j).verbrauch(Utilities2.StatusCode, 0)
                    End If
                Next
            End With
        Next
    End Sub

    ''' <summary>
    ''' Checks three output record slots in turn, 11, then 17, then 13, among plants with
    ''' inbetriebnahme_art 3. When no such plant has the slot active, the routine calls the matching
    ''' module: ResetConnection and AddConnection(0, False) for 11 and 17, or
    ''' SetDefaultRefrigeration and SaveRefrigerationToPlant(0, False) for 13. Each of these calls
    ''' is followed by a grid refresh.
    ''' </summary>
    Public Sub ApplyGroupRules()
        For i = 1 To CurrentPortfolio.anzahlanlagen
            ' One matching plant jumps past the module calls for that slot. Plants added by an
            ' earlier step are visible to the later scans, which run in this order. Every plant's
            ' output array must reach slot 17.
            If CurrentPortfolio.anlagen(i).output(11).aktiv And CurrentPortfolio.anlagen(i).inbetriebnahme_art = 3 Then
                GoTo 300
            End If
        Next
        CALDEFEN_Fernwaermeanbindung.ResetConnection()
        CALDEFEN_Fernwaermeanbindung.AddConnection(0, False)
        RefreshPlantGrid()
300:
        For i = 1 To CurrentPortfolio.anzahlanlagen
            If CurrentPortfolio.anlagen(i).output(17).aktiv And CurrentPortfolio.anlagen(i).inbetriebnahme_art = 3 Then
                GoTo 310
            End If
        Next
        CALDEFEN_Fernwaermeanbindung.ResetConnection()
        CALDEFEN_Fernwaermeanbindung.AddConnection(0, False)
        RefreshPlantGrid()
310:
        For i = 1 To CurrentPortfolio.anzahlanlagen
            If CurrentPortfolio.anlagen(i).output(13).aktiv And CurrentPortfolio.anlagen(i).inbetriebnahme_art = 3 Then
                GoTo 320
            End If
        Next
        CALDEFEN_Referenz_Kaelte.SetDefaultRefrigeration()
        CALDEFEN_Referenz_Kaelte.SaveRefrigerationToPlant(0, False)
        RefreshPlantGrid()
320:
    End Sub

    ''' <summary>
    ''' Returns a copy of source that shares no arrays with it. Plants, inputs and outputs go
    ''' through Utilities.DeepClone, while kosten and each EnergyFlows series are copied element by
    ''' element into freshly sized arrays. Members that are Nothing in source stay Nothing in the
    ''' copy, so unallocated record slots remain unallocated.
    ''' </summary>
    Public Function ClonePortfolio(source As gesamtanlagentyp) As gesamtanlagentyp
        Dim result As gesamtanlagentyp
        result = New gesamtanlagentyp
        With result
            .anzahlanlagen = source.anzahlanlagen
            .anlagen = CType(Utilities.DeepClone(source.anlagen), anlagentyp())
            .berechnung_abgeschlossen = source.berechnung_abgeschlossen
            If Not IsNothing(source.kosten) Then
                ' VB arrays start at 0, so sizing by the upper bounds reproduces the source's
                ' shape. For example, kosten with bounds (4, StatusCode, 8760) is recreated with
                ' those same bounds.
                ReDim .kosten(UBound(source.kosten, 1), UBound(source.kosten, 2), UBound(source.kosten, 3))
                For i = LBound(source.kosten, 1) To UBound(source.kosten, 1)
                    For j = LBound(source.kosten, 2) To UBound(source.kosten, 2)
                        For k = LBound(source.kosten, 3) To UBound(source.kosten, 3)
                            .kosten(i, j, k) = source.kosten(i, j, k)
                        Next
                    Next
                Next
            End If

            If Not IsNothing(source.input) Then
                .input = CType(Utilities.DeepClone(source.input), inputtyp())
            End If

            If Not IsNothing(source.output) Then
                .output = CType(Utilities.DeepClone(source.output), outputtyp())
            End If

            If Not IsNothing(source.EnergyFlows) Then
                ' Each series is sized from its own bounds. AllocateCostArrays leaves some series
                ' Nothing and TrimEnergyArrays cuts others to hour 0, and the copy keeps each one
                ' as it is.
                ReDim .EnergyFlows(UBound(source.EnergyFlows, 1))
                For i = LBound(source.EnergyFlows, 1) To UBound(source.EnergyFlows, 1)
                    If Not IsNothing(source.EnergyFlows(i)) Then
                        With .EnergyFlows(i)
                            If Not IsNothing(source.EnergyFlows(i).erzeugung) Then
                                ReDim .erzeugung(UBound(source.EnergyFlows(i).erzeugung, 1), UBound(source.EnergyFlows(i).erzeugung, 2))
                                For j = LBound(source.EnergyFlows(i).erzeugung, 1) To UBound(source.EnergyFlows(i).erzeugung, 1)
                                    For k = LBound(source.EnergyFlows(i).erzeugung, 2) To UBound(source.EnergyFlows(i).erzeugung, 2)
                                        .erzeugung(j, k) = source.EnergyFlows(i).erzeugung(j, k)
                                    Next
                                Next
                            End If

                            If Not IsNothing(source.EnergyFlows(i).verbrauch) Then
                                ReDim .verbrauch(UBound(source.EnergyFlows(i).verbrauch, 1), UBound(source.EnergyFlows(i).verbrauch, 2))
                                For j = LBound(source.EnergyFlows(i).verbrauch, 1) To UBound(source.EnergyFlows(i).verbrauch, 1)
                                    For k = LBound(source.EnergyFlows(i).verbrauch, 2) To UBound(source.EnergyFlows(i).verbrauch, 2)
                                        .verbrauch(j, k) = source.EnergyFlows(i).verbrauch(j, k)
                                    Next
                                Next
                            End If

                            If Not IsNothing(source.EnergyFlows(i).aufwandkosten) Then
                                ReDim .aufwandkosten(UBound(source.EnergyFlows(i).aufwandkosten, 1), UBound(source.EnergyFlows(i).aufwandkosten, 2))
                                For j = LBound(source.EnergyFlows(i).aufwandkosten, 1) To UBound(source.EnergyFlows(i).aufwandkosten, 1)
                                    For k = LBound(source.EnergyFlows(i).aufwandkosten, 2) To UBound(source.EnergyFlows(i).aufwandkosten, 2)
                                        .aufwandkosten(j, k) = source.EnergyFlows(i).aufwandkosten(j, k)
                                    Next
                                Next
                            End If

                            If Not IsNothing(source.EnergyFlows(i).restbedarfe) Then
                                ReDim .restbedarfe(UBound(source.EnergyFlows(i).restbedarfe, 1), UBound(source.EnergyFlows(i).restbedarfe, 2))
                                For j = LBound(source.EnergyFlows(i).restbedarfe, 1) To UBound(source.EnergyFlows(i).restbedarfe, 1)
                                    For k = LBound(source.EnergyFlows(i).restbedarfe, 2) To UBound(source.EnergyFlows(i).restbedarfe, 2)
                                        .restbedarfe(j, k) = source.EnergyFlows(i).restbedarfe(j, k)
                                    Next
                                Next
                            End If
                        End With
                    End If
                Next
            End If
        End With


        Return result

    End Function

End Module
