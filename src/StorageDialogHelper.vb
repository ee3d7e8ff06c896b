' Lets the user pick a heat-storage template. ShowStorageDialog loads the templates from SQLite
' into HeatStorageService.StorageUnits the first time, fills the manufacturer grid, the kind combo
' and the lower grid headers, and runs one filter pass before showing the modal form.
' ApplyStorageFilter turns manufacturer checkboxes and the kind selection into each unit's
' IsConsidered flag and per-manufacturer counts, and FillStorageGrid lists the considered units.
' SetStorageSelectionColumn checks or clears every manufacturer, and ShowStorageDetails copies the
' chosen unit's values into the FWaermespeicher text boxes.
Imports System.Data.SQLite

''' <summary>
''' Drives the heat-storage template dialog. Its manufacturers are always those of
''' CALDEFEN_Anlagen.PlantKinds(6).
''' </summary>
Module StorageDialogHelper
    ''' <summary>
    ''' While False, ApplyStorageFilter returns at once; ShowStorageDialog and
    ''' SetStorageSelectionColumn clear it around bulk cell writes and set it again before their
    ''' single filter call.
    ''' </summary>
    Private uebernahme_par_warmwasserspeicher As Boolean
    ''' <summary>
    ''' Selected index of the kind combo: 0 keeps every kind, 1 to 3 keep only units whose
    ''' StorageKind equals it.
    ''' </summary>
    Private hersteller_wahl_warmwasserspeicher As Integer
    ''' <summary>
    ''' One storage template as filled by LoadStorages; arrays of it are used from index 1.
    ''' </summary>
    Public Structure StorageRecord
        ''' <summary>
        ''' Index into the manufacturer list of PlantKinds(6).
        ''' </summary>
        Public ManufacturerIndex As Integer
        Public Description As String
        Public Price As Double
        ''' <summary>
        ''' The displayed total capacity is CapacityLow + CapacityHigh, e.g. 300 and 200 give 500.
        ''' </summary>
        Public CapacityLow As Integer
        Public CapacityHigh As Integer
        Public StandbyLoss As Double
        Public Category As Integer
        Public Rating As Double
        ''' <summary>
        ''' Values 1, 2 and 3 get a label in the grid and details form; other values leave that cell
        ''' or text box untouched.
        ''' </summary>
        Public StorageKind As Integer
        Public Grade As Integer
        Public Weight As Double
        ''' <summary>
        ''' Set by ApplyStorageFilter; FillStorageGrid lists only units where it is True.
        ''' </summary>
        Public IsConsidered As Boolean
        ''' <summary>
        ''' True when the database price was 0 and Price was replaced by an estimate from total
        ''' capacity.
        ''' </summary>
        Public PriceEstimated As Boolean
    End Structure

    'Schreibt Vorlage in BRIRARIX_Waermespeicher_Vorlage
    Sub ShowStorageDialog()
        ' Cleared so rebuilding the dialog triggers no filter passes.
        uebernahme_par_warmwasserspeicher = False
        Dim OBJ As BRIRARIX_Waermespeicher_Vorlage = ApplicationHost.GetForms().BRIRARIX_Waermespeicher_Vorlage
        Dim GRID As DataGridView = OBJ.GetTopDataGrid
        ' Templates load only while StorageCount is 0, so later openings reuse the array from the
        ' first successful load; a failed load resets the count and is retried next time.
        If HeatStorageService.StorageCount = 0 Then
            LoadStorages()
        End If
        GRID.Rows.Clear()
        With GRID
            .Columns(0).HeaderText = StringTable2.GetString(643497913)
            .Columns(1).HeaderText = StringTable.TextTable307(FormTextLoader.StepCounter)
            .Columns(2).HeaderText = StringTable.TextTable092(FormTextLoader.StepCounter)
            .Columns(3).HeaderText = StringTable2.GetString(643560181)

            ' Column 0 keeps the manufacturer list index so the filter can map rows back after the
            ' name sort; column 1 starts checked.
            For h = 1 To CALDEFEN_Anlagen.PlantKinds(6).anzahlhersteller
                If CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(h).leer = False Then
                    .Rows.Add(h, True, CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(h).name, CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(h).anzahleintraegeaktuell)
                End If
            Next
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
        End With
        GRID = Nothing

        Dim CMB As ComboBox = OBJ.GetSelectionComboBox
        ' Filled only on first opening, so the kind choice survives between openings; the four
        ' entries line up with index 0 (all kinds) and kinds 1 to 3.
        If CMB.Items.Count = 0 Then
            CMB.Items.Add(StringTable2.GetString(643495314))
            CMB.Items.Add(StringTable2.GetString(643495303))
            CMB.Items.Add(StringTable2.GetString(643495013))
            CMB.Items.Add(StringTable2.GetString(643494988))
            CMB.SelectedIndex = 0
        End If
        CMB = Nothing

        Dim GRID1 As DataGridView = OBJ.GetBottomDataGrid

        ' The lower grid needs at least nine columns; column 7's format includes the selected
        ' catalog entry's name.
        With GRID1
            .Rows.Clear()
            .Columns(0).HeaderText = StringTable2.GetString(643497913)
            .Columns(1).HeaderText = StringTable.TextTable014(FormTextLoader.StepCounter)
            .Columns(2).HeaderText = StringTable.TextTable092(FormTextLoader.StepCounter)
            .Columns(3).HeaderText = StringTable.TextTable396(FormTextLoader.StepCounter)
            .Columns(4).HeaderText = StringTable.TextTable417(FormTextLoader.StepCounter) & StringTable2.GetString(643529776) & StringTable.TextTable015(FormTextLoader.StepCounter)
            .Columns(4).DefaultCellStyle.Format = StringTable2.GetString(643560391)
            .Columns(5).HeaderText = StringTable.TextTable417(FormTextLoader.StepCounter) & StringTable2.GetString(643529776) & StringTable.TextTable415(FormTextLoader.StepCounter)
            .Columns(5).DefaultCellStyle.Format = StringTable2.GetString(643560391)
            .Columns(6).HeaderText = StringTable.TextTable417(FormTextLoader.StepCounter) & StringTable2.GetString(643529776) & StringTable.TextTable416(FormTextLoader.StepCounter)
            .Columns(6).DefaultCellStyle.Format = StringTable2.GetString(643560391)
            .Columns(7).HeaderText = StringTable2.GetString(643562781)
            .Columns(7).DefaultCellStyle.Format = StringTable2.GetString(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
            .Columns(8).HeaderText = StringTable2.GetString(643494964)
            .Columns(8).DefaultCellStyle.Format = StringTable2.GetString(643494946)
        End With
        GRID1 = Nothing
        ' Filtering is re-enabled and run once with kontrolle True so counts and the lower grid
        ' are current before the modal form appears.
        uebernahme_par_warmwasserspeicher = True
        ApplyStorageFilter(True)
        OBJ.ShowDialog()
        OBJ = Nothing
    End Sub

    ''' <summary>
    ''' Reads the templates for the current stage, whose name from DatabaseHelper.LevelNamesE goes
    ''' into both queries. The first result sizes StorageUnits, the second fills it from index 1
    ''' upward. The connection is opened before the Try, so an open failure reaches the caller.
    ''' </summary>
    Sub LoadStorages()
        Dim nr As Integer
        Dim Conn As New SQLiteConnection
        Dim Sql As New SQLiteCommand

        Conn.ConnectionString = Utilities2.ServerAddress
        Conn.Open()
        Sql.Connection = Conn
        Dim LeseBefehl As SQLiteDataReader

        Try
            Sql.CommandText = StringTable2.GetString(643497061) & DatabaseHelper.LevelNamesE(DatabaseHelper.StageIndex) & StringTable2.GetString(643494920)
            LeseBefehl = Sql.ExecuteReader

            ' The array is resized on every row of the first result, so the last row's first
            ' column decides both StorageCount and the array size.
            While LeseBefehl.Read
                HeatStorageService.StorageCount = LeseBefehl.GetInt32(0)
                ReDim HeatStorageService.StorageUnits(HeatStorageService.StorageCount)
            End While

            LeseBefehl.Close()

            Sql.Connection = Conn
            Sql.CommandText = StringTable2.GetString(643497033) & DatabaseHelper.LevelNamesE(DatabaseHelper.StageIndex) & StringTable2.GetString(643494920)
            LeseBefehl = Sql.ExecuteReader

            Do While LeseBefehl.Read
                nr = nr + 1
                With HeatStorageService.StorageUnits(nr)
                    .ManufacturerIndex = LeseBefehl.GetInt32(1)
                    .Description = LeseBefehl.GetString(2)
                    ' Price is the stored decimal scaled by Utilities2.Balance, then converted to
                    ' Double.
                    .Price = CDbl(LeseBefehl.GetDecimal(3) * Utilities2.Balance)
                    ' CInt rounds to the nearest integer with halves going to the even neighbour,
                    ' e.g. 150.5 becomes 150.
                    .CapacityLow = CInt(LeseBefehl.GetDouble(4))
                    .CapacityHigh = CInt(LeseBefehl.GetDouble(5))
                    .StandbyLoss = LeseBefehl.GetDouble(6)
                    .Category = LeseBefehl.GetInt32(7)
                    .Rating = LeseBefehl.GetDouble(8)
                    .StorageKind = LeseBefehl.GetInt32(9)
                    .Grade = LeseBefehl.GetInt32(10)
                    .Weight = LeseBefehl.GetDouble(11)
                    ' A zero price is replaced by CalcHeatExchangeFactor of the total capacity and
                    ' flagged, e.g. 300 + 200 passes 500.
                    If .Price = 0 Then
                        .Price = HeatStorageService.CalcHeatExchangeFactor(.CapacityLow + .CapacityHigh)
                        .PriceEstimated = True
                    End If
                End With

            Loop
            LeseBefehl.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Resetting the count makes every loop bounded by it skip the partly filled array, and
            ' the next ShowStorageDialog loads again.
            HeatStorageService.StorageCount = 0
            If LeseBefehl IsNot Nothing AndAlso Not LeseBefehl.IsClosed Then LeseBefehl.Close()
            Conn.Close()
        End Try
        Conn.Close()
    End Sub

    'Schreibt ausgewählte in Grid
    Sub FillStorageGrid()
        ' Rebuilds the lower grid from units with IsConsidered True; column 0 holds the array
        ' index that ShowStorageDetails reads back, column 4 the total capacity and columns 5 and
        ' 6 its two parts.
        Dim OBJ As BRIRARIX_Waermespeicher_Vorlage = ApplicationHost.GetForms().BRIRARIX_Waermespeicher_Vorlage
        OBJ.GetBottomDataGrid.Rows.Clear()
        For i = 1 To HeatStorageService.StorageCount
            With HeatStorageService.StorageUnits(i)
                If .IsConsidered = True Then
                    Dim zeile(14) As Object
                    zeile(0) = i
                    zeile(1) = .Description
                    zeile(2) = CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(.ManufacturerIndex).name
                    Select Case .StorageKind
                        Case Is = 1
                            zeile(3) = StringTable2.GetString(643495150)
                        Case Is = 2
                            zeile(3) = StringTable2.GetString(643495120)
                        Case Is = 3
                            zeile(3) = StringTable2.GetString(643495103)
                    End Select
                    zeile(4) = .CapacityLow + .CapacityHigh
                    zeile(5) = .CapacityLow
                    zeile(6) = .CapacityHigh
                    Select Case .PriceEstimated
                        Case False
                            zeile(7) = .Price
                        Case True
                            zeile(7) = .Price
                    End Select
                    zeile(8) = .StandbyLoss
                    OBJ.GetBottomDataGrid.Rows.Add(zeile)
                End If
            End With
        Next
        OBJ = Nothing
    End Sub
    'Checkt Checkboxen aus
    Sub ApplyStorageFilter(ByVal kontrolle As Boolean)
        ' Same three stages as the boiler filter: manufacturer checkboxes go into beruecksichtigt,
        ' each unit takes its manufacturer's flag, and with kontrolle True the kind filter is
        ' applied and counts are rebuilt. With kontrolle False the kind combo is read but not
        ' applied.
        If uebernahme_par_warmwasserspeicher = True Then
            Dim OBJ As BRIRARIX_Waermespeicher_Vorlage = ApplicationHost.GetForms().BRIRARIX_Waermespeicher_Vorlage
            For z = 0 To OBJ.GetTopDataGrid.Rows.Count - 1
                CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(CInt(OBJ.GetTopDataGrid(0, z).Value)).beruecksichtigt = CBool(OBJ.GetTopDataGrid(1, z).Value)
            Next
            For i = 1 To HeatStorageService.StorageCount
                HeatStorageService.StorageUnits(i).IsConsidered = CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(HeatStorageService.StorageUnits(i).ManufacturerIndex).beruecksichtigt
            Next
            hersteller_wahl_warmwasserspeicher = OBJ.GetSelectionComboBox.SelectedIndex 'Warmwasserbereitung wird ausgewählt
            OBJ = Nothing
            If kontrolle = True Then 'Bei eingabe soll erst alles gecheckt werden, danach filter weiter ausgeführt werden.
                For s = 1 To CALDEFEN_Anlagen.PlantKinds(6).anzahlhersteller
                    CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(s).anzahleintraegeaktuell = 0 'Setzt auf null vor zählung, damit nach klicken nicht mehr werden.
                Next
                ' Each still-considered unit is cleared and restored only if it passes the kind
                ' check. Example: combo index 2 sends a unit with StorageKind 3 to 111 and keeps
                ' one with StorageKind 2.
                For i = 1 To HeatStorageService.StorageCount
                    If HeatStorageService.StorageUnits(i).IsConsidered = True Then
                        HeatStorageService.StorageUnits(i).IsConsidered = False
                        If hersteller_wahl_warmwasserspeicher <> 0 Then
                            If HeatStorageService.StorageUnits(i).StorageKind <> hersteller_wahl_warmwasserspeicher Then GoTo 111
                        End If
                        HeatStorageService.StorageUnits(i).IsConsidered = True
                        ' Counts only units passing both filters, so unchecked manufacturers show
                        ' 0.
                        CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(HeatStorageService.StorageUnits(i).ManufacturerIndex).anzahleintraegeaktuell = CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(HeatStorageService.StorageUnits(i).ManufacturerIndex).anzahleintraegeaktuell + 1 'zählt
                    End If
