' Lets the user pick a boiler template for the current boiler's fuel. ShowBoilerDialog maps the
' fuel to a manufacturer list, loads the matching boilers from SQLite into
' CALDEFEN_Kessel.BoilerTypes, fills the upper manufacturer grid and the two filter combo boxes,
' then runs one filter pass before showing the modal form. ApplyBoilerFilter turns the
' manufacturer checkboxes and combo selections into each boiler's Selected flag and
' per-manufacturer counts, and FillBoilerGrid lists the selected boilers in the lower grid.
' SetBoilerSelectionColumn checks or clears every manufacturer at once, and ApplySelectedBoiler
' copies the chosen row's template into CurrentBoiler, with the module fields carrying fuel, list
' index and filter choices between these calls.
Imports System.Data.SQLite

Module BoilerDialogHelper
    ''' <summary>
    ''' Gate for ApplyBoilerFilter: while False the filter does nothing, which lets the dialog and
    ''' SetBoilerSelectionColumn rewrite grid cells without running a filter pass per change; each
    ''' sets it True again before its single explicit filter call.
    ''' </summary>
    Private uebernahme_par_kessel As Boolean
    ''' <summary>
    ''' Fuel number of CurrentBoiler when the dialog was opened; it is also the value passed to
    ''' LoadBoilers.
    ''' </summary>
    Private k_b_f As Integer
    ''' <summary>
    ''' Index into CALDEFEN_Anlagen.PlantKinds whose manufacturer list names the loaded boilers. It is
    ''' set from the fuel in ShowBoilerDialog.
    ''' </summary>
    Private k_alt As Integer
    ''' <summary>
    ''' Selected index of TypeComboBox captured by ApplyBoilerFilter: 0 applies no hot-water filter,
    ''' 1 drops boilers without integrated hot water, 2 drops boilers with it.
    ''' </summary>
    Private kesseltyp_filter_option_1 As Integer
    ''' <summary>
    ''' Selected index of ValueComboBox: 0 applies no filter, 1 drops integrated boilers with zero
    ''' storage capacity, 2 drops integrated boilers that have storage; boilers without integrated
    ''' hot water pass either way.
    ''' </summary>
    Private kesseltyp_filter_option_2 As Integer

    'Schreibt Vorlage in BRIRARIX_Kessel_Vorlage
    Sub ShowBoilerDialog()
        ' Cleared so the grid rebuild below runs without any filter passes.
        uebernahme_par_kessel = False
        Dim OBJ As BRIRARIX_Kessel_Vorlage = ApplicationHost.GetForms().BRIRARIX_Kessel_Vorlage
        k_b_f = CALDEFEN_Kessel.CurrentBoiler.brennstoff 'Brennstoff als Integer
        ' Fuel 1 uses list 2, 7 uses 8, 4 uses 9 and 5 uses 10; any other fuel leaves k_alt at the
        ' value from the previous call.
        Select Case k_b_f
            Case Is = 1
                k_alt = 2
            Case Is = 7
                k_alt = 8
            Case Is = 4
                k_alt = 9
            Case Is = 5
                k_alt = 10
        End Select
        Dim GRID As DataGridView = OBJ.UpperGrid

        ' Loaded before the grids are built so BoilerCounter and BoilerTypes are current when the
        ' filter pass at the end runs.
        LoadBoilers(k_b_f)
        GRID.Rows.Clear()

        With GRID
            .Columns(0).HeaderText = StringTable2.GetString(643497913)
            .Columns(1).HeaderText = StringTable.TextTable307(FormTextLoader.StepCounter)
            .Columns(2).HeaderText = StringTable.TextTable092(FormTextLoader.StepCounter)
            .Columns(3).HeaderText = StringTable2.GetString(643560181)

            ' Manufacturer lists are 1-based and empty slots are skipped. Column 0 keeps the list
            ' index h, column 1 the checkbox (checked by default), column 3 the current entry
            ' count.
            For h = 1 To CALDEFEN_Anlagen.PlantKinds(k_alt).anzahlhersteller
                If CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(h).leer = False Then
                    GRID.Rows.Add(h, True, CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(h).name, CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(h).anzahleintraegeaktuell)
                End If
            Next
            ' Sorting by name reorders the rows, which is why ApplyBoilerFilter maps rows back to
            ' manufacturers through column 0 rather than by row position.
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
        End With
        GRID = Nothing

        Dim CMB_w As ComboBox = OBJ.TypeComboBox ' trinkwasserbereitung
        ' Items are added only on the first opening, so later openings keep the user's previous
        ' filter choice instead of resetting to index 0.
        If CMB_w.Items.Count = 0 Then
            CMB_w.Items.Add(StringTable2.GetString(643497893))
            CMB_w.Items.Add(StringTable.TextTable079(FormTextLoader.StepCounter))
            CMB_w.Items.Add(StringTable.TextTable080(FormTextLoader.StepCounter))
            CMB_w.SelectedIndex = 0
        End If
        CMB_w = Nothing

        Dim CMB_v As ComboBox = OBJ.ValueComboBox 'vorrat
        If CMB_v.Items.Count = 0 Then
            CMB_v.Items.Add(StringTable2.GetString(643497893))
            CMB_v.Items.Add(StringTable.TextTable079(FormTextLoader.StepCounter))
            CMB_v.Items.Add(StringTable.TextTable080(FormTextLoader.StepCounter))
            CMB_v.SelectedIndex = 0
        End If
        CMB_v = Nothing


        Dim GRID1 As DataGridView = OBJ.LowerGrid
        ' Headers are set only when the lower grid already has columns; it needs at least 15 of
        ' them for these assignments.
        If GRID1.Columns.Count > 0 Then


            GRID1.Rows.Clear()
            With GRID1
                .Columns(0).HeaderText = StringTable2.GetString(643497913)
                .Columns(1).HeaderText = StringTable.TextTable014(FormTextLoader.StepCounter)
                .Columns(2).HeaderText = StringTable.TextTable092(FormTextLoader.StepCounter)
                .Columns(3).HeaderText = StringTable.TextTable075(FormTextLoader.StepCounter)
                .Columns(4).HeaderText = StringTable.TextTable182(FormTextLoader.StepCounter)
                .Columns(5).HeaderText = StringTable2.GetString(643562781)
                .Columns(6).HeaderText = StringTable.TextTable052(FormTextLoader.StepCounter)
                .Columns(7).HeaderText = StringResources.StringTable036(FormTextLoader.StepCounter)
                .Columns(8).HeaderText = StringTable.TextTable070(FormTextLoader.StepCounter)
                .Columns(9).HeaderText = StringTable2.GetString(643497886)
                .Columns(10).HeaderText = StringTable2.GetString(643497590)
                .Columns(11).HeaderText = StringTable2.GetString(643562398)
                .Columns(12).HeaderText = StringTable2.GetString(643497548) & StringTable.TextTable075(FormTextLoader.StepCounter)
                .Columns(13).HeaderText = StringTable2.GetString(643497548) & StringTable.TextTable182(FormTextLoader.StepCounter)
                .Columns(14).HeaderText = StringTable2.GetString(643497521)
            End With
        End If
        GRID1 = Nothing
        ' Re-enabled only now; the pass with kontrolle True then applies the default checks and
        ' combo filters, fills the counts and the lower grid before the modal form appears.
        uebernahme_par_kessel = True
        ApplyBoilerFilter(True)
        OBJ.ShowDialog()
        OBJ = Nothing
    End Sub
    ''' <summary>
    ''' Reads the boiler templates for fuel wahl in two queries on one connection: the first column
    ''' of the first result becomes BoilerCounter, the second result fills BoilerTypes from index 1
    ''' upward. Errors are shown in a message box and leave whatever rows were read so far.
    ''' </summary>
    Sub LoadBoilers(ByVal wahl As Integer)
        Dim Conn As New SQLiteConnection
        Dim Sql As New SQLiteCommand
        Conn.ConnectionString = Utilities2.ServerAddress

        Dim LeseBefehl, NewRead As SQLiteDataReader
        Try
            Conn.Open()

            Sql.Connection = Conn
            Sql.CommandText = StringTable2.GetString(643497477) & wahl & StringTable2.GetString(643497682)
            LeseBefehl = Sql.ExecuteReader

            While LeseBefehl.Read

                ' Each row overwrites the counter, so only the final row's value survives.
                CALDEFEN_Kessel.BoilerCounter = LeseBefehl.GetInt32(0)
            End While
            LeseBefehl.Close()

            ' The array is resized only for a positive count; with zero the old array is kept, but
            ' loops bounded by BoilerCounter then visit nothing.
            If CALDEFEN_Kessel.BoilerCounter > 0 Then
                ReDim CALDEFEN_Kessel.BoilerTypes(CALDEFEN_Kessel.BoilerCounter)

            End If

            Sql.Connection = Conn
            Sql.CommandText = StringTable2.GetString(643497654) & wahl & StringTable2.GetString(643497606)
            NewRead = Sql.ExecuteReader
            ' Row counter; slot 0 of BoilerTypes stays unused so indices match the 1-based loops
            ' elsewhere.
            Dim leer As Integer
            While NewRead.Read
                leer = leer + 1
                With CALDEFEN_Kessel.BoilerTypes(leer)
                    .brennstoff = NewRead.GetInt32(1) 'Brennstoffklasse
                    .bezeichnung = NewRead.GetString(2) 'Kesselbezeichnung
                    .hersteller = NewRead.GetInt32(3) 'Hersteller als Integer
                    .leistung = NewRead.GetDouble(4) 'Leistung Heizen
                    .EfficiencyHi = NewRead.GetDouble(5) ' Nutzungsgrad Hi
                    .anschaffungskosten = NewRead.GetDouble(6) 'Anschaffungskosten
                    .wartungkostenjahr = NewRead.GetDouble(7) 'Wartung/Jahr
                    .einmalfoerderung = NewRead.GetDouble(8) 'KFW/BAFA/Sonstige
                    .leistungsaufnahmestromstandby = NewRead.GetDouble(9) 'Stand by leistung
                    .leistungsaufnahmestrombetrieb = NewRead.GetDouble(10) 'Leistungsaufnahme aktiv
                    .warmwasserbereitungintegriert = NewRead.GetBoolean(11) 'WW integriert
                    .warmwasser_leistung = NewRead.GetDouble(12) 'Warmwasser Leistung
                    ' An integrated boiler with no hot-water power stored inherits its heating
                    ' power, e.g. leistung 24 and warmwasser_leistung 0 gives 24; non-integrated
                    ' boilers keep 0.
                    If .warmwasserbereitungintegriert = True And .warmwasser_leistung = 0 Then .warmwasser_leistung = .leistung
                    .warmwasser_nutzungsgradhi = NewRead.GetDouble(13) 'Warmwasser Nutzungsgrand Hi
                    ' Same fallback for hot-water efficiency, taken from EfficiencyHi.
                    If .warmwasserbereitungintegriert = True And .warmwasser_nutzungsgradhi = 0 Then .warmwasser_nutzungsgradhi = .EfficiencyHi
                    .warmwasser_speicherkapazitaet = NewRead.GetDouble(14) 'Warmwasser Speicherkapazität
                    .regelbarbisauf = NewRead.GetDouble(15) 'Regelbar bis auf prozent 
                End With
            End While
            NewRead.Close()
        Catch ex As Exception
            ' Readers are closed here so the connection can be closed; the Finally still disposes
            ' the command, and the Close after the Try runs on both paths.
            MessageBox.Show(ex.Message)
            If LeseBefehl IsNot Nothing AndAlso Not LeseBefehl.IsClosed Then LeseBefehl.Close()
            If NewRead IsNot Nothing AndAlso Not NewRead.IsClosed Then NewRead.Close()
            Conn.Close()
        Finally
            Sql.Dispose()
        End Try
        Conn.Close()
    End Sub

    'Schreibt ausgewählte in Grid
    Sub FillBoilerGrid()
        ' Rebuilds the lower grid from boilers whose Selected flag is True. Column 0 holds the
        ' BoilerTypes index that ApplySelectedBoiler reads back; manufacturer names come from list
        ' k_alt, so k_alt must match the loaded fuel.
        Dim OBJ As BRIRARIX_Kessel_Vorlage = ApplicationHost.GetForms().BRIRARIX_Kessel_Vorlage
        OBJ.LowerGrid.Rows.Clear()
        For i = 1 To CALDEFEN_Kessel.BoilerCounter
            If CALDEFEN_Kessel.BoilerTypes(i).Selected = True Then
                ' Standby and operating power are multiplied by 1000 for display, e.g. a stored
                ' 0.005 shows as 5.
                OBJ.LowerGrid.Rows.Add(i, CALDEFEN_Kessel.BoilerTypes(i).bezeichnung, CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(CALDEFEN_Kessel.BoilerTypes(i).hersteller).name _
                                  , CALDEFEN_Kessel.BoilerTypes(i).leistung, CALDEFEN_Kessel.BoilerTypes(i).EfficiencyHi, CALDEFEN_Kessel.BoilerTypes(i).anschaffungskosten, CALDEFEN_Kessel.BoilerTypes(i).wartungkostenjahr _
                                  , CALDEFEN_Kessel.BoilerTypes(i).einmalfoerderung, CALDEFEN_Kessel.BoilerTypes(i).regelbarbisauf, 1000 * CALDEFEN_Kessel.BoilerTypes(i).leistungsaufnahmestromstandby, 1000 * CALDEFEN_Kessel.BoilerTypes(i).leistungsaufnahmestrombetrieb _
                                  , CALDEFEN_Kessel.BoilerTypes(i).warmwasserbereitungintegriert, CALDEFEN_Kessel.BoilerTypes(i).warmwasser_leistung, CALDEFEN_Kessel.BoilerTypes(i).warmwasser_nutzungsgradhi, CALDEFEN_Kessel.BoilerTypes(i).warmwasser_speicherkapazitaet)
            End If
        Next
        OBJ = Nothing
    End Sub
    'Checkt Checkboxen aus
    Sub ApplyBoilerFilter(ByVal kontrolle As Boolean)
        ' Recomputes each boiler's Selected flag in up to three stages: copy manufacturer
        ' checkboxes into beruecksichtigt, give each boiler its manufacturer's flag, then with
        ' kontrolle True apply both combo filters and recount. With kontrolle False only the
        ' manufacturer stage applies and column 3 keeps its old counts.
        If uebernahme_par_kessel = True Then
            Dim OBJ As BRIRARIX_Kessel_Vorlage = ApplicationHost.GetForms().BRIRARIX_Kessel_Vorlage
            For z = 0 To OBJ.UpperGrid.Rows.Count - 1
                ' Column 0 holds the list index, so the name sort does not break this mapping.
                CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(CInt(OBJ.UpperGrid(0, z).Value)).beruecksichtigt = CBool(OBJ.UpperGrid(1, z).Value)
            Next
            For i = 1 To CALDEFEN_Kessel.BoilerCounter
                CALDEFEN_Kessel.BoilerTypes(i).Selected = CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(CALDEFEN_Kessel.BoilerTypes(i).hersteller).beruecksichtigt
            Next
            kesseltyp_filter_option_1 = OBJ.TypeComboBox.SelectedIndex 'Wasserbereitung wird ausgewählt
            kesseltyp_filter_option_2 = OBJ.ValueComboBox.SelectedIndex 'Vorrat wird ausgewählt
            OBJ = Nothing

            If kontrolle = True Then 'Bei eingabe soll erst alles gecheckt werden, danach filter weiter ausgeführt werden.
                For s = 1 To CALDEFEN_Anlagen.PlantKinds(k_alt).anzahlhersteller
                    CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(s).anzahleintraegeaktuell = 0 'Setzt auf null vor zählung, damit nach klicken nicht mehr werden.
                Next
                ' Only boilers still selected by manufacturer are tested; each is cleared first
                ' and set again only if it survives all four checks. Example: an integrated boiler
                ' with 150 storage and ValueComboBox index 2 jumps to 111 and stays unselected.
                For i = 1 To CALDEFEN_Kessel.BoilerCounter 'Technikdatei Kessel zeilen zählen 
                    If CALDEFEN_Kessel.BoilerTypes(i).Selected = True Then
                        CALDEFEN_Kessel.BoilerTypes(i).Selected = False
                        If CALDEFEN_Kessel.BoilerTypes(i).warmwasserbereitungintegriert = True And kesseltyp_filter_option_1 = 2 Then GoTo 111 'wird nicht gezählrt bei integrierte kessel raus.
                        If CALDEFEN_Kessel.BoilerTypes(i).warmwasserbereitungintegriert = False And kesseltyp_filter_option_1 = 1 Then GoTo 111 'wird keine warmwasserbereitung gefiltert.
                        If CALDEFEN_Kessel.BoilerTypes(i).warmwasserbereitungintegriert = True And CALDEFEN_Kessel.BoilerTypes(i).warmwasser_speicherkapazitaet > 0 And kesseltyp_filter_option_2 = 2 Then GoTo 111
                        If CALDEFEN_Kessel.BoilerTypes(i).warmwasserbereitungintegriert = True And CALDEFEN_Kessel.BoilerTypes(i).warmwasser_speicherkapazitaet = 0 And kesseltyp_filter_option_2 = 1 Then GoTo 111
                        CALDEFEN_Kessel.BoilerTypes(i).Selected = True
                        ' Only survivors are counted, so a manufacturer whose box is unchecked
                        ' ends with 0.
                        CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(CALDEFEN_Kessel.BoilerTypes(i).hersteller).anzahleintraegeaktuell = CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(CALDEFEN_Kessel.BoilerTypes(i).hersteller).anzahleintraegeaktuell + 1 'zählt
                    End If
111:
                Next

                With ApplicationHost.GetForms().BRIRARIX_Kessel_Vorlage
                    ' Writes the fresh counts into column 3, matching rows through the list index
                    ' in column 0.
                    For a = 0 To .UpperGrid.Rows.Count - 1
                        .UpperGrid(3, a).Value = CALDEFEN_Anlagen.PlantKinds(k_alt).hersteller_liste(CInt(.UpperGrid(0, a).Value)).anzahleintraegeaktuell
                    Next
                End With
            End If

            ' Runs on both kontrolle paths so the lower grid always reflects the new Selected
            ' flags.
            FillBoilerGrid()
        End If
    End Sub
    'Wählt alle oder keine aus
    Sub SetBoilerSelectionColumn(ByVal auswahl As Boolean) 'Wählt alle an
        ' Suspends the filter while every checkbox in column 1 is set to auswahl, then runs one
        ' full pass instead of one per row.
        Dim GRID As DataGridView = ApplicationHost.GetForms().BRIRARIX_Kessel_Vorlage.UpperGrid

        uebernahme_par_kessel = False
        For i = 0 To GRID.Rows.Count - 1
            GRID(1, i).Value = auswahl
        Next
        uebernahme_par_kessel = True
        ApplyBoilerFilter(True)
        GRID = Nothing
    End Sub
    'Übernimmt eingaben in den Kessel
    Sub ApplySelectedBoiler()
        ' Expects a selected row in the lower grid; its column 0 value indexes BoilerTypes. The
        ' template is passed through Utilities.DeepClone into CurrentBoiler, then the boiler form
        ' is shown with integers parsed from BRIRARIX_Kessel.Label1 and Label3, whose text must
        ' convert with CInt.
        Dim OBJF As BRIRARIX_Kessel_Vorlage = ApplicationHost.GetForms().BRIRARIX_Kessel_Vorlage
        Dim index As Integer


        index = CInt(ApplicationHost.GetForms().BRIRARIX_Kessel_Vorlage.LowerGrid.SelectedRows(0).Cells(0).Value)

        OBJF = Nothing
        CALDEFEN_Kessel.CurrentBoiler = CType(Utilities.DeepClone(CALDEFEN_Kessel.BoilerTypes(index)), CALDEFEN_Kessel.kesseltyp)

        CALDEFEN_Kessel.ShowBoilerForm(False, False, CInt(ApplicationHost.GetForms().BRIRARIX_Kessel.Label1.Text), CInt(ApplicationHost.GetForms().BRIRARIX_Kessel.Label3.Text), True)

    End Sub
End Module