111:
                Next
                With ApplicationHost.GetForms().BRIRARIX_Waermespeicher_Vorlage
                    ' Counts go to column 3, matched through the list index in column 0.
                    For a = 0 To .GetTopDataGrid.Rows.Count - 1
                        .GetTopDataGrid(3, a).Value = CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(CInt(.GetTopDataGrid(0, a).Value)).anzahleintraegeaktuell
                    Next
                End With
            End If
            FillStorageGrid()
        End If
    End Sub

    'Wählt alle oder keine aus
    Sub SetStorageSelectionColumn(ByVal auswahl As Boolean) 'Wählt alle an
        ' Writes auswahl into every checkbox with filtering suspended, then runs a single full
        ' pass.
        Dim GRID As DataGridView = ApplicationHost.GetForms().BRIRARIX_Waermespeicher_Vorlage.GetTopDataGrid

        uebernahme_par_warmwasserspeicher = False
        For i = 0 To GRID.Rows.Count - 1
            GRID(1, i).Value = auswahl
        Next
        uebernahme_par_warmwasserspeicher = True
        ApplyStorageFilter(True)
        GRID = Nothing
    End Sub
    'Übernehmen der Vorlage in den Wärmespeicher
    Sub ShowStorageDetails()
        ' Expects a selected row in the lower grid; its column 0 value indexes StorageUnits.
        ' Values go into FWaermespeicher's fields without showing that form: TextBox4 gets the
        ' total, TextBox6 CapacityHigh and TextBox15 CapacityLow, e.g. 300 low and 200 high give
        ' 500, 200 and 300.
        Dim index As Integer
        Dim OBJ As BRIRARIX_Waermespeicher_Vorlage = ApplicationHost.GetForms().BRIRARIX_Waermespeicher_Vorlage
        index = CInt(OBJ.GetBottomDataGrid.SelectedRows(0).Cells(0).Value)
        OBJ = Nothing
        Dim OBJ_para As FWaermespeicher = ApplicationHost.GetForms().FWaermespeicher
        OBJ_para.GetTextBox1.Text = HeatStorageService.StorageUnits(index).Description
        OBJ_para.GetTextBox2.Text = CALDEFEN_Anlagen.PlantKinds(6).hersteller_liste(HeatStorageService.StorageUnits(index).ManufacturerIndex).name
        Select Case HeatStorageService.StorageUnits(index).StorageKind
            Case Is = 1
                OBJ_para.GetTextBox3.Text = StringTable2.GetString(643495150)
            Case Is = 2
                OBJ_para.GetTextBox3.Text = StringTable2.GetString(643495120)
            Case Is = 3
                OBJ_para.GetTextBox3.Text = StringTable2.GetString(643495103)
        End Select
        OBJ_para.GetTextBox7.Text = Format(HeatStorageService.StorageUnits(index).Price, StringTable2.GetString(643499731))
        ' The label beside the price shows the selected catalog entry's name.
        OBJ_para.GetLabel8.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
        OBJ_para.GetTextBox4.Text = Format(HeatStorageService.StorageUnits(index).CapacityLow + HeatStorageService.StorageUnits(index).CapacityHigh, StringTable2.GetString(643530951))
        OBJ_para.GetTextBox6.Text = Format(HeatStorageService.StorageUnits(index).CapacityHigh, StringTable2.GetString(643530951))
        OBJ_para.GetTextBox15.Text = Format(HeatStorageService.StorageUnits(index).CapacityLow, StringTable2.GetString(643530951))
        OBJ_para.GetTextBox5.Text = Format(HeatStorageService.StorageUnits(index).StandbyLoss, StringTable2.GetString(643499731))
        OBJ_para = Nothing
    End Sub

End Module
